''' <summary>
''' Lets the user view and edit eight image dimensions, a width and a height for each of four image
''' kinds, that are kept in application settings. On load the form becomes a child window of Home
''' and copies the stored values into its text boxes. The defaults button refills the boxes with
''' fixed values after a confirmation. The save button first fills any blank box with that same
''' default, then, after a second confirmation, writes all eight boxes back to settings, persists
''' them and reloads the boxes. Each box's KeyPress handler limits typed input to digits and control
''' keys.
''' </summary>
Public Class ImagesSizeManager

    ''' <summary>
    ''' Each stored value is converted implicitly to text for its box; this runs at load and again
    ''' after a save, so the boxes always show what is stored.
    ''' </summary>
    Public Sub LoadImagesSettings()
        txtStaffWidth.Text = My.Settings.StaffImageWidth
        txtStaffHeight.Text = My.Settings.StaffImageHeight
        txtIdWidth.Text = My.Settings.IdCardImageWidth
        txtIdHeight.Text = My.Settings.IdCardImageHeight
        txtPassportWight.Text = My.Settings.PassportImageWidth
        txtPassportHeight.Text = My.Settings.PassportImageHeight
        txtOtherWidth.Text = My.Settings.OtherImageWidth
        txtOtherHeight.Text = My.Settings.OtherImageHeight

    End Sub


    Private Sub ImagesSizeManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Makes this form a child window inside the Home form before the settings are shown.
        Me.MdiParent = Home
        LoadImagesSettings()
    End Sub

    Private Sub btnDeffaultSet_Click(sender As Object, e As EventArgs) Handles btnDeffaultSet.Click
        Me.Focus()
        Dim loc_result As DialogResult = Nothing
        loc_result = MessageBox.Show("Do you want to set the default image size?", "Set default image size", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only a Yes answer changes the boxes; nothing is stored here, so the defaults take effect
        ' only once Save is clicked and confirmed.
        If loc_result = Windows.Forms.DialogResult.Yes Then
            ' The integers become their text on assignment, so 150 shows as "150"; the same eight
            ' numbers are the fallbacks in btnSave_Click.
            txtStaffWidth.Text = 150
            txtStaffHeight.Text = 192
            txtIdWidth.Text = 340
            txtIdHeight.Text = 215
            txtPassportWight.Text = 500
            txtPassportHeight.Text = 705
            txtOtherWidth.Text = 700
            txtOtherHeight.Text = 900
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Focus()
        ' An empty box equals vbNullString, so it gets its default before the prompt, e.g. a
        ' cleared staff height becomes 192; these fills remain in the boxes even if the user
        ' answers No.
        If txtStaffWidth.Text = vbNullString Then txtStaffWidth.Text = 150
        If txtStaffHeight.Text = vbNullString Then txtStaffHeight.Text = 192
        If txtIdWidth.Text = vbNullString Then txtIdWidth.Text = 340
        If txtIdHeight.Text = vbNullString Then txtIdHeight.Text = 215
        If txtPassportWight.Text = vbNullString Then txtPassportWight.Text = 500
        If txtPassportHeight.Text = vbNullString Then txtPassportHeight.Text = 705
        If txtOtherWidth.Text = vbNullString Then txtOtherWidth.Text = 700
        If txtOtherHeight.Text = vbNullString Then txtOtherHeight.Text = 900


        Dim loc_result As DialogResult = Nothing
        loc_result = MessageBox.Show("Do you want to save the size of new images?", "Saving new image size", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If loc_result = Windows.Forms.DialogResult.Yes Then
            ' Each box's text is assigned directly to its matching setting, in the same pairing
            ' that LoadImagesSettings reads back.
            My.Settings.StaffImageWidth = txtStaffWidth.Text
            My.Settings.StaffImageHeight = txtStaffHeight.Text
            My.Settings.IdCardImageWidth = txtIdWidth.Text
            My.Settings.IdCardImageHeight = txtIdHeight.Text
            My.Settings.PassportImageWidth = txtPassportWight.Text
            My.Settings.PassportImageHeight = txtPassportHeight.Text
            My.Settings.OtherImageWidth = txtOtherWidth.Text
            My.Settings.OtherImageHeight = txtOtherHeight.Text
            ' Persisting here keeps the new sizes for later runs; without it they would last only
            ' until the application closes.
            My.Settings.Save()
            ' Refreshes the boxes from the values just stored.
            LoadImagesSettings()

        End If

    End Sub

    Private Sub txtStaffWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStaffWidth.KeyPress
        ' Char.IsControl lets Backspace and similar keys through, and Handled discards every other
        ' non-digit, so a minus sign or a decimal point cannot be typed; the seven handlers below
        ' apply the same rule to their own boxes.
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtStaffHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStaffHeight.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtIdWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdWidth.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtIdHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdHeight.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPassportWight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassportWight.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPassportHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassportHeight.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtOtherWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtherWidth.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtOtherHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtherHeight.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the form's empty area, or entering GroupBox1, moves focus back to the form itself.
    ''' </summary>
    Private Sub ImagesSizeManager_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        Me.Focus()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter
        Me.Focus()
    End Sub
End Class

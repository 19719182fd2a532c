' Edits application settings held in My.Settings and a company logo kept in the CompanyLogo table
' over OLE DB. On load the form fills its printer and group lists, then LoadSettings copies stored
' values into the controls, and ViewImageLogo reads the logo and decides which logo buttons are
' visible. Saving validates the required fields, writes the controls back to My.Settings, persists
' them and reloads the controls from the stored values. The logo is picked from a file by btOpen,
' written by btSave and removed by btDelete, and each database change ends with ViewImageLogo so
' the picture and buttons match the table.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class Settings
    ''' <summary>
    ''' Copies stored settings into the form controls. Everything sits in one Try with an empty
    ''' Catch, so an exception at any assignment silently skips all later assignments in the block,
    ''' while ViewImageLogo after the block still runs.
    ''' </summary>
    Sub LoadSettings()
        Try
            txtBrTop.Text = My.Settings.BarcodeTop
            txtBrLeft.Text = My.Settings.BarcodeLeft
            txtBrWidth.Text = My.Settings.BarcodeWidth
            txtCompanyName.Text = My.Settings.TblCompanyNameTitle
            txtBranchName.Text = My.Settings.TblBranchName
            txtBranchAddress.Text = My.Settings.TblBranchAddress

            txtPassportNearDays.Text = My.Settings.TblPassportNearExpDays
            txtIdCardNearDays.Text = My.Settings.TblIdNearExpiryDays
            ' Boolean settings map to combo positions: False selects index 0 and True selects
            ' index 1, and btnSave_Click reads them back with the same mapping.
            If My.Settings.TblPrintOut = True Then
                ComboBoxPrintOut.SelectedIndex = 1
            Else
                ComboBoxPrintOut.SelectedIndex = 0
            End If

            If My.Settings.TblPrintDialog = True Then
                ComboBoxPrintDailog.SelectedIndex = 1
            Else
                ComboBoxPrintDailog.SelectedIndex = 0
            End If
            If My.Settings.DeleteRecords = True Then
                ComboBoxDeleteRecords.SelectedIndex = 1
            Else
                ComboBoxDeleteRecords.SelectedIndex = 0
            End If

            txtBranchMobile.Text = My.Settings.TblBranchMobileNumber
            txtBranchGmail.Text = My.Settings.TblBranchGmail
            txtTop.Text = My.Settings.TopMarging
            txtLeft.Text = My.Settings.LeftMarging
            txtRight.Text = My.Settings.RighMarging
            txtBottom.Text = My.Settings.BottomMarging

            If My.Settings.AttendanceDateEdit = False Then
                ComboBoxAttedanceDateChange.SelectedIndex = 0
            Else
                ComboBoxAttedanceDateChange.SelectedIndex = 1
            End If
            ComboSubGroup.Text = My.Settings.AttendanceSecondDefaultSelection
            ' An empty stored printer name leaves the combo text untouched, so clearing the name
            ' through Label22 and saving does not write a blank into the list on reload.
            If My.Settings.PrinterName.Length > 0 Then
                ComboBoxPrinterList.Text = My.Settings.PrinterName
            End If
            ' This mapping is reversed compared with the others: False selects index 1 and True
            ' selects index 0. btnSave_Click writes True only for index 0, so a stored True shows
            ' as index 0 and saves back as True.
            If My.Settings.FemaleLogoPrint = False Then
                ComboBoxFemaleLogoPrint.SelectedIndex = 1
            Else
                ComboBoxFemaleLogoPrint.SelectedIndex = 0
            End If
        Catch ex As Exception
        End Try
        ViewImageLogo()
    End Sub
    ''' <summary>
    ''' Shows the stored company logo and switches the buttons between two states: when a row exists
    ''' only Delete is offered, and when the table is empty only Open and Save are offered. So the
    ''' form handles one logo at a time.
    ''' </summary>
    Sub ViewImageLogo()
        Try

            Dim dataSet As DataTable = New DataTable
            Dim reader As OleDbDataReader = Nothing
            ConnectOledb()
            Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM CompanyLogo", conDBM)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            dataSet.Clear()
            ' The adapter fill only counts rows. The image itself is then read through a separate
            ' reader on the same command.
            da.Fill(dataSet)
            If dataSet.Rows.Count > 0 Then
                btOpen.Visible = False
                btSave.Visible = False
                btDelete.Visible = True
                reader = cmd.ExecuteReader
                ' Only the first row is read. Any further rows in the table are ignored.
                reader.Read()
                ' The column is expected to hold raw image bytes as written by btSave_Click.
                ' Anything else fails the cast or Image.FromStream, and the Catch reports it.
                Dim bytes As Byte() = DirectCast(reader("CompanyLogo"), Byte())
                Using stream As New MemoryStream(bytes)
                    PictureBoxCompanyLogo.Image = Image.FromStream(stream)
                End Using
            Else
                btOpen.Visible = True
                btSave.Visible = True
                btDelete.Visible = False
                PictureBoxCompanyLogo.Image = Nothing
            End If
            DisConnectOledb()
        Catch ex As Exception
            MsgBox("Show Logo Error : " & ex.Message)
        End Try
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Non-admin users never see the admin settings panel.
        If AdminLogin = False Then
            PannelAdminSettings.Visible = False
        End If

        ' The printer and group lists are filled before LoadSettings so the stored printer and
        ' group text is applied after the lists already hold their items.
        LoadPrintersName()
        LoadGroup()
        LoadSettings()

        ViewImageLogo()

    End Sub
    ''' <summary>
    ''' Lists the installed printers in the combo. If enumeration fails, the list is left empty and
    ''' the user can still type a name.
    ''' </summary>
    Public Sub LoadPrintersName()
        Try
            Dim myprint As New PrintDocument
            Dim printername As String
            ComboBoxPrinterList.Items.Clear()
            For Each printername In PrinterSettings.InstalledPrinters
                ComboBoxPrinterList.Items.Add(printername)
            Next
        Catch ex As Exception
            ComboBoxPrinterList.Items.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the group combo from the first column of each row, sorted by Groups. If the query
    ''' returns no rows, the existing items are kept. If it fails, the items are cleared and the
    ''' error is shown.
    ''' </summary>
    Sub LoadGroup()
        Try
            Dim dt As DataTable
            Dim cmd As OleDbCommand
            dt = New DataTable
            cmd = New OleDbCommand("select * from " + DFGroup + " order by Groups", conDBM)
            dt.Clear()
            ConnectOledb()
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If dt.Rows.Count > 0 Then
                ComboSubGroup.Items.Clear()
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    ComboSubGroup.Items.Add(dt.Rows(i).Item(0))
                Next
            End If
        Catch ex As Exception
            ComboSubGroup.Items.Clear()
            MsgBox("Section Name Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form into My.Settings after a Yes confirmation. F10 also reaches this handler
    ''' through PerformClick, so the same confirmation and checks apply.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim result As New DialogResult
        result = MessageBox.Show("Do you want to update settings?", "Set up update confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The form stays disabled while saving. Each validation exit below must re-enable it
        ' before leaving, or the window stays locked.
        Me.Enabled = False

        ' Fields are checked in this fixed order, and only the first empty one is reported and
        ' focused. For example, with both the company name and the barcode width blank, only the
        ' company name message appears.
        If txtCompanyName.Text.Length < 1 Then
            MsgBox("Incorrect Company Name!")
            txtCompanyName.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf txtPassportNearDays.Text.Length < 1 Then
            MsgBox("Incorrect Passport Left Days!")
            txtPassportNearDays.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf txtIdCardNearDays.Text.Length < 1 Then
            MsgBox("Incorrect ID Card Left Days!")
            txtIdCardNearDays.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf ComboBoxPrintOut.Text.Length < 1 Then
            MsgBox("Incorrect Print Out Position!")
            ComboBoxPrintOut.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf ComboBoxPrintDailog.Text.Length < 1 Then
            MsgBox("Incorrect Print Dialog Position!")
            ComboBoxPrintDailog.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf ComboBoxDeleteRecords.Text.Length < 1 Then
            MsgBox("Incorrect Delete Position!")
            ComboBoxDeleteRecords.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf txtBrTop.Text.Length <= 0 Then
            MsgBox("barcode margin top blank")
            txtBrTop.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf txtBrLeft.Text.Length <= 0 Then
            MsgBox("barcode margin left blank")
            txtBrLeft.Focus()
            Me.Enabled = True
            Exit Sub
        ElseIf txtBrWidth.Text.Length <= 0 Then
            MsgBox("barcode width size blank")
            txtBrWidth.Focus()
            Me.Enabled = True
            Exit Sub
        End If
        My.Settings.BarcodeTop = txtBrTop.Text
        My.Settings.BarcodeLeft = txtBrLeft.Text
        My.Settings.BarcodeWidth = txtBrWidth.Text
        My.Settings.TblBranchMobileNumber = txtBranchMobile.Text
        My.Settings.TblBranchGmail = txtBranchGmail.Text
        If ComboBoxDeleteRecords.SelectedIndex = 1 Then
            My.Settings.DeleteRecords = True
        Else
            My.Settings.DeleteRecords = False
        End If
        ' A blank margin box is set to "0" before it is stored, because a VB string compared with
        ' Nothing equals the empty string. The user then sees the 0 written back into the box.
        If txtRight.Text = Nothing Then txtRight.Text = 0
        My.Settings.RighMarging = txtRight.Text
        If txtLeft.Text = Nothing Then txtLeft.Text = 0
        My.Settings.LeftMarging = txtLeft.Text
        If txtTop.Text = Nothing Then txtTop.Text = 0
        My.Settings.TopMarging = txtTop.Text
        If txtBottom.Text = Nothing Then txtBottom.Text = 0
        My.Settings.TopMarging = txtTop.Text
        My.Settings.LeftMarging = txtLeft.Text
        My.Settings.RighMarging = txtRight.Text
        My.Settings.BottomMarging = txtBottom.Text
        My.Settings.TblCompanyNameTitle = txtCompanyName.Text
        My.Settings.TblBranchName = txtBranchName.Text
        My.Settings.TblBranchAddress = txtBranchAddress.Text
        My.Settings.TblBranchMobileNumber = txtBranchMobile.Text
        My.Settings.TblBranchGmail = txtBranchGmail.Text
        My.Settings.TblPassportNearExpDays = txtPassportNearDays.Text
        My.Settings.TblIdNearExpiryDays = txtIdCardNearDays.Text

        If ComboBoxPrintOut.SelectedIndex = 1 Then
            My.Settings.TblPrintOut = True
        Else
            My.Settings.TblPrintOut = False
        End If
        If ComboBoxPrintDailog.SelectedIndex = 1 Then
            My.Settings.TblPrintDialog = True
        Else
            My.Settings.TblPrintDialog = False
        End If
        If ComboBoxAttedanceDateChange.SelectedIndex = 1 Then
            My.Settings.AttendanceDateEdit = True
        Else
            My.Settings.AttendanceDateEdit = False
        End If
        My.Settings.AttendanceSecondDefaultSelection = ComboSubGroup.Text
        My.Settings.PrinterName = ComboBoxPrinterList.Text
        ' Index 0 stores True, matching the reversed mapping in LoadSettings.
        If ComboBoxFemaleLogoPrint.SelectedIndex = 0 Then
            My.Settings.FemaleLogoPrint = True
        Else
            My.Settings.FemaleLogoPrint = False
        End If
        ' Persists the values. Reloading right after shows the controls as they were actually
        ' stored.
        My.Settings.Save()
        MsgBox("Settings Saved Successfully")
        LoadSettings()
        Me.Enabled = True
        Home.Rloadform()
    End Sub

    ''' <summary>
    ''' Fills the controls with default values after confirmation. Nothing is persisted until
    ''' btnSave is used. Margins, printer, attendance and logo options keep their current values.
    ''' </summary>
    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click
        Dim result As New DialogResult
        result = MessageBox.Show("Do you want Set Default settings?", "Set up Default confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            ' Numbers assigned to Text become their string forms, so the barcode top box shows
            ' "10".
            txtBrTop.Text = 10
            txtBrLeft.Text = 10
            txtBrWidth.Text = 175

            txtCompanyName.Text = "COMPANY NAME"
            txtBranchName.Text = "BRANCH NAME"
            txtBranchAddress.Text = "Add Branch Address"
            txtPassportNearDays.Text = 90
            txtIdCardNearDays.Text = 30
            ComboBoxPrintOut.SelectedIndex = 1
            ComboBoxPrintDailog.SelectedIndex = 1
            ComboBoxDeleteRecords.SelectedIndex = 0
            txtBranchMobile.Text = "+000 00000000"
            txtBranchGmail.Text = "example@gmail.com"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes this form while Home is visible and otherwise exits the application. F10 runs
    ''' the save path. SuppressKeyPress keeps either key from reaching the focused control.
    ''' </summary>
    Private Sub Settings_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If Home.Visible = True Then
                Me.Close()
            Else
                Call ApplicationExit()
            End If
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits and control keys such as Backspace and rejects everything else typed. The
    ''' passport days and barcode left and width boxes use the same check.
    ''' </summary>
    Private Sub txtBrTop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBrTop.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPassportNearDays_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassportNearDays.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtBrLeft_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBrLeft.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtBrWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBrWidth.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the image size manager inside Home, or focuses it if it is already visible. Its
    ''' settings are reloaded in both cases.
    ''' </summary>
    Private Sub btnManageImageSize_Click(sender As Object, e As EventArgs) Handles btnManageImageSize.Click
        ImagesSizeManager.MdiParent = Home
        If ImagesSizeManager.Visible = True Then
            ImagesSizeManager.Focus()
        Else
            ImagesSizeManager.Show()
        End If
        ImagesSizeManager.LoadImagesSettings()
    End Sub

    ''' <summary>
    ''' Loads a JPEG into the picture box only. It is stored in the database only when btSave is
    ''' used.
    ''' </summary>
    Private Sub btOpen_Click(sender As Object, e As EventArgs) Handles btOpen.Click
        OpenFileDialogImg.Filter = "JPEG|*.jpg"
        If OpenFileDialogImg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            Dim bmp As New Bitmap(OpenFileDialogImg.FileName)
            ' The previous image is disposed before replacing it so its resources are released. A
            ' file that cannot be read as a bitmap leaves the old image in place and shows a
            ' message.
            If Not IsNothing(PictureBoxCompanyLogo.Image) Then
                PictureBoxCompanyLogo.Image.Dispose()
            End If
            PictureBoxCompanyLogo.Image = bmp
        Catch
            MsgBox("Not a valid image file.")
            Return
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, removes every row of CompanyLogo, not just one. ViewImageLogo then finds
    ''' none and shows Open and Save again.
    ''' </summary>
    Private Sub btDelete_Click(sender As Object, e As EventArgs) Handles btDelete.Click
        Dim result As New DialogResult
        result = MessageBox.Show("Do you want to delete the Company logo?", "Delete Company Logo", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = System.Windows.Forms.DialogResult.Yes Then
            Try
                Dim queryUpload As String = "delete from [CompanyLogo]"
                Dim cmd As New OleDbCommand(queryUpload, conDBM)
                ConnectOledb()
                cmd.ExecuteNonQuery()
                DisConnectOledb()
                MessageBox.Show("Delete Successfully")
                ViewImageLogo()
            Catch ex As Exception
                MessageBox.Show("Failed to Delete image:" & vbNewLine + ex.Message)
            End Try
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Inserts the picture box image as a new logo row. Any failure during the insert leads to an
    ''' offer to create the CompanyLogo table.
    ''' </summary>
    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Dim result As New DialogResult
        result = MessageBox.Show("Do you want to Save the company logo ?", "Save the logo", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = System.Windows.Forms.DialogResult.Yes Then
            Try
                Dim cmd As OleDbCommand = New OleDbCommand("Insert Into CompanyLogo (CompanyLogo) VALUES (@Image)", conDBM)
                Using ms As New MemoryStream()
                    ' The image is saved in its own raw format, so a JPEG loaded by btOpen is
                    ' stored as JPEG bytes. These are the bytes ViewImageLogo later decodes.
                    PictureBoxCompanyLogo.Image.Save(ms, PictureBoxCompanyLogo.Image.RawFormat)
                    ' OLE DB binds parameters by position, so the @Image name matters only as the
                    ' single placeholder in the statement.
                    cmd.Parameters.Add("@Image", OleDbType.VarBinary).Value = ms.ToArray()
                    ConnectOledb()
                    cmd.ExecuteNonQuery()
                End Using
                DisConnectOledb()
                MessageBox.Show("Successfully uploaded")
                ViewImageLogo()
            Catch ex As Exception
                MessageBox.Show("Failed to upload image:" & vbNewLine + ex.Message)
                Dim result2 As New DialogResult
                result2 = MessageBox.Show("Do you want to create a new company logo table? ?", "Create a new Logo table? ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result2 = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Try
                    ' Creates the table with one Image column, matching the column read by
                    ' ViewImageLogo. The logo is not inserted here, so btSave must be clicked
                    ' again afterwards.
                    Dim InstTable As String = "CREATE TABLE CompanyLogo ( CompanyLogo Image )"
                    Dim command As New OleDb.OleDbCommand(InstTable, conDBM)
                    ConnectOledb()
                    command.ExecuteNonQuery()
                    command.Dispose()
                    DisConnectOledb()
                    MessageBox.Show("logo table has been created successfullye")
                Catch exd As Exception
                    MessageBox.Show("New Logo Table Creating Error Found!" + vbCrLf + exd.Message)
                End Try
            End Try
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the label clears the printer text. Saving then stores an empty printer name.
    ''' </summary>
    Private Sub Label22_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Label22.MouseDoubleClick
        ComboBoxPrinterList.Text = Nothing
    End Sub

    ''' <summary>
    ''' Both buttons open their forms modally, so this form waits until they close.
    ''' </summary>
    Private Sub btnExpShowType_Click(sender As Object, e As EventArgs) Handles btnExpShowType.Click
        ExpiryRecordShowType.ShowDialog()
    End Sub

    Private Sub btnMoreSettings_Click(sender As Object, e As EventArgs) Handles btnMoreSettings.Click
        MasterSettings.ShowDialog()
    End Sub
End Class

' Keeps the company and branch details in application settings and moves on to the login flow once
' a company name is stored. Save checks the company name, writes the five text boxes to
' My.Settings and calls ShowSettings, which reloads the boxes. ShowSettings also stamps a renew
' date and an expiry date, then starts TimerSavingRecord if a name exists. On its tick the timer
' hands control to LoginForm.ProjectTestingStart and closes this form. CloseBoolen decides whether
' closing the form asks for confirmation.
Imports ADOX
Imports System.Data.OleDb

Public Class UserDetailsForm
    ''' <summary>
    ''' True means a close must be confirmed by the user. The timer tick clears it so that its own
    ''' Close goes through without a prompt.
    ''' </summary>
    Dim CloseBoolen As Boolean = True
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only the company name is checked. A name such as "AB" is rejected and nothing is saved,
        ' while the other fields may be left empty.
        If txtCompanyName.Text.Length < 3 Then
            MessageBox.Show("Company Name are required Please enter it", "Incorrect input!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            My.Settings.TblBranchGmail = txtGmail.Text
            My.Settings.TblCompanyNameTitle = txtCompanyName.Text
            My.Settings.TblBranchName = txtBranchName.Text
            My.Settings.TblBranchAddress = txtBranchAddress.Text
            My.Settings.TblBranchMobileNumber = txtBranchMob.Text
            ' The values are persisted first so that ShowSettings, called next, reads back what
            ' was just saved.
            My.Settings.Save()
            MessageBox.Show("Saved")
            ShowSettings()
        End If
    End Sub
    Public Sub ShowSettings()
        txtGmail.Text = My.Settings.TblBranchGmail
        txtCompanyName.Text = My.Settings.TblCompanyNameTitle
        txtBranchName.Text = My.Settings.TblBranchName
        txtBranchAddress.Text = My.Settings.TblBranchAddress
        txtBranchMob.Text = My.Settings.TblBranchMobileNumber
        ' Each call resets the renew date to today and the expiry date to 30 days after it, so a
        ' call on day 1 of a 31-day month gives an expiry on day 31.
        Dim dddate As Date = Today.Date
        My.Settings.TblProductRenewDate = dddate
        dddate = dddate.AddDays(30)
        My.Settings.TblProductExpiryDate = dddate
        My.Settings.Save()
        ' With no stored company name the timer never starts, and the form waits for Save.
        If My.Settings.TblCompanyNameTitle.Length > 0 Then
            TimerSavingRecord.Start()
        End If
    End Sub
    Private Sub TimerSavingRecord_Tick(sender As Object, e As EventArgs) Handles TimerSavingRecord.Tick
        ' The timer is stopped first so that the hand-off runs only once.
        TimerSavingRecord.Stop()
        LoginForm.ProjectTestingStart()
        CloseBoolen = False
        Me.Close()
    End Sub
    Private Sub UserDetailsForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Handles closing event.
        If CloseBoolen Then
            ' The close is cancelled by default, and only a Yes answer exits the application.
            e.Cancel = True
            If MsgBox("Are you sure you want to close?", MsgBoxStyle.YesNo, "Closing App ?") = MsgBoxResult.Yes Then
                Application.ExitThread()
                Application.Exit()
                e.Cancel = False
            End If
        End If
    End Sub
    Private Sub txtGmail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus like Tab does. Suppressing the key keeps the Enter out of the text
            ' box.
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtCompanyName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompanyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtBranchName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBranchName.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtBranchAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBranchAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtBranchMob_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBranchMob.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' The two day-count boxes get the same Enter handling, but Save does not read them.
    ''' </summary>
    Private Sub txtPassportLeftDays_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassportLeftDays.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtIdCardLeftDays_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdCardLeftDays.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub
End Class

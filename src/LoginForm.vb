''' <summary>
''' Runs the startup and login screen. On load it shows a "please wait" panel. If no company title
''' is stored it opens the company-details dialog; otherwise it tests the Jet backup database and,
''' on success, swaps in the login panel with the login type preset. USER login needs no
''' credentials, while ADMIN matches the typed name and password against AdminLoginRecordsTbl,
''' creating that table first if it is absent. Both routes end in VerifyProductHaveDays, which warns
''' by days left before the stored expiry date and, unless expired, hides this form and brings up
''' Home.
''' </summary>
Public Class LoginForm

    ''' <summary>
    ''' Empties the error label only when it holds text; the password TextChanged handler calls this
    ''' so a stale failure message goes away once the user edits.
    ''' </summary>
    Public Sub ClearErrorMessage()
        If lblErrorShow.Text.Length > 0 Then
            lblErrorShow.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Called from Load. It reuses the form if it is already visible, resets both panels to the
    ''' waiting state and hides the backup-manage button, then branches. An empty
    ''' TblCompanyNameTitle setting sends control to the modal UserDetailsForm instead of
    ''' BackupTest, so the login panel stays hidden on that path.
    ''' </summary>
    Public Sub ProjectTestingStart()
        If Me.Visible Then
            Me.Focus()
        Else
            Me.Show()
        End If
        lblPoweredByName.Text = "Powered By : " & DFadminName
        LabelVersionShow.Text = "Version : " & Application.ProductVersion
        lblLoadingShow.Text = "Please Wait...."
        PanelStartingProject.Location = New Point(12, 75)
        PanelStartingProject.Visible = True
        PanelLoginUser.Visible = False
        lblErrorShow.Text = Nothing
        btnBackupConnManage.Visible = False

        If My.Settings.TblCompanyNameTitle.Length <= 0 Then
            UserDetailsForm.ShowDialog()
        Else
            BackupTest()
        End If
    End Sub
    ''' <summary>
    ''' Opens and at once closes a connection to the backup .mdb built from the path, name and
    ''' password settings; the open serves only as a reachability check. Any exception lands in the
    ''' Catch, which reveals btnBackupConnManage and leaves the login panel hidden.
    ''' </summary>
    Public Sub BackupTest()
        lblLoadingShow.Text = "Backup Connection Testing..."
        Try
            ' Example: path C:\Data and name Backup give Data Source=C:\Data\Backup.mdb, so the
            ' name setting must omit the extension because ".mdb" is appended here.
            Dim conTest As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & "")
            conTest.Open()
            conTest.Close()

            lblLoadingShow.Text = "Backup connection test passed"
            LabelVersionShow.Text = "Version : " & Application.ProductVersion
            lblErrorShow.Text = "verified user"
            PanelStartingProject.Visible = False
            PanelLoginUser.Location = New Point(12, 75)
            lblLoadingShow.Text = "Verified Company : " & My.Settings.TblCompanyNameTitle
            ' Setting index 0 raises SelectedIndexChanged only if the index actually changes, so
            ' the If below repeats that handler's layout to cover the case where index 0 was
            ' already selected.
            ComboBoxAdminLoginIndex.SelectedIndex = 0
            If ComboBoxAdminLoginIndex.Text = "ADMIN" Then
                txtUserID.Visible = True
                txtUserPassword.Visible = True
                lblPassInfo.Visible = True
                lblNameInfo.Visible = True
                ComboBoxAdminLoginIndex.Location = New Point(135, 31)
                lblLogType.Location = New Point(100, 38)
            Else
                lblPassInfo.Visible = False
                lblNameInfo.Visible = False
                txtUserID.Visible = False
                txtUserPassword.Visible = False
                ComboBoxAdminLoginIndex.Location = New Point(135, 65)
                lblLogType.Location = New Point(100, 71)
            End If
            PanelLoginUser.Visible = True
            ' Called only after a passed test, so the payment link is decided once the login panel
            ' is showing.
            ShowPaymentMethod()
        Catch ex As Exception
            btnBackupConnManage.Visible = True
            lblLoadingShow.Text = "Backup Connection Not Found!"
        End Try
    End Sub
    Dim AdminLogTime As Integer = 200
    ''' <summary>
    ''' Shows the payment link only when 30 or fewer days remain until TblProductExpiryDate,
    ''' including already expired dates, which give negative counts. For example, 10 days ahead
    ''' gives 10 and the link appears, while 31 days ahead hides it. An unparsable date makes
    ''' Convert.ToDateTime throw, and then only a message box appears and the link keeps its
    ''' previous visibility.
    ''' </summary>
    Public Sub ShowPaymentMethod()
        Try
            Dim Today = Date.Today.Date
            Dim dayLeft1 As Integer = 0
            ' DateDiff counts day boundaries from today to the expiry date, so an expiry equal to
            ' today yields 0.
            dayLeft1 = DateDiff(DateInterval.Day, Today, Convert.ToDateTime(My.Settings.TblProductExpiryDate))


            If dayLeft1 > 30 Then
                LinkLabelPaymentMethod.Visible = False
            Else
                LinkLabelPaymentMethod.Visible = True
            End If
        Catch ex As Exception
            MsgBox("Payment Setting Error Found!")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the combo and its label in the lower, no-credential position before startup so the
    ''' layout matches non-ADMIN mode until an index is chosen.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBoxAdminLoginIndex.Location = New Point(135, 65)
        lblLogType.Location = New Point(100, 71)
        ProjectTestingStart()
    End Sub
    Dim Logingotimelenth As Integer = 0
    Dim BollenConn As Boolean = True
    Private Sub btnExitLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitLogin.Click
        ApplicationExit()
    End Sub

    ''' <summary>
    ''' An empty login type just beeps and refocuses the combo. USER clears AdminLogin and goes
    ''' straight to the expiry check, while ADMIN needs both fields to be at least three characters
    ''' long. Any other combo text does nothing.
    ''' </summary>
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        If ComboBoxAdminLoginIndex.Text.Length <= 0 Then
            Media.SystemSounds.Hand.Play()
            ComboBoxAdminLoginIndex.Focus()
            Exit Sub
        End If
        If ComboBoxAdminLoginIndex.Text = "USER" Then
            AdminLogin = False
            VerifyProductHaveDays()
        ElseIf ComboBoxAdminLoginIndex.Text = "ADMIN" Then
            ' Each field must exceed 2 characters, so "ab" with "abc" is rejected.
            If txtUserID.Text.Length > 2 And txtUserPassword.Text.Length > 2 Then

                'create AdminLoginRecordsTbl if  database table AdminLoginRecordsTbl not exist
                If doesTableExist("AdminLoginRecordsTbl") = False Then
                    ' Creation failures are swallowed, so a table that cannot be created shows up
                    ' later as the read error below.
                    Try
                        ' AdminName is UNIQUE, so each typed name can match at most one row; the
                        ' loop later reads the columns by ordinal 0–4 in exactly this order.
                        Dim sql1 As String = "CREATE TABLE AdminLoginRecordsTbl ( AdminName varchar(25) CONSTRAINT AdminName UNIQUE,AdminPass varchar(25),UnprossesPass varchar(25),DeletePass varchar(25),PayRollPass varchar(25))"
                        ConnectOledb()
                        Dim com1 As New OleDb.OleDbCommand(sql1, conDBM)
                        com1.ExecuteNonQuery()
                        com1.Dispose()
                        DisConnectOledb()
                    Catch ex As Exception
                    End Try
                End If

                Dim dt1 As New DataTable
                dt1.Clear()
                Dim cmd1 As OleDb.OleDbCommand
                Dim nab As Boolean = False
                Dim loadErr As String = Nothing
                Try
                    cmd1 = New OleDb.OleDbCommand("select * from AdminLoginRecordsTbl", conDBM)
                    ConnectOledb()
                    ' Rows are copied into dt1, so the comparison loop runs after the connection
                    ' has been released.
                    dt1.Load(cmd1.ExecuteReader())
                    DisConnectOledb()
                    nab = True
                Catch ex As Exception
                    nab = False
                    loadErr = ex.Message
                End Try

                ' nab separates three outcomes: a read failure shown with the exception text, an
                ' empty table with a contact message, and a real match attempt.
                If nab = True Then
                    If dt1.Rows.Count > 0 Then
                        Dim loginTrue As Boolean = False
                        Dim i1 As Integer = 0
                        For i1 = 0 To dt1.Rows.Count - 1
                            ' The first row whose name and password both equal the typed text
                            ' wins. Its five columns are copied into the Admin fields, the expiry
                            ' check runs, and Exit Sub skips the failure block.
                            If txtUserID.Text = dt1.Rows(i1)(0) And txtUserPassword.Text = dt1.Rows(i1)(1) Then
                                loginTrue = True
                                AdminLogin = True
                                AdminLoginName = dt1.Rows(i1)(0)
                                AdminLoginPass = dt1.Rows(i1)(1)
                                AdminUnprosessPass = dt1.Rows(i1)(2)
                                AdminDeletePass = dt1.Rows(i1)(3)
                                AdminPayRollPass = dt1.Rows(i1)(4)
                                VerifyProductHaveDays()
                                Exit Sub
                            End If
                        Next
                        ' Reached only when no row matched. Both boxes turn red and the admin
                        ' fields are cleared, so values from an earlier successful login do not
                        ' linger.
                        If loginTrue = False Then
                            Media.SystemSounds.Hand.Play()
                            txtUserID.ForeColor = Color.Red
                            txtUserPassword.ForeColor = Color.Red
                            txtUserID.Focus()
                            lblErrorShow.Text = "Incorrect information Please enter correct user information"
                            AdminLoginName = Nothing
                            AdminLoginPass = Nothing
                            AdminUnprosessPass = Nothing
                            AdminDeletePass = Nothing
                            AdminPayRollPass = Nothing
                        End If
                    Else
                        MsgBox("Admin Records Empty Found!" & vbCrLf & "Please contact the administrator: +000 0000000001 or +000 0000000002")
                    End If
                Else
                    MessageBox.Show("Admin records could not be read from the database:" & vbCrLf & loadErr, "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' Input that is too short clears both boxes instead of marking them red.
                Media.SystemSounds.Hand.Play()
                txtUserID.Text = Nothing
                txtUserPassword.Text = Nothing
                txtUserID.Focus()
                lblErrorShow.Text = "Please enter minimum 3 digit numbers or letters!"
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Any edit to the password undoes the red failure colouring that btnLogin_Click sets. Only
    ''' txtUserID's colour is checked because both boxes are always recoloured together.
    ''' </summary>
    Private Sub txtUserPassword_TextChanged(sender As Object, e As EventArgs) Handles txtUserPassword.TextChanged
        If txtUserID.ForeColor = Color.Red Then
            txtUserID.ForeColor = Color.Black
            txtUserPassword.ForeColor = Color.Black
        End If
        ClearErrorMessage()
    End Sub

    ''' <summary>
    ''' The first Escape clears typed credentials and refocuses the ID box; Escape with both boxes
    ''' already empty calls ApplicationExit.
    ''' </summary>
    Private Sub LoginForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If txtUserID.Text.Length > 0 Or txtUserPassword.Text.Length > 0 Then
                txtUserID.Text = Nothing
                txtUserPassword.Text = Nothing
                txtUserID.Focus()
                e.SuppressKeyPress = True
            Else
                ApplicationExit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from ID to password, and Enter in the password box moves to btnLogin, so a
    ''' further Enter presses it; SuppressKeyPress keeps the key out of the text box.
    ''' </summary>
    Private Sub txtUserID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtUserPassword.Focus()
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtUserPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnLogin.Focus()
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the contact message whenever lblLoadingShow is set to exactly "Product is not
    ''' permitted !"; every other status text is ignored.
    ''' </summary>
    Private Sub lblLoadingShow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLoadingShow.TextChanged
        If lblLoadingShow.Text.Length > 0 Then
            If lblLoadingShow.Text = "Product is not permitted !" Then
                MsgBox("Please Contact Administrator for This Problem " & vbCrLf & "Or seek help from the administrator to solve this problem.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Days until TblProductExpiryDate choose the message: above 31 none, 16–31 informational, 8–15
    ''' warning, 0–7 last-chance error, and negative means expired. For example, 20 gives the info
    ''' box, 10 the warning and 0 the last-day notice. Every non-negative case then hides the login
    ''' and brings up Home; the expired case exits early and stays here. Exceptions are swallowed,
    ''' so a bad date leaves the login form up with no message.
    ''' </summary>
    Public Sub VerifyProductHaveDays()
        Try

            Dim Today = Date.Today.Date
            Dim dayLeft As Integer = 0

            dayLeft = DateDiff(DateInterval.Day, Today, Convert.ToDateTime(My.Settings.TblProductExpiryDate))
            If dayLeft > 31 Then

            ElseIf dayLeft > 15 Then
                MessageBox.Show(dayLeft & "Days" & vbCrLf & " Left Expiry On", "Need to turn on product upgrade", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf dayLeft > 7 Then
                MessageBox.Show("Project will end after " & dayLeft & " days", "Product needs to be updated", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf dayLeft >= 0 Then
                MessageBox.Show(dayLeft & " Days" & vbCrLf & "This is the last step to update the product, after which there will be no chance. Because the product will no longer work after today", "Product needs upgrade today", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Media.SystemSounds.Hand.Play()
                MessageBox.Show("The product has Expired" & vbCrLf & "Contact Name : Oblerex Weltara Elbevik" & vbCrLf & "Mobile              :  +000 0000000001 " & vbCrLf & "Mobile              :  +000 0000000002" & vbCrLf & "Support url       : " & My.Settings.TblAdminURL, "Product has Expired", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Me.Hide()
            ' If Home is already visible it is only focused, otherwise it is shown; Rloadform runs
            ' in both cases.
            If Home.Visible = True Then
                Home.Focus()
                Home.Rloadform()
            Else
                Home.Show()
                Home.Rloadform()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each tick saves My.Settings and closes the Settings form if it is open.
    ''' </summary>
    Private Sub TimerLoginGo_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoginGo.Tick
        My.Settings.Save()
        If Settings.Visible Then
            Settings.Close()
        End If
    End Sub
    Dim MngClickQty As Integer = 10
    ''' <summary>
    ''' The link is visible only when ShowPaymentMethod found 30 or fewer days left; any exception
    ''' from showing the text is ignored.
    ''' </summary>
    Private Sub LinkLabelPaymentMethod_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPaymentMethod.LinkClicked
        Try
            MessageBox.Show(PaymentMethodString, "Payment Method", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops itself first so the exit runs once, then ends the message loop and the application.
    ''' </summary>
    Private Sub TimerConnErrorExit_Tick(sender As Object, e As EventArgs) Handles TimerConnErrorExit.Tick
        TimerConnErrorExit.Stop()
        Application.ExitThread()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The button is shown only after BackupTest fails. Answering No returns; Yes starts
    ''' BackupConnectionManager.TimerLoadForm rather than opening a form directly.
    ''' </summary>
    Private Sub btnBackupConnManage_Click(sender As Object, e As EventArgs) Handles btnBackupConnManage.Click
        Dim myresult As DialogResult = New DialogResult

        myresult = MessageBox.Show("Do you want to change the backup details? " & vbCrLf & "If yes then keep in mind that after changing it you cannot undo it.", "Backup details changing", MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        If myresult = DialogResult.No Then
            Exit Sub
        Else
            BackupConnectionManager.TimerLoadForm.Start()
        End If
    End Sub
    Dim ActClick As Integer = 5
    Dim Actposition As Boolean = False
    ''' <summary>
    ''' ActClick starts at 5 and each double-click lowers it. The sixth double-click finds 0, resets
    ''' it to 5 and opens productActivation modally, so each opening takes six double-clicks and the
    ''' count carries over between openings.
    ''' </summary>
    Private Sub PictureBoxLogo_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxLogo.MouseDoubleClick
        If ActClick > 0 Then
            Actposition = False
            ActClick -= 1
        Else
            Actposition = True
            ActClick = 5
        End If
        If Actposition = True Then
            productActivation.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same layout as BackupTest. ADMIN shows the credential boxes and lifts the combo
    ''' to y=31; any other value hides them and drops it to y=65.
    ''' </summary>
    Private Sub ComboBoxAdminLoginIndex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAdminLoginIndex.SelectedIndexChanged
        If ComboBoxAdminLoginIndex.Text = "ADMIN" Then
            txtUserID.Visible = True
            txtUserPassword.Visible = True
            lblPassInfo.Visible = True
            lblNameInfo.Visible = True
            ComboBoxAdminLoginIndex.Location = New Point(135, 31)
            lblLogType.Location = New Point(100, 38)
        Else
            lblPassInfo.Visible = False
            lblNameInfo.Visible = False
            txtUserID.Visible = False
            txtUserPassword.Visible = False
            ComboBoxAdminLoginIndex.Location = New Point(135, 65)
            lblLogType.Location = New Point(100, 71)
        End If
    End Sub
End Class

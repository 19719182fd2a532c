' Edits, tests and stores the backup database connection (folder, database name and password) kept
' in My.Settings. The CallSave flag works as an edit mode: Edit turns it on, Default and Save only
' act while it is on, and a successful Save or a failed test turns it off. Testing opens and
' closes an OleDb Jet connection to the .mdb file built from the three boxes. Typing a folder
' equal to the TblAdminURL setting can instead offer to build a new backup database, and function
' keys drive the buttons.
Imports System.Media
Imports System.Data.OleDb

Public Class BackupConnectionManager
    ''' <summary>
    ''' Counts timer ticks, so the form is shown on the second tick rather than the first.
    ''' </summary>
    Private Ltime As Integer = 0
    ''' <summary>
    ''' Edit-mode flag; while False, Default and Save only beep.
    ''' </summary>
    Private CallSave As Boolean = False
    ''' <summary>
    ''' True only when all three backup settings were non-empty at load; it gates the
    ''' create-new-database prompt.
    ''' </summary>
    Private CreateNewposition As Boolean = False

    Public Sub ShowBackupSettings()
        txtBackupDbPath.Text = My.Settings.BackupDatabasePath
        txtBackupDatabase.Text = My.Settings.BackupDatabaseName
        txtBackupPassword.Text = My.Settings.BackupDatabasePassword
    End Sub

    Private Sub BackupConnectionManager_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.KeyPreview = True
        ' The boxes are filled before the flag is set, so TextChanged raised by this fill still
        ' sees the flag's earlier value.
        Call ShowBackupSettings()
        If My.Settings.BackupDatabasePath.Length > 0 And My.Settings.BackupDatabaseName.Length > 0 And My.Settings.BackupDatabasePassword.Length > 0 Then
            CreateNewposition = True
        Else
            CreateNewposition = False
        End If

    End Sub

    Private Sub btnBackupDefault_Click(sender As Object, e As EventArgs) Handles btnBackupDefault.Click
        ' Defaults only replace the box contents; nothing is stored until Save.
        If CallSave = True Then
            txtBackupDbPath.Text = "C:\Program Files"
            txtBackupDatabase.Text = "EmployeeRecordsDb"
            txtBackupPassword.Text = "YOUR_DB_PASSWORD"
        Else
            SystemSounds.Beep.Play()
        End If

    End Sub

    Private Sub btnEditBackupConn_Click(sender As Object, e As EventArgs) Handles btnEditBackupConn.Click
        ' Pressing Edit while already in edit mode beeps and changes nothing.
        If CallSave = True Then
            SystemSounds.Beep.Play()
        Else
            CallSave = True
        End If

    End Sub

    Private Sub btnBackupSave_Click(sender As Object, e As EventArgs) Handles btnBackupSave.Click

        If CallSave = True Then
            ' All three boxes must be non-empty; otherwise Save beeps and edit mode stays on.
            If txtBackupDbPath.Text.Length > 0 And txtBackupDatabase.Text.Length > 0 And txtBackupPassword.Text.Length > 0 Then
                My.Settings.BackupDatabasePath = txtBackupDbPath.Text
                My.Settings.BackupDatabaseName = txtBackupDatabase.Text
                My.Settings.BackupDatabasePassword = txtBackupPassword.Text
                My.Settings.Save()
                MsgBox("Connection Saved Sucsessfully !")
                CallSave = False

                'CheckActionState
                If Home.Visible = False Then
                    Me.Hide()
                    LoginForm.Visible = True
                    LoginForm.ProjectTestingStart()
                End If

            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If

    End Sub

    Private Sub btnBackupTestConn_Click(sender As Object, e As EventArgs) Handles btnBackupTestConn.Click

        If txtBackupDbPath.Text.Length > 0 And txtBackupDatabase.Text.Length > 0 And txtBackupPassword.Text.Length > 0 Then

            ' Folder "C:\Data" and name "Backup" give Data Source "C:\Data\Backup.mdb".
            Dim BackupDb As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtBackupDbPath.Text & "\" & txtBackupDatabase.Text & ".mdb; Jet OLEDB:Database Password=" & txtBackupPassword.Text & "")
            Try
                BackupDb.Open()
                BackupDb.Close()
                MsgBox("Connected")
            Catch ex As Exception
                SystemSounds.Hand.Play()
                ' A failed test ends edit mode, so Save beeps until Edit is pressed again.
                CallSave = False
                lblBackupMsg.Text = ex.Message
            End Try

        Else
            SystemSounds.Hand.Play()
            MsgBox("Please Fill Connection Details")

        End If

    End Sub

    Private Sub txtBackupDbPath_TextChanged(sender As Object, e As EventArgs) Handles txtBackupDbPath.TextChanged
        ' Each of the three boxes clears the last error message as soon as it is edited.
        lblBackupMsg.Text = Nothing
        If txtBackupDbPath.Text.Length > 0 Then
            ' The prompt appears only when this folder matches TblAdminURL and settings already
            ' existed at load. Answering Yes builds the database, closes this form and restarts
            ' the login form's test.
            If txtBackupDbPath.Text = My.Settings.TblAdminURL Then
                If CreateNewposition = True Then
                    Dim response As DialogResult
                    response = MessageBox.Show("Do you want to create a new backup database?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If response = DialogResult.Yes Then
                        MsgBox("construction begins")
                        CreateMasterDbOledb()
                        Me.Close()
                        LoginForm.ProjectTestingStart()
                    Else
                        Exit Sub
                    End If
                End If

            End If
        End If

    End Sub
    Private Sub txtBackupDatabase_TextChanged(sender As Object, e As EventArgs) Handles txtBackupDatabase.TextChanged
        lblBackupMsg.Text = Nothing
    End Sub

    Private Sub txtBackupPassword_TextChanged(sender As Object, e As EventArgs) Handles txtBackupPassword.TextChanged
        lblBackupMsg.Text = Nothing
    End Sub
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' First tick: Ltime goes from 0 to 1. Second tick: the timer stops, Ltime resets and this
        ' form replaces the login form.
        If Ltime > 0 Then
            lblBackupMsg.Text = Nothing
            TimerLoadForm.Stop()
            Ltime = 0
            LoginForm.Hide()
            Me.Show()
            Me.Focus()
            Exit Sub
        Else
            Ltime = Ltime + 1
        End If

    End Sub

    Private Sub btnBackupClose_Click(sender As Object, e As EventArgs) Handles btnBackupClose.Click
        ' Closes only this window when Home is open, otherwise it exits the application.
        If Home.Visible = True Then
            Me.Close()
        Else
            ApplicationExit()
        End If
    End Sub

    Private Sub BackupConnectionManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape works as the X button.
        If e.KeyCode = Keys.Escape Then
            btnBackupClose_Click(sender, e)
        End If

        ' KeyPreview, set at load, lets the form see these keys before the focused control.
        ' SuppressKeyPress keeps them from reaching that control.
        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            btnBackupTestConn.PerformClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            btnEditBackupConn.PerformClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            btnBackupDefault.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnBackupSave.PerformClick()
        ElseIf e.KeyCode = Keys.D AndAlso e.Shift = True Then
            btnBackupDefault.PerformClick()
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.T AndAlso e.Shift = True Then
            btnBackupTestConn.PerformClick()
            e.SuppressKeyPress = True
        End If
    End Sub


End Class

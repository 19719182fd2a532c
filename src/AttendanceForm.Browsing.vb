' Handles browsing and editing of one employee's monthly attendance. The navigation buttons move
' the shared IndexAtt over ImployeeNameTable, and ShowAttData shows that employee, starts a
' background photo load and starts TimerCheckAttTime. On its tick, the timer reads the employee's
' row from the month table named by CurrentAttTableName into the three grid rows. The AttOldMode,
' AttEditMode and AttSearchMode flags decide which actions are allowed. Edit and save are refused
' once ApprovalStatusChecking finds the month listed in the processing table.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Partial Public Class AttendanceForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets lblProcessStatus to "Not created" when the month table is missing, "Posted" when any
    ''' first-column value in the processing table equals the month table name, and "Unpost"
    ''' otherwise. A failed query also gives "Unpost". Edit and save read this label right after
    ''' calling this method.
    ''' </summary>
    Public Sub ApprovalStatusChecking()
        Dim exsistingStatus As Boolean
        Dim tablename As String, i As Integer
        Dim tableExsist As Boolean = doesTableExist(CurrentAttTableName)

        If tableExsist = True Then
            exsistingStatus = False

            Try
                Dim CurrAttTable As New DataTable
                CurrAttTable.Clear()
                Dim curCommand As New OleDbCommand("select * from " & DFProsessingTable & " ", conDBM)
                ConnectOledb()
                CurrAttTable.Load(curCommand.ExecuteReader)
                DisConnectOledb()

                If CurrAttTable.Rows.Count > 0 Then
                    For i = 0 To CurrAttTable.Rows.Count - 1
                        tablename = CurrAttTable.Rows(i).Item(0).ToString

                        ' Non-matching rows before a match set "Unpost" on the way, but Exit For
                        ' leaves "Posted" as the final value once a match is found.
                        If tablename = CurrentAttTableName Then
                            exsistingStatus = True
                            lblProcessStatus.Text = "Posted"
                            Exit For
                        End If

                        If exsistingStatus = False Then
                            lblProcessStatus.Text = "Unpost"
                        End If
                    Next
                Else
                    lblProcessStatus.Text = "Unpost"
                End If
            Catch ex As Exception
                lblProcessStatus.Text = "Unpost"
            End Try
        Else
            lblProcessStatus.Text = "Not created"
        End If
    End Sub

    ''' <summary>
    ''' Position indexes ImployeeNameTable and must be within its rows; the counter label uses
    ''' IndexAtt, so callers pass IndexAtt as Position.
    ''' </summary>
    Public Sub ShowAttData(ByVal Position As Integer)

        If ImployeeNameTable.Rows.Count <= 0 Then
            ClearFormDetails()
        Else
            ' Column positions used here: 1 and 2 are name and nationality, 3 the finger number, 5
            ' the group, 6 the ID card number (the key for the photo and attendance lookups) and 7
            ' the status text that save compares with "Active".
            lblEmployeeNameNationality.Text = ImployeeNameTable.Rows(Position).Item(1).ToString & " , " & ImployeeNameTable.Rows(Position).Item(2).ToString
            txtFingerNumber.Text = ImployeeNameTable.Rows(Position).Item(3).ToString
            txtIdCardNumber.Text = ImployeeNameTable.Rows(Position).Item(6).ToString
            lblStatusMore.Text = ImployeeNameTable.Rows(Position).Item(7).ToString
            lblEmployeeGroupsSubGroup.Text = ImployeeNameTable.Rows(Position).Item(5).ToString

            lblCurrentEmployee.Text = IndexAtt + 1

            Try
                If ImployeeNameTable.Rows.Count > 0 Then
                    ' Only one photo load runs at a time; while a load is still busy the picture
                    ' is cleared instead of queuing a second load for the new employee.
                    If BackgroundWorkerStaffImage.IsBusy Then
                        BackgroundWorkerStaffImage.Dispose()

                        Rimage = Nothing
                        PictureBoxStaffImage.Image = Nothing

                    Else
                        ' The ID card number goes to DoWork as e.Argument, so the worker never
                        ' reads the text box from its own thread.
                        PictureBoxStaffImage.Image = Nothing : BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)

                    End If
                Else
                    PictureBoxStaffImage.Image = Nothing

                End If
                ' Attendance is loaded on the timer tick, not here, so the employee details paint
                ' first and the grid fills in afterwards.
                TimerCheckAttTime.Start()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each navigation button works only in browse mode (AttOldMode) and beeps otherwise.
    ''' CountAttRecords refreshes TotalEmpRecordsQty before the bounds check, and moving past either
    ''' end also beeps.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If AttOldMode = True Then

            CountAttRecords()
            If TotalEmpRecordsQty > 0 Then

                If IndexAtt > 0 Then
                    IndexAtt = 0
                    ShowAttData(IndexAtt)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        If AttOldMode = True Then

            CountAttRecords()
            If TotalEmpRecordsQty > 0 Then

                If IndexAtt > 0 Then
                    IndexAtt = IndexAtt - 1
                    ShowAttData(IndexAtt)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If AttOldMode = True Then

            CountAttRecords()
            If TotalEmpRecordsQty > 0 Then

                ' With 10 records, valid indexes are 0 to 9, so Next stops at IndexAtt = 9.
                If IndexAtt < TotalEmpRecordsQty - 1 Then
                    IndexAtt = IndexAtt + 1
                    ShowAttData(IndexAtt)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If AttOldMode = True Then
            CountAttRecords()
            If TotalEmpRecordsQty > 0 Then

                If IndexAtt < TotalEmpRecordsQty - 1 Then
                    IndexAtt = TotalEmpRecordsQty - 1
                    ShowAttData(IndexAtt)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and leaves its result only in the shared field Rimage, which
    ''' RunWorkerCompleted assigns to the picture box on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork

        Try
            Rimage = Nothing

            Dim backupConnection As OleDbConnection
            ' Opens its own Jet connection to the backup database built from the application
            ' settings, not the shared conDBM, so the worker does not share that connection with
            ' the UI thread.
            backupConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                           & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName _
                           & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            backupConnection.Open()
            Dim PictureCommand As New OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=?", backupConnection)
            PictureCommand.Parameters.AddWithValue("@IdCardNumber", CStr(e.Argument))
            Dim reader As OleDbDataReader = PictureCommand.ExecuteReader
            ' The result of Read is not checked. When no row matches, or StaffImg is DBNull, the
            ' next line throws and the catch leaves Rimage as Nothing, so the picture stays blank.
            reader.Read()
            Dim bytes As Byte() = CType(reader("StaffImg"), Byte())
            Dim st As New IO.MemoryStream(bytes)
            Dim imgOriginal As Image = Image.FromStream(st, True)

            ' Copies the photo into a bitmap of the same size, clipped to the ellipse that fits
            ' the full width and height, so the area outside the ellipse stays transparent and the
            ' photo shows as a round or oval picture.
            Dim imgCircle As Image = New Bitmap(imgOriginal.Width, imgOriginal.Height)
            Using grfx = Graphics.FromImage(imgCircle)
                Dim gPath As New System.Drawing.Drawing2D.GraphicsPath
                gPath.AddEllipse(0, 0, imgOriginal.Width, imgOriginal.Height)
                Dim reg As New Region(gPath)
                grfx.Clip = reg
                grfx.DrawImage(imgOriginal, Point.Empty)
            End Using
            Rimage = imgCircle

            backupConnection.Close()


        Catch ex As Exception

            Rimage = Nothing

        End Try
    End Sub

    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted

        Try
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception

            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' The month table name is the attendance prefix plus the month name and the year. For example,
    ''' the third month gives the prefix, then "March" under an English culture, then the four-digit
    ''' year. The grid is then rebuilt for that month.
    ''' </summary>
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        CurrentAttTableName = DFAttendanceTable & MonthName(dtpMonthYear.Value.Month) & dtpMonthYear.Value.Year
        CreateDesignAttendanceDgv()
    End Sub

    ''' <summary>
    ''' Editing is allowed only while the month is not posted. With a position shown, it switches to
    ''' edit mode and unlocks the grid. A blank position label beeps, and entering edit mode twice
    ''' also beeps.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click

        ' The month length and the posting status are refreshed first because the checks below
        ' read the labels these calls set.
        ThisMonthDays()
        ApprovalStatusChecking()

        If lblProcessStatus.Text = Nothing Then
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If

        If lblCurrentAttendance.Text = Nothing Or lblCurrentAttendance.Text = "No Have" Or lblProcessStatus.Text = "Not created" Or lblProcessStatus.Text = "Unpost" Then

            If lblCurrentAttendance.Text.Length <= 0 Then
                System.Media.SystemSounds.Hand.Play()
            Else
                If AttEditMode = True Then
                    System.Media.SystemSounds.Hand.Play()
                    Exit Sub
                End If
                AttSearchMode = False
                AttOldMode = False
                AttEditMode = True

                ReadOnlyFalse()
                dgvAttendance.Focus()
            End If
        Else
            MessageBox.Show("Cannot edit/delete, month is closed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Builds a CREATE TABLE statement with a unique IdCardNumber, Groups, then three blocks of
    ''' NewTablesColumsQty+1 day columns and three total columns. For 31 days that gives 2 + 93 + 3
    ''' = 98 columns, the layout the timer tick unpacks.
    ''' </summary>
    Sub CreateNewAttendanceTable()
        Dim TablesColums As String = Nothing
        Dim x As Date = Nothing
        Dim i, f, newi As Integer
        Try
            If doesTableExist(CurrentAttTableName) = False Then
                TablesColums = "( IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE," & _
                    "Groups varchar(25),"
                For i = 0 To NewTablesColumsQty
                    ' Day columns are named from AttFirstDate plus the offset in "ddMMM" format,
                    ' for example "01Mar" for offset 0 under an English culture. The Ot and Info
                    ' blocks use the same names with a suffix, so all three blocks line up by day.
                    x = AttFirstDate.Date
                    x = x.AddDays(i)
                    TablesColums = TablesColums & "" & x.ToString("ddMMM") & " text(1),"

                Next

                For f = 0 To NewTablesColumsQty
                    x = AttFirstDate.Date
                    x = x.AddDays(f)
                    TablesColums = TablesColums & "" & x.ToString("ddMMM") & "Ot text(1),"
                Next

                For newi = 0 To NewTablesColumsQty
                    x = AttFirstDate.Date
                    x = x.AddDays(newi)
                    TablesColums = TablesColums & "" & x.ToString("ddMMM") & "Info text(50),"
                Next

                TablesColums = TablesColums & "TotalWorkDay text(15),TotalOverTimeDay INT,OtRate DOUBLE )"

                Dim CreateTableCommand As String = "CREATE TABLE " & CurrentAttTableName & TablesColums
                ConnectOledb()
                Dim curCommand As New OleDbCommand(CreateTableCommand, conDBM)
                curCommand.ExecuteNonQuery()
                curCommand.Dispose()
                DisConnectOledb()

                MsgBox(MonthName(dtpMonthYear.Value.Date.Month) & " Month Created")
                ' After creation, the table count and the table index are refreshed so other views
                ' include the new month.
                CountAllAtendanceTable()
                ShowIndexTable()
            Else
                MsgBox("This month already exists")

            End If
        Catch ex As Exception
            MsgBox("New Attendance Table Creating Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter recounts the totals in edit mode and is suppressed; in other modes it moves to the
    ''' next cell with a Tab. F6 searches, F8 and F9 both start editing, F10 saves, and
    ''' Shift+F/L/B/N go to the first, last, previous and next employee.
    ''' </summary>
    Private Sub dgvAttendance_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvAttendance.KeyDown
        If e.KeyCode = Keys.Enter Then
            If AttEditMode = True Then
                e.SuppressKeyPress = True
                CountWorkingDays()
            Else
                SendKeys.Send("{Tab}")
            End If
        End If

        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            btnSearch.PerformClick()
        End If

        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If

        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If

        If e.KeyCode = Keys.F AndAlso e.Shift Then
            btnFirst.PerformClick()
            e.SuppressKeyPress = True

        End If
        If e.KeyCode = Keys.L AndAlso e.Shift Then
            btnLast.PerformClick()
            e.SuppressKeyPress = True

        End If
        If e.KeyCode = Keys.B AndAlso e.Shift Then
            btnPrevious.PerformClick()
            e.SuppressKeyPress = True

        End If
        If e.KeyCode = Keys.N AndAlso e.Shift Then
            btnNext.PerformClick()
            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' The timer acts as a one-shot: it stops itself at once, so each ShowAttData or Cancel start
    ''' loads the attendance one time. It also puts the form back into read-only browse mode.
    ''' </summary>
    Private Sub TimerCheckAttTime_Tick(sender As Object, e As EventArgs) Handles TimerCheckAttTime.Tick
        ThisMonthDays()

        TimerCheckAttTime.Stop()

        AttOldMode = True
        AttSearchMode = False
        AttEditMode = False
        ReadOnlyTrue()
        dgvAttendance.ReadOnly = True

        ' When the month table is missing, the grid and totals are cleared here. The lookup below
        ' then fails on the missing table and the catch ignores it.
        If doesTableExist(CurrentAttTableName) = False Then
            ClearAttendanceForm()
            lblTotalWorkDays.Text = "0.00"
            lblTotalOverTime.Text = "0"
            CurrentAttendancePositionShow()
        End If
        Try

            Dim curPhotoCommand As New OleDbCommand("select * from " & CurrentAttTableName & " where IdCardNumber = ?", ConDBM)
            curPhotoCommand.Parameters.AddWithValue("@IdCardNumber", txtIdCardNumber.Text)
            Dim CurrAttTable As New DataTable
            CurrAttTable.Clear()
            ConnectOledb()
            CurrAttTable.Load(curPhotoCommand.ExecuteReader)
            DisConnectOledb()

            If CurrAttTable.Rows.Count > 0 Then

                If CurrAttTable.Rows.Count = 1 Then
                    Dim Coli, i As Integer
                    ' The table has 2 leading columns, 3 day blocks of equal size and 3 totals, so
                    ' (count - 5) / 3 gives the days per block. With 98 columns that is 31: status
                    ' days are items 2..32, Ot days 33..63 and Info days 64..94.
                    Coli = (CurrAttTable.Columns.Count - 5) / 3
                    For i = 0 To Coli - 1
                        ' Grid row 0 takes the day status, row 1 the overtime mark and row 2 the
                        ' info text, each offset by one block width.
                        dgvAttendance.Rows(0).Cells(i).Value = CurrAttTable.Rows(0).Item(i + 2).ToString
                        dgvAttendance.Rows(1).Cells(i).Value = CurrAttTable.Rows(0).Item(i + Coli + 2).ToString
                        dgvAttendance.Rows(2).Cells(i).Value = CurrAttTable.Rows(0).Item(Int(i + (Coli * 2) + 2)).ToString
                    Next
                    ' The last three columns are TotalWorkDay, TotalOverTimeDay and OtRate. Work
                    ' days are shown against the month length, for example "22.00 / 31".
                    lblTotalWorkDays.Text = CurrAttTable.Rows(0).Item(CurrAttTable.Columns.Count - 3)
                    lblTotalWorkDays.Text = Format(Val(lblTotalWorkDays.Text), "0.00") & " / " & ThisMontDays

                    lblTotalOverTime.Text = CurrAttTable.Rows(0).Item(CurrAttTable.Columns.Count - 2)
                    lblTotalOverTime.Text = Format(Val(lblTotalOverTime.Text), "0")

                    lblOverTimeRate.Text = CurrAttTable.Rows(0).Item(CurrAttTable.Columns.Count - 1)
                    lblOverTimeRate.Text = Format(Val(lblOverTimeRate.Text), "0.000")
                    lblOverTimeRate.ReadOnly = True

                    ' IdCardNumber is declared UNIQUE, so a match returns one row. Any other count
                    ' marks the attendance as not existing.
                    AttendanceExsistingBoolen = True
                Else
                    AttendanceExsistingBoolen = False
                End If
                CountWorkingDays()
            Else
                ClearAttendanceForm()

                lblTotalWorkDays.Text = "0.00"
                lblTotalOverTime.Text = "0"
            End If

            CurrentAttendancePositionShow()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sets lblTotalAttendance to the row count of the month table and lblCurrentAttendance to the
    ''' 1-based position of the current ID card in ascending IdCardNumber order. The text "No Have"
    ''' means the employee has no row; edit and save test for this text.
    ''' </summary>
    Public Sub CurrentAttendancePositionShow()
        Dim CurrAttTable As DataTable
        Dim curCommand As OleDbCommand
        Dim i As Integer
        Try
            curCommand = New OleDbCommand("select * from " & CurrentAttTableName & " order by IdCardNumber ASC", conDBM)
            CurrAttTable = New DataTable

            CurrAttTable.Clear()
            ConnectOledb()
            CurrAttTable.Load(curCommand.ExecuteReader)
            DisConnectOledb()
            If CurrAttTable.Rows.Count > 0 Then
                lblTotalAttendance.Text = CurrAttTable.Rows.Count
                lblCurrentAttendance.Text = Nothing

                For i = 0 To CurrAttTable.Rows.Count - 1
                    If txtIdCardNumber.Text = CurrAttTable.Rows(i).Item(0).ToString Then
                        lblCurrentAttendance.Text = i + 1
                        Exit For
                    Else
                        ' Each non-matching row writes "No Have", and a later match overwrites it
                        ' with the position before leaving the loop.
                        lblCurrentAttendance.Text = "No Have"
                    End If
                Next
            Else
                lblTotalAttendance.Text = Nothing
                lblCurrentAttendance.Text = "No Have"
            End If
        Catch ex As Exception
            lblTotalAttendance.Text = Nothing
            lblCurrentAttendance.Text = "No Have"
        End Try
    End Sub

    ''' <summary>
    ''' Empties the three grid rows for every column. CountWorkingDays runs on each pass, so the
    ''' totals match the cleared cells.
    ''' </summary>
    Public Sub ClearAttendanceForm()
        Dim i As Integer
        For i = 0 To dgvAttendance.ColumnCount - 1
            dgvAttendance.Rows(0).Cells(i).Value = Nothing
            dgvAttendance.Rows(1).Cells(i).Value = Nothing
            dgvAttendance.Rows(2).Cells(i).Value = Nothing
            CountWorkingDays()
        Next
    End Sub

    ''' <summary>
    ''' Marks every day column in the status row with "P"; the overtime and info rows are left as
    ''' they are.
    ''' </summary>
    Private Sub btnCheckAll_Click(sender As Object, e As EventArgs) Handles btnCheckAll.Click
        Dim i As Integer
        For i = 0 To dgvAttendance.Columns.Count - 1
            dgvAttendance.Rows(0).Cells(i).Value = "P"
        Next
        CountWorkingDays()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then empties all three rows; anything other than No counts as
    ''' confirmation.
    ''' </summary>
    Private Sub btnUnCheckAll_Click(sender As Object, e As EventArgs) Handles btnUnCheckAll.Click
        Dim checkResult As New DialogResult
        checkResult = DialogResult.None
        checkResult = MessageBox.Show("Do you Uncheck All ?", "Unchecking All", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If (checkResult = DialogResult.No) Then
        Else

            Dim i As Integer
            For i = 0 To dgvAttendance.Columns.Count - 1
                dgvAttendance.Rows(0).Cells(i).Value = Nothing
                dgvAttendance.Rows(1).Cells(i).Value = Nothing
                dgvAttendance.Rows(2).Cells(i).Value = Nothing
            Next
            CountWorkingDays()
        End If
    End Sub

    ''' <summary>
    ''' Recounts on every key release in edit mode, so totals and error cell colours follow typing
    ''' without pressing Enter.
    ''' </summary>
    Private Sub dgvAttendance_KeyUp(sender As Object, e As KeyEventArgs) Handles dgvAttendance.KeyUp
        If AttEditMode = True Then
            e.SuppressKeyPress = True
            CountWorkingDays()
        End If
    End Sub

    ''' <summary>
    ''' Throws away unsaved edits: after confirmation it goes back to browse mode, rebuilds the grid
    ''' and restarts the timer, which reloads the stored row. Outside edit mode it only beeps.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Dim CancelResult As DialogResult
        If AttEditMode = True Then
            CancelResult = MessageBox.Show("do you want to cancel this record?", "Cancellation Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If CancelResult = DialogResult.No Then Exit Sub

            AttEditMode = False
            AttSearchMode = False
            AttOldMode = True
            ReadOnlyTrue()

            CreateDesignAttendanceDgv()
            TimerCheckAttTime.Start()
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same posting gate as edit. In browse mode it creates the month table if needed
    ''' before saving; in edit mode it saves into the existing table; in search mode it only beeps.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ThisMonthDays()

        ApprovalStatusChecking()
        Dim SaveResult As DialogResult

        If lblProcessStatus.Text = Nothing Then
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If

        If lblCurrentAttendance.Text = Nothing Or lblCurrentAttendance.Text = "No Have" Or lblProcessStatus.Text = "Not created" Or lblProcessStatus.Text = "Unpost" Then

            If AttEditMode = False And AttSearchMode = False Then

                ' CountWorkingDays also sets ErrorCellsCount, so it must run before the check. Any
                ' invalid cell blocks the save and reports how many were found.
                CountWorkingDays()
                If ErrorCellsCount <= 0 Then
                    If doesTableExist(CurrentAttTableName) = False Then
                        CreateNewAttendanceTable()
                    End If

                    ' Staff whose status is not "Active" are saved only after a Yes on the warning
                    ' prompt; the status text is used as the prompt title.
                    If lblStatusMore.Text = "Active" Then
                        SaveAttendance()
                    Else
                        SaveResult = Nothing
                        SaveResult = MessageBox.Show("It is on staff " & lblStatusMore.Text & vbNewLine & "Do you want to add attendance of this staff?", lblStatusMore.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If SaveResult = DialogResult.Yes Then
                            SaveAttendance()
                        End If

                    End If
                Else

                    MessageBox.Show("Please check the value of the cells in 'RED' color and try again", ErrorCellsCount & " Cell Wrong Value Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            ElseIf AttEditMode = True And AttSearchMode = False Then

                CountWorkingDays()
                If ErrorCellsCount <= 0 Then
                    If lblStatusMore.Text = "Active" Then
                        SaveAttendance()
                    Else
                        SaveResult = Nothing
                        SaveResult = MessageBox.Show("It is on staff " & lblStatusMore.Text & vbNewLine & "Do you want to add attendance of this staff?", lblStatusMore.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If SaveResult = DialogResult.Yes Then
                            SaveAttendance()
                        End If

                    End If
                Else

                    MessageBox.Show("Please check the value of the cells in 'RED' color and try again", ErrorCellsCount & " Cell Wrong Value Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                System.Media.SystemSounds.Hand.Play()
            End If

        Else
            MessageBox.Show("Cannot edit/delete, month is closed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

End Class

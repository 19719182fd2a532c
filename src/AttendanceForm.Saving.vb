' Saves and navigates one employee's monthly attendance on the attendance form. SaveAttendance
' reads the grid's three rows (day values, overtime, info) for every day from AttFirstDate onward.
' It builds an insert whose column list and placeholder list are generated in the same order, and
' it replaces any existing rows for the ID card number inside a single transaction. The lookup
' handlers scan the records table for an ID card or finger print number and pass the matching row
' position to ShowAttData as IndexAtt. Several handlers reach a record by clicking Search, filling
' txtIdCardNumber and sending Enter, so the flags AttOldMode, AttSearchMode and AttEditMode decide
' which handlers act.
Imports System.Data.OleDb
Partial Public Class AttendanceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Failures while building or running the insert are shown in a "Not Saved!" box. Any failure
    ''' outside those inner Try blocks is swallowed by the outer Catch with no message.
    ''' </summary>
    Public Sub SaveAttendance()

        Try
            Dim CheckIdCardNumberExistance As New DataTable
            Dim CheckIdNumExistance As OleDbCommand
            CheckIdCardNumberExistance.Clear()
            Try
                ' If CurrentAttTableName does not exist yet, this query throws and the empty Catch
                ' leaves the DataTable empty. In that case no delete is prepared, and the table is
                ' created further down.
                CheckIdNumExistance = New OleDbCommand(("select * from " & CurrentAttTableName & " where IdCardNumber=@IdCardNumber order by IdCardNumber ASC"), conDBM)
                CheckIdNumExistance.Parameters.AddWithValue("@IdCardNumber", txtIdCardNumber.Text)
                ConnectOledb()
                CheckIdCardNumberExistance.Load(CheckIdNumExistance.ExecuteReader())
                DisConnectOledb()
            Catch ex As Exception
            End Try
            ' Stays Nothing when no rows exist for the ID card number; the transaction block below
            ' checks for Nothing to skip the delete.
            Dim DeleteTable As OleDbCommand = Nothing
            If CheckIdCardNumberExistance.Rows.Count > 0 Then
                '' Try delete old data

                ' Saving replaces the employee's data. Every row with this ID card number is
                ' removed, then one new row is inserted. The delete runs in one transaction with
                ' the insert, so if the insert fails, the removed rows are kept.
                DeleteTable = New OleDbCommand(("delete from " & CurrentAttTableName & " where IdCardNumber=@IdCardNumber"), conDBM)
                DeleteTable.Parameters.AddWithValue("@IdCardNumber", txtIdCardNumber.Text)

            End If

            Dim NewTqty As Integer
            ' Three values are stored per day: the day value, its Ot column and its Info column.
            ' For a 31-day range NewTablesColumsQty is 30, so NewTqty is 93 and the three loops
            ' below fill indices 0 to 92.
            NewTqty = (NewTablesColumsQty + 1) * 3 '' Include two extral hour column to each date Column 

            ' days holds the parameter names and ICols the matching grid values, index for index.
            ' VB array bounds are upper bounds, so both arrays have NewTqty + 1 slots and the last
            ' one stays unused.
            Dim days(NewTqty) As String
            Dim TotalDaysIndex As Integer = 0
            Dim ICols(NewTqty) As String
            For i As Integer = 0 To NewTqty - 1
                ICols(i) = Nothing
            Next


            Dim ForInsertsExecueteParametters As String
            Dim DatesM As Date
            Dim DateColumnName As String
            DateColumnName = Nothing
            DatesM = Nothing
            ' The column list starts with the two fixed columns. The loops then append one
            ' bracketed name per day, giving the order IdCardNumber, Groups, all day columns, all
            ' Ot columns, all Info columns, then the three totals.
            DateColumnName = "[IdCardNumber],[Groups],"
            For y As Integer = 0 To NewTablesColumsQty
                DatesM = AttFirstDate.Date
                DatesM = DatesM.AddDays(y)
                ' Names come from the day offset added to AttFirstDate, formatted as ddMMM: a
                ' two-digit day followed by the current culture's abbreviated month name. These
                ' must match the column names of the table being written.
                DateColumnName = DateColumnName & "[" & DatesM.ToString("ddMMM") & "],"
                days(TotalDaysIndex) = "@" & DatesM.ToString("ddMMM")
                ' Grid row 0 holds the day values, with cell y belonging to the y-th day after
                ' AttFirstDate.
                ICols(TotalDaysIndex) = dgvAttendance.Rows(0).Cells(y).Value
                TotalDaysIndex = TotalDaysIndex + 1
            Next


            For z As Integer = 0 To NewTablesColumsQty
                DatesM = AttFirstDate.Date
                DatesM = DatesM.AddDays(z)
                DateColumnName = DateColumnName & "[" & DatesM.ToString("ddMMM") & "Ot],"
                days(TotalDaysIndex) = DatesM.ToString("ddMMM") & "Ot"
                ' Grid row 1 holds the overtime value for each day, in the same cell order as row
                ' 0.
                ICols(TotalDaysIndex) = dgvAttendance.Rows(1).Cells(z).Value
                TotalDaysIndex = TotalDaysIndex + 1

            Next


            For aa As Integer = 0 To NewTablesColumsQty
                DatesM = AttFirstDate.Date
                DatesM = DatesM.AddDays(aa)
                DateColumnName = DateColumnName & "[" & DatesM.ToString("ddMMM") & "Info],"
                days(TotalDaysIndex) = DatesM.ToString("ddMMM") & "Info"
                ' Grid row 2 holds the info text for each day.
                ICols(TotalDaysIndex) = dgvAttendance.Rows(2).Cells(aa).Value
                TotalDaysIndex = TotalDaysIndex + 1

            Next

            DateColumnName = DateColumnName & "[TotalWorkDay],[TotalOverTimeDay],[OtRate]"
            ForInsertsExecueteParametters = Nothing
            ' OleDb binds parameters by position, not by name. This placeholder list and the
            ' Parameters.Add calls below must therefore follow the same order as DateColumnName.
            ForInsertsExecueteParametters = "[@IdCardNumber],[@Groups],"
            For ab As Integer = 0 To NewTqty - 1
                ForInsertsExecueteParametters = ForInsertsExecueteParametters & "[" & days(ab) & "],"
            Next
            ForInsertsExecueteParametters = ForInsertsExecueteParametters & "[@TotalWorkDay],[@TotalOverTimeDay],[@OtRate]"

            ' The table is created only here, after the existence check.
            If doesTableExist(CurrentAttTableName) = False Then
                CreateNewAttendanceTable()
            End If

            Dim InsertData As OleDbCommand
            Try
                ' The table name is concatenated into the SQL text because OleDb parameters can
                ' carry only values, not identifiers.
                InsertData = New OleDbCommand(("insert into " & CurrentAttTableName & " (" & DateColumnName & ") VALUES (" & ForInsertsExecueteParametters & ") "), conDBM)
                InsertData.Parameters.AddWithValue("@IdCardNumber", Data.OleDb.OleDbType.VarChar).Value = Convert.ToString(txtIdCardNumber.Text)
                InsertData.Parameters.AddWithValue("@Groups", Data.OleDb.OleDbType.VarChar).Value = Convert.ToString(lblEmployeeGroupsSubGroup.Text)
                For ba As Integer = 0 To NewTqty - 1
                    ' In VB, comparing a string to Nothing with = also matches an empty string, so
                    ' both missing and empty cells are saved as DBNull.
                    If Convert.ToString(ICols(ba)) = Nothing Then
                        InsertData.Parameters.AddWithValue(days(ba), Data.OleDb.OleDbType.VarChar).Value = System.DBNull.Value
                    Else
                        InsertData.Parameters.AddWithValue(days(ba), Data.OleDb.OleDbType.VarChar).Value = Convert.ToString(ICols(ba))
                    End If
                Next
                ' TotalWorkDay is stored as text with " Days" appended, so a label of 26 is saved
                ' as "26 Days".
                InsertData.Parameters.AddWithValue("@TotalWorkDay", Data.OleDb.OleDbType.VarChar).Value = lblTotalWorkDays.Text & " Days"
                ' Convert.ToInt32 throws on empty or non-integer text. That exception lands in the
                ' "Not Saved!" Catch before anything is written.
                InsertData.Parameters.AddWithValue("@TotalOverTimeDay", Data.OleDb.OleDbType.Integer).Value = Convert.ToInt32(lblTotalOverTime.Text)
                ' The rate is never saved below My.Settings.OverTimeRate. Empty text, non-numeric
                ' text (Val gives 0) and lower values are replaced by the setting; with a setting
                ' of 1.5, a label of 1.2 is saved as 1.5. The label itself is updated too, so the
                ' form shows the rate that was saved.
                If lblOverTimeRate.Text.Length <= 0 Then
                    lblOverTimeRate.Text = My.Settings.OverTimeRate
                Else
                    If Val(lblOverTimeRate.Text) < My.Settings.OverTimeRate Then
                        lblOverTimeRate.Text = My.Settings.OverTimeRate
                    End If
                End If
                InsertData.Parameters.AddWithValue("@OtRate", Data.OleDb.OleDbType.Double).Value = Convert.ToDouble(lblOverTimeRate.Text)

                ' BeginTransaction needs an open connection, so it follows ConnectOledb.
                ConnectOledb()
                Dim SaveTran As OleDbTransaction = conDBM.BeginTransaction()
                Try
                    ' Each command is given the transaction before it executes. An OleDb command
                    ' run on a connection with a pending local transaction, but without that
                    ' transaction assigned, fails.
                    If DeleteTable IsNot Nothing Then
                        DeleteTable.Transaction = SaveTran
                        DeleteTable.ExecuteNonQuery()
                    End If
                    InsertData.Transaction = SaveTran
                    InsertData.ExecuteNonQuery()
                    SaveTran.Commit()
                Catch
                    ' After rollback the exception is rethrown to the outer Catch, which shows it.
                    ' The disconnect, sound and timer restart below then do not run.
                    SaveTran.Rollback()
                    Throw
                End Try
                DisConnectOledb()
                System.Media.SystemSounds.Exclamation.Play()
                TimerCheckAttTime.Start()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Not Saved!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Acts only while a saved record is being viewed and not edited. The first press enters search
    ''' mode, and a press while already searching just clears the inputs again. Other handlers click
    ''' this button and then fill txtIdCardNumber, so the clearing here must happen before they set
    ''' their text.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If (AttOldMode = True) And (AttSearchMode = False) And (AttEditMode = False) Then
            AttSearchMode = True

            AttOldMode = True
            AttEditMode = False
            txtFingerNumber.Text = Nothing
            txtFingerNumber.ReadOnly = False
            txtIdCardNumber.Text = Nothing
            txtIdCardNumber.ReadOnly = False
            txtFingerNumber.Focus()
        ElseIf (AttOldMode = True) And (AttSearchMode = True) And (AttEditMode = False) Then
            txtFingerNumber.Text = Nothing
            txtFingerNumber.ReadOnly = False
            txtIdCardNumber.Text = Nothing
            txtIdCardNumber.ReadOnly = False
            txtFingerNumber.Focus()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter looks up the typed ID card number only in search mode; outside search mode the key
    ''' passes through unsuppressed.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtIdCardNumber.KeyDown

        If e.KeyCode = Keys.Enter Then
            If AttSearchMode = False Then
                Exit Sub
            Else
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length <= 0 Then
                    Exit Sub
                Else
                    Dim StrEx As String
                    Dim ComGTest As OleDbCommand
                    Dim DtTest As DataTable
                    Try
                        DtTest = New DataTable
                        DtTest.Clear()
                        ' Reads every record's ID card number ordered by ID. The match's row
                        ' position in this ordering, not its ID, becomes IndexAtt.
                        ComGTest = New OleDbCommand(("select [ID],[IdCardNumber] from " & DFRecordsTblName & " order by ID"), conDBM)
                        ConnectOledb()
                        DtTest.Load(ComGTest.ExecuteReader())
                        DisConnectOledb()
                        If DtTest.Rows.Count > 0 Then

                            For i = 0 To DtTest.Rows.Count - 1
                                StrEx = Convert.ToString(DtTest.Rows(i).Item(1).ToString)
                                ' The first exact string match wins, leaves search mode and shows
                                ' that record.
                                If StrEx = txtIdCardNumber.Text Then
                                    AttSearchMode = False
                                    AttOldMode = True
                                    IndexAtt = i
                                    ShowAttData(IndexAtt)
                                    Exit Sub
                                End If
                            Next

                            System.Media.SystemSounds.Beep.Play()
                            MessageBox.Show("No Record Found!")
                        Else
                            System.Media.SystemSounds.Beep.Play()
                            MsgBox("The database was found empty.")
                        End If
                    Catch ex As Exception
                        ' Database errors end the lookup silently, with no message.
                        Exit Sub
                    End Try
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Unlike the ID card handler, Enter here looks up the typed finger print number without
    ''' checking AttSearchMode.
    ''' </summary>
    Private Sub txtFingerNumber_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFingerNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtFingerNumber.Text.Length <= 0 Then

                Exit Sub
            Else
                IndexRdsManage = 0
                Dim ComGTest As OleDbCommand
                Dim dtTest As DataTable
                Dim FingerNumRcs As String
                Try
                    dtTest = New DataTable
                    ComGTest = New OleDbCommand(("select [ID],[FingerPrintId] from " & DFRecordsTblName & " order by ID"), conDBM)
                    dtTest.Clear()
                    ConnectOledb()
                    dtTest.Load(ComGTest.ExecuteReader())
                    DisConnectOledb()
                    If dtTest.Rows.Count > 0 Then
                        Dim FMax As Integer = 0
                        FMax = dtTest.Rows.Count - 1
                        FingerNumRcs = Nothing
                        For i = 0 To FMax
                            FingerNumRcs = Convert.ToString(dtTest.Rows(i).Item(1))
                            ' IndexRdsManage follows the current row. The increment after a miss
                            ' is overwritten by the next iteration, and the value is reset to 0
                            ' when nothing matches.
                            IndexRdsManage = i
                            ' On a match the finger box is cleared, and the row position in the
                            ' ID-ordered list is shown, as in the ID card lookup.
                            If FingerNumRcs = txtFingerNumber.Text Then
                                txtFingerNumber.Text = Nothing
                                AttOldMode = True
                                AttSearchMode = False
                                IndexAtt = IndexRdsManage
                                ShowAttData(IndexAtt)
                                Exit Sub
                            End If
                            IndexRdsManage = IndexRdsManage + 1
                        Next
                        System.Media.SystemSounds.Beep.Play()
                        IndexRdsManage = 0
                        MessageBox.Show("Finger ID Number Not Found!")
                    Else
                        IndexRdsManage = 0
                        System.Media.SystemSounds.Beep.Play()
                        MsgBox("The database was found empty.")
                    End If
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts map to button clicks: Escape cancels, F6 searches, F8 and F9 both edit, F10 saves,
    ''' and F12 and Delete delete. Shift with F, L, B or N moves to the first, last, previous or
    ''' next record. Shift+A and Shift+U check or uncheck all only in edit mode; otherwise the key
    ''' is left alone.
    ''' </summary>
    Private Sub AttendanceForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            btnCancel.PerformClick()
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
        If e.KeyCode = Keys.F12 Then
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If

        If e.KeyCode = Keys.F And e.Shift Then
            btnFirst.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.L And e.Shift Then
            btnLast.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.B And e.Shift Then
            btnPrevious.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.N And e.Shift Then
            btnNext.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.A And e.Shift Then
            If AttEditMode = True Then
                btnCheckAll.PerformClick()
                e.SuppressKeyPress = True
            End If
        End If

        If e.KeyCode = Keys.U And e.Shift Then
            If AttEditMode = True Then
                btnUnCheckAll.PerformClick()
                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Val yields 0 for empty or non-numeric text, so nothing happens unless the label
            ' shows a positive number.
            If Val(lblCurrentAttendance.Text) > 0 Then
                ' ApprovalStatusChecking runs before lblProcessStatus is read below.
                ApprovalStatusChecking()
                If lblProcessStatus.Text = Nothing Then
                    System.Media.SystemSounds.Hand.Play()
                ElseIf (lblCurrentAttendance.Text = Nothing) Or (lblCurrentAttendance.Text = "No Have") Or (lblProcessStatus.Text = "Not created") Or (lblProcessStatus.Text = "Unpost") Then
                    ' Requires a saved record on screen, no search mode and a non-empty ID card
                    ' number, since that number selects the rows to delete.
                    If (AttOldMode = True) And (AttSearchMode = False) And (txtIdCardNumber.Text.Length > 0) Then

                        Dim Answer As DialogResult
                        Answer = Nothing
                        Answer = MessageBox.Show(("Do you want to delete this record !"), "Delete Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If Answer = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Dim DpassB As String
                            ' InputBox returns an empty string on Cancel, and the length check
                            ' below treats that as abandoning the delete.
                            DpassB = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here", , )

                            If DpassB.Length <= 0 Then
                                System.Media.SystemSounds.Beep.Play()
                                Exit Sub
                            End If
                            If DpassB = AdminDeletePass Then

                                Dim DeleteEmp As OleDbCommand
                                Try
                                    ' Removes every row with this ID card number from the current
                                    ' table, then clears all three mode flags before
                                    ' TimerCheckAttTime is restarted.
                                    DeleteEmp = New OleDbCommand("delete from " & CurrentAttTableName & " where IdCardNumber=@Va1", ModuleConnection.conDBM)
                                    DeleteEmp.Parameters.Add("@Va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                                    ConnectOledb()
                                    DeleteEmp.ExecuteNonQuery()
                                    DisConnectOledb()
                                    AttEditMode = False
                                    AttSearchMode = False
                                    AttOldMode = False
                                    TimerCheckAttTime.Start()
                                Catch ex As Exception
                                    MsgBox("Not Deleted!")
                                    Exit Sub
                                End Try
                            Else
                                MsgBox("Wrong Password")
                                Exit Sub
                            End If
                        End If
                    Else
                        System.Media.SystemSounds.Hand.Play()
                    End If
                Else
                    MessageBox.Show("Cannot edit/delete, month is closed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                System.Media.SystemSounds.Hand.Play()
            End If
        Catch ex As Exception
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Shows "Unpost" in white and any other status, closed ones included, in red.
    ''' </summary>
    Private Sub lblProcessStatus_TextChanged(sender As Object, e As EventArgs) Handles lblProcessStatus.TextChanged
        Try
            If lblProcessStatus.Text = "Unpost" Then
                lblProcessStatus.ForeColor = Color.White
            Else
                lblProcessStatus.ForeColor = Color.Red
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Places the list form under Home. If the list form is not yet visible, its own TimerLoadForm
    ''' loads it rather than it being shown directly here.
    ''' </summary>
    Private Sub LinkLabelAttendanceList_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelAttendanceList.LinkClicked
        AttendanceList.MdiParent = Home
        If AttendanceList.Visible = True Then
            AttendanceList.Focus()
        Else
            AttendanceList.TimerLoadForm.Start()
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer stops itself, then opens the record AttLiveIdNumber in month
    ''' AttLiveDateMonth. It selects the month, clicks Search (which clears txtIdCardNumber), only
    ''' then writes the ID, and sends Enter so txtIdCardNumber_KeyDown does the lookup. In edit mode
    ''' the user must first confirm cancelling; answering No keeps the edit.
    ''' </summary>
    Private Sub TimerAttListShow_Tick(sender As Object, e As EventArgs) Handles TimerAttListShow.Tick
        TimerAttListShow.Stop()
        Me.Focus()
        Dim Answer As DialogResult
        If AttEditMode = False Then

            ' Search mode is set before the click so btnSearch_Click takes its clear-inputs branch
            ' and the Enter handler accepts the key.
            AttSearchMode = True
            AttOldMode = True
            dtpMonthYear.Value = AttLiveDateMonth
            btnSearch.PerformClick()
            txtIdCardNumber.Focus()
            txtIdCardNumber.Text = AttLiveIdNumber
            Me.Focus()
            ' SendKeys goes to whichever control has focus, so the ID box is selected right before
            ' Enter is sent.
            txtIdCardNumber.Select()
            SendKeys.Send("{Enter}")
        Else
            Answer = Nothing
            Answer = MessageBox.Show(("Do you want to cancel ?"), "Cancelation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If Answer = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                dtpMonthYear.Value = AttLiveDateMonth
                AttEditMode = False
                AttSearchMode = True
                AttOldMode = True
                btnSearch.PerformClick()
                txtIdCardNumber.Focus()
                txtIdCardNumber.Text = AttLiveIdNumber
                Me.Focus()
                txtIdCardNumber.Select()
                SendKeys.Send("{Enter}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recounts working days each time a cell is entered while editing, so the totals follow the
    ''' grid edits.
    ''' </summary>
    Private Sub dgvAttendance_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvAttendance.CellEnter
        If AttEditMode = True Then
            CountWorkingDays()
        End If
    End Sub

    ''' <summary>
    ''' "Active" or empty text is shown black on white; any other status is shown white on red.
    ''' </summary>
    Private Sub lblStatusMore_TextChanged(sender As Object, e As EventArgs) Handles lblStatusMore.TextChanged
        If lblStatusMore.Text.Length > 0 Then
            If lblStatusMore.Text = "Active" Then
                lblStatusMore.ForeColor = Color.Black
                lblStatusMore.BackColor = Color.White
            Else
                lblStatusMore.ForeColor = Color.White
                lblStatusMore.BackColor = Color.Red
            End If
        Else
            lblStatusMore.ForeColor = Color.Black
            lblStatusMore.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The rate box stays read-only until it is double-clicked in edit mode; pressing Enter in it
    ''' locks it again.
    ''' </summary>
    Private Sub lblOverTimeRate_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblOverTimeRate.MouseDoubleClick
        If AttEditMode = True Then
            lblOverTimeRate.ReadOnly = False
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer stops itself, and an already visible form is only focused. Otherwise the
    ''' form is reset to viewing mode for today's month, its tables and grid are prepared, and it is
    ''' shown on the last record. TotalEmpRecordsQty is read only after CountAttRecords has run, and
    ''' ShowAttData runs after Show.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            AttEditMode = False
            AttSearchMode = False
            AttOldMode = True
            dtpMonthYear.Value = Today
            CountAllAtendanceTable()
            ShowIndexTable()
            CreateDesignAttendanceDgv()
            CountAttRecords()
            Me.Show()
            IndexAtt = TotalEmpRecordsQty - 1
            ShowAttData(IndexAtt)
            ApprovalStatusChecking()
        End If
    End Sub

    ''' <summary>
    ''' Enter normalises the rate to three decimals, so "2.5" becomes "2.500", and Val turns
    ''' non-numeric text into 0.000. A value outside My.Settings.OtMinValues to OtMaxValues is
    ''' replaced by the minimum; with limits 1 and 3, a typed 5 becomes 1.000. The box is locked
    ''' again whether or not the value changed.
    ''' </summary>
    Private Sub lblOverTimeRate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lblOverTimeRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            lblOverTimeRate.Text = Format(Val(lblOverTimeRate.Text), "0.000")
            Try
                Dim ConVertIntValues As Double
                ConVertIntValues = Convert.ToDouble(lblOverTimeRate.Text)
                If ConVertIntValues < My.Settings.OtMinValues Or ConVertIntValues > My.Settings.OtMaxValues Then
                    MsgBox("Over Time Work Amount Not < Max " & My.Settings.OtMaxValues & " and Not > min " & My.Settings.OtMinValues & "")
                    lblOverTimeRate.Text = My.Settings.OtMinValues
                    lblOverTimeRate.Text = Format(Val(lblOverTimeRate.Text), "0.000")
                End If
            Catch ex As Exception
            End Try
            lblOverTimeRate.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the record with the lowest IdCardNumber in the current table, but only when
    ''' lblCurrentAttendance shows more than 1. Non-numeric label text makes Convert.ToInt32 throw,
    ''' which just beeps. It reuses the search path: click Search, put the first ID in the box and
    ''' send Enter so txtIdCardNumber_KeyDown loads it.
    ''' </summary>
    Private Sub btnAFirst_Click(sender As Object, e As EventArgs) Handles btnAFirst.Click
        Try
            If Convert.ToInt32(lblCurrentAttendance.Text) > 1 Then
                Try
                    Dim dtAttLast As DataTable
                    Dim LastAttE As OleDbCommand
                    LastAttE = New OleDbCommand(("select IdCardNumber From " & CurrentAttTableName & " order by IdCardNumber ASC"), conDBM)
                    dtAttLast = New DataTable
                    dtAttLast.Clear()
                    ConnectOledb()
                    dtAttLast.Load(LastAttE.ExecuteReader())
                    DisConnectOledb()
                    If dtAttLast.Rows.Count > 0 Then
                        btnSearch.PerformClick()
                        txtIdCardNumber.Focus()
                        txtIdCardNumber.Select()
                        txtIdCardNumber.Text = dtAttLast.Rows(0).Item(0).ToString()
                        SendKeys.Send("{ENTER}")
                    Else
                        System.Media.SystemSounds.Hand.Play()
                        Exit Sub
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Catch ex As Exception
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End Try

    End Sub


End Class

' Keeps a salary increment register for one chosen month: it loads that month's increment rows
' into a table, lets the user browse them, and adds, edits or deletes one row at a time through
' four mode flags that gate every button and key. CountRecords refills IncrementSalaryTable, and
' ShowDataIncrementSalary shows the row at IndexIncrementSalary. ShowDataIncrementSalary also
' restarts TimerWait, which after a short pause starts two background workers that fetch the staff
' photo and the document scan. Saving checks for an increment in the same month and for a recent
' increment before writing. After every write the month is reloaded so the index, counts and
' labels match the database again.
Imports System.IO
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbParameter
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Media

Public Class SalaryIncrementForm
    ''' <summary>
    ''' The four flags below describe the form's mode: browse (Old), search, edit and new. Handlers
    ''' that change mode set all four together, and browse is the state that cancel, save and
    ''' display return to. Most handlers test the whole combination before acting, so a flag left
    ''' set on its own would block buttons.
    ''' </summary>
    Dim SearchModeIncrementSalary As Boolean
    Dim EditModeModeIncrementSalary As Boolean
    Dim OldModeModeIncrementSalary As Boolean
    Dim NewModeModeIncrementSalary As Boolean
    ''' <summary>
    ''' Zero-based position of the shown row in IncrementSalaryTable. lblSerialNo shows this value
    ''' plus one, not the database SerialNo.
    ''' </summary>
    Dim IndexIncrementSalary As Integer = 0
    ''' <summary>
    ''' Holds only the rows of the month picked in dtpMonthYear, ordered by SerialNo. It is cleared
    ''' and refilled by CountRecords before most navigation.
    ''' </summary>
    Dim IncrementSalaryTable As New DataTable

    ''' <summary>
    ''' Limits dtpIncrementDate to the month shown in dtpMonthYear and moves its value to today's
    ''' day number in that month. The day is clamped to the month's length.
    ''' </summary>
    Public Sub MaxMinDateSet()
        Dim maxDay As Integer, maxDayh As Integer
        Dim newDate As New Date
        Dim todayDay As Integer = Today.Day
        maxDay = LastDayOfMonth(dtpMonthYear.Value.Date).Day
        ' Clamp example: the picker is on April 2024 and today is the 31st, so maxDay is 30 and
        ' the day used is 30.
        If todayDay > maxDay Then
            maxDayh = maxDay
        Else
            maxDayh = todayDay
        End If
        ' The date is built up from the default Date, which is 1 Jan of year 1. For day 30 of
        ' April 2024 this gives 30 Jan 0001, then 30 Apr 0001 after AddMonths(3), then 30 Apr 2024
        ' after AddYears(2023).
        newDate = newDate.AddDays(maxDayh - 1)
        newDate = newDate.AddMonths(dtpMonthYear.Value.Month - 1)
        newDate = newDate.AddYears(dtpMonthYear.Value.Year - 1)
        ' DateTimePicker throws when MaxDate would fall below MinDate. Moving the range to a later
        ' month needs MinDate set first, and moving it to an earlier month needs MaxDate set
        ' first. The catch retries in the other order.
        Try
            dtpIncrementDate.MaxDate = LastDayOfMonth(newDate)
            dtpIncrementDate.MinDate = FirstDayOfMonth(newDate)
            dtpIncrementDate.Value = newDate
        Catch ex As Exception
            dtpIncrementDate.MinDate = FirstDayOfMonth(newDate)
            dtpIncrementDate.MaxDate = LastDayOfMonth(newDate)
            dtpIncrementDate.Value = newDate
        End Try
    End Sub

    ''' <summary>
    ''' One-shot start-up: the timer stops itself and the form begins in browse mode. The current
    ''' month is loaded and its last row is shown before the form is made visible.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        SearchModeIncrementSalary = False
        EditModeModeIncrementSalary = False
        OldModeModeIncrementSalary = True
        NewModeModeIncrementSalary = False
        CountRecords()
        If IncrementSalaryTable.Rows.Count() > 0 Then
            IndexIncrementSalary = IncrementSalaryTable.Rows.Count() - 1
            ShowDataIncrementSalary(IndexIncrementSalary)
        End If
        Me.Show()
    End Sub
    ''' <summary>
    ''' Empties every entry field and both pictures. It does not touch the mode flags, so callers
    ''' set those themselves.
    ''' </summary>
    Sub ClearForm()

        lblSerialNo.Text = Nothing
        txtName.Text = Nothing
        txtIdCardNumber.Text = Nothing
        ' The range is widened to a fixed span before Value is set, so today's date is always
        ' accepted whatever month range MaxMinDateSet left behind.
        dtpIncrementDate.MinDate = Convert.ToDateTime("01/01/2020")
        dtpIncrementDate.MaxDate = Convert.ToDateTime("01/01/2999")
        dtpIncrementDate.Value = Today.Date
        txtIncrementAmt.Text = Nothing
        txtRemark.Text = Nothing
        PictureBoxStaffImage.Image = Nothing
        PictureBoxDocument.Image = Nothing
        ' A blank form shows the logged-in admin as approver. For stored rows
        ' ShowDataIncrementSalary overwrites this with the saved value.
        lblApproved.Text = AdminLoginName
    End Sub
    ''' <summary>
    ''' Browse mode locks every editable field, including the ID box.
    ''' </summary>
    Sub ReadOnlyTrue()
        txtIdCardNumber.ReadOnly = True
        dtpIncrementDate.Enabled = False
        txtIncrementAmt.ReadOnly = True
        txtRemark.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Leaves txtIdCardNumber as it is. Edit mode therefore keeps the ID read-only, and the edit
    ''' branch of btnSave relies on that. New mode unlocks the ID separately in btnNew_Click.
    ''' </summary>
    Sub ReadOnlyfalse()
        dtpIncrementDate.Enabled = True
        txtIncrementAmt.ReadOnly = False
        txtRemark.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Reloads IncrementSalaryTable with every row whose IncrementDate lies between the first and
    ''' last day of the month in dtpMonthYear.
    ''' </summary>
    Sub CountRecords()
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim ConMonthFirstDate As Date = FirstDayOfMonth(dtpMonthYear.Value.Date)
            Dim ConMonthLastDate As Date = LastDayOfMonth(dtpMonthYear.Value.Date)
            IncrementSalaryTable.Clear()
            ' OleDb parameters are matched by position, not by name. The two values must be added
            ' in the order the placeholders appear, which is why the different letter case in the
            ' names does not matter.
            cmd = New OleDb.OleDbCommand("select * from " & DFIncrementSalaryTableName & " where IncrementDate between @Dt1 and @Dt2 order by SerialNo ASC", conDBM)
            cmd.Parameters.AddWithValue("@dt1", ConMonthFirstDate.Date)
            cmd.Parameters.AddWithValue("@dt2", ConMonthLastDate.Date)
            ConnectOledb()
            IncrementSalaryTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            ' lblAllSerial holds the row count as text. Navigation keys, btnNew and the month
            ' change read it back as the number of loaded rows.
            lblAllSerial.Text = IncrementSalaryTable.Rows.Count()
        Catch ex As Exception
            SystemSounds.Hand.Play()
            IncrementSalaryTable.Clear()
            lblAllSerial.Text = "0"
            If doesTableExist(DFIncrementSalaryTableName) = False Then
                CreateNewTableIncrementSalary()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Staff photo produced by the background worker and handed to the UI thread when the worker
    ''' completes.
    ''' </summary>
    Dim Rimage As Image = Nothing
    ''' <summary>
    ''' Always reads the row at IndexIncrementSalary, so callers set that field first. The method
    ''' puts the form back into browse mode and re-enables the month picker.
    ''' </summary>
    Sub ShowDataIncrementSalary(ByVal position As Integer)
        SearchModeIncrementSalary = False
        EditModeModeIncrementSalary = False
        OldModeModeIncrementSalary = True
        NewModeModeIncrementSalary = False
        dtpMonthYear.Enabled = True
        Try
            If IncrementSalaryTable.Rows.Count() > 0 Then
                ClearForm()
                ' Columns are read by position from a select *. Column 0 is the SerialNo kept in
                ' rrRecrordNo, then the ID card, date, amount, remark and approver follow in
                ' order.
                rrRecrordNo = IncrementSalaryTable.Rows(IndexIncrementSalary).Item(0).ToString
                DFIncrementSalaryLiveId = IncrementSalaryTable.Rows(IndexIncrementSalary).Item(1).ToString
                txtIdCardNumber.Text = DFIncrementSalaryLiveId
                ' The date range is widened before the stored date is assigned, because the range
                ' may still hold a single month from an earlier edit. A date outside 2020–2999
                ' throws and ends in the error box below.
                dtpIncrementDate.MinDate = Convert.ToDateTime("01/01/2020")
                dtpIncrementDate.MaxDate = Convert.ToDateTime("01/01/2999")
                dtpIncrementDate.Value = Convert.ToDateTime(IncrementSalaryTable.Rows(IndexIncrementSalary).Item(2))
                txtIncrementAmt.Text = IncrementSalaryTable.Rows(IndexIncrementSalary).Item(3).ToString
                ' Val reads the leading number and the format fixes three decimals. For example,
                ' "1500" is shown as "1500.000".
                txtIncrementAmt.Text = Format(Val(txtIncrementAmt.Text), "0.000")
                txtRemark.Text = IncrementSalaryTable.Rows(IndexIncrementSalary).Item(4).ToString
                lblApproved.Text = IncrementSalaryTable.Rows(IndexIncrementSalary).Item(5).ToString
                ' Shows a one-based position, for example 3 for the third row of the month.
                ' btnEdit and btnDelete treat a value of 0 or an empty label as "no record".
                lblSerialNo.Text = IndexIncrementSalary + 1
                Try
                    ' Looks up the staff name for the ID in the staff records table. When there is
                    ' no match the name stays empty and the form beeps. Errors from this lookup
                    ' are ignored so the increment row is still shown.
                    Dim cmd As New OleDb.OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE (IdCardNumber=@IdCard)", conDBM)
                    cmd.Parameters.AddWithValue("@IdCard", DFIncrementSalaryLiveId)
                    Dim dta As New DataTable
                    ConnectOledb()
                    dta.Clear()
                    dta.Load(cmd.ExecuteReader())
                    DisConnectOledb()
                    If dta.Rows.Count > 0 Then
                        txtIdCardNumber.Text = dta.Rows(0).Item(0).ToString
                        txtName.Text = dta.Rows(0).Item(1).ToString
                    Else
                        txtName.Focus()
                        SystemSounds.Beep.Play()
                    End If
                Catch ex As Exception
                End Try
                ' Starts the picture-loading countdown. Each new display resets the count to 10,
                ' so paging quickly through rows starts the loaders only once the user stops.
                ImgTime = 10
                TimerWait.Start()
            Else
                ' With no rows in the month the form is blank and the serial is 0, which blocks
                ' edit and delete.
                ClearForm()
                lblSerialNo.Text = 0
            End If
            ReadOnlyTrue()
            txtIncrementAmt.Focus()
        Catch ex As Exception
            MsgBox("ShowData Error Found ! " & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs off the UI thread, so it changes the picture box only through Invoke. The finished
    ''' photo is left in Rimage for RunWorkerCompleted to show.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Try
            Rimage = Nothing
            PictureBoxStaffImage.Invoke(New MethodInvoker(Sub() PictureBoxStaffImage.Image = Nothing))
            Dim cmd As OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Dim cnm As OleDb.OleDbConnection
            Dim bytes As Byte()
            Dim ms As MemoryStream
            Dim im As Image
            Dim bm As Bitmap
            ' Opens a separate connection built from the settings rather than the shared conDBM,
            ' so this thread does not use the connection the UI thread opens and closes.
            cnm = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            Using cnm
                cnm.Open()
                cmd = New OleDb.OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=@IdCard", cnm)
                cmd.Parameters.AddWithValue("@IdCard", e.Argument)
                dr = cmd.ExecuteReader()
                ' When no photo row exists, Read returns False and reading StaffImg throws. The
                ' catch then leaves the picture empty.
                dr.Read()
                bytes = DirectCast(dr("StaffImg"), Byte())
                ms = New MemoryStream(bytes)
                im = Image.FromStream(ms, True)
                ' The photo is redrawn into a bitmap of the same size through an elliptical clip.
                ' For a 200×300 photo only the ellipse inscribed in that rectangle is drawn, and
                ' the pixels outside it stay transparent.
                bm = New Bitmap(im.Width, im.Height)
                Using g = Graphics.FromImage(bm)
                    Dim border As New GraphicsPath
                    border.AddEllipse(0, 0, im.Width, im.Height)
                    Dim rgnBorder As New Region(border)
                    g.Clip = rgnBorder
                    g.DrawImage(im, Point.Empty)
                End Using
                Rimage = bm
                cnm.Close()
            End Using
        Catch ex As Exception
            ' Any failure, such as a missing row, a null field or unreadable bytes, shows no
            ' photo.
            PictureBoxStaffImage.Invoke(New MethodInvoker(Sub() PictureBoxStaffImage.Image = Nothing))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork ends, so the picture box can be set directly here.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            ' Workaround cross thread operation
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Outside new mode, Enter looks up the typed ID in the loaded month. Inside new mode, Enter
    ''' only moves the focus on.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If NewModeModeIncrementSalary = False Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Exit Sub
                End If
                ' Green is set by txtIdCardNumber_TextChanged only when the ID exists in the staff
                ' records table. Any other colour just beeps.
                If txtIdCardNumber.ForeColor = Color.Green Then
                    DFIncrementSalaryLiveId = txtIdCardNumber.Text
                    CountRecords()
                    If IncrementSalaryTable.Rows.Count > 0 Then
                        ' The month is reloaded and the first row with this ID is shown. A staff
                        ' member with no increment this month gets "Not Found!".
                        For x As Integer = 0 To IncrementSalaryTable.Rows.Count() - 1 Step 1
                            If DFIncrementSalaryLiveId = IncrementSalaryTable.Rows(x).Item(1).ToString Then
                                SearchModeIncrementSalary = False
                                OldModeModeIncrementSalary = True
                                IndexIncrementSalary = x
                                ShowDataIncrementSalary(IndexIncrementSalary)
                                Exit Sub
                            End If
                        Next
                        MsgBox("Not Found!")
                    Else
                        If NewModeModeIncrementSalary = False Then
                            MessageBox.Show("Please Add First Increment Salary Amount !", "Increment Salary DB Empty Found !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If
                Else
                    SystemSounds.Beep.Play()
                End If
            End If
        ElseIf EditModeModeIncrementSalary = False Or OldModeModeIncrementSalary = False And SearchModeIncrementSalary = False And NewModeModeIncrementSalary = True Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colours the ID while typing in search or new mode. It is green when the ID is in the staff
    ''' records table, red when it is not or the table is empty, and black when the box is empty.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        Try
            ' And binds tighter than Or, so this reads as (browse off and search on) or new on.
            If EditModeModeIncrementSalary = False And OldModeModeIncrementSalary = False And SearchModeIncrementSalary = True Or NewModeModeIncrementSalary = True Then
                If txtIdCardNumber.Text.Length > 0 Then
                    Dim SearchIdCardNo As String = txtIdCardNumber.Text.ToString
                    ' All staff IDs are fetched on every keystroke and compared one by one with
                    ' the typed text.
                    Dim cmd As New OleDb.OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " ", conDBM)
                    Dim tbl As New DataTable
                    tbl.Clear()
                    ConnectOledb()
                    tbl.Load(cmd.ExecuteReader())
                    DisConnectOledb()
                    Dim isFound As Boolean = False
                    Dim rowLoad As String
                    If tbl.Rows.Count > 0 Then
                        For x As Integer = 0 To tbl.Rows.Count - 1 Step 1
                            rowLoad = Nothing
                            rowLoad = tbl.Rows(x).Item(0).ToString
                            If rowLoad = SearchIdCardNo Then
                                isFound = True
                                Exit For
                            Else
                                isFound = False
                            End If
                        Next
                        If isFound = True Then
                            txtIdCardNumber.ForeColor = Color.Green
                        Else
                            txtIdCardNumber.ForeColor = Color.Red
                        End If
                    Else
                        txtIdCardNumber.ForeColor = Color.Red
                    End If
                Else
                    txtIdCardNumber.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            MsgBox("Match Id Color Error Found ! " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Escape leaves the current mode step by step. In browse mode it closes the form, in search
    ''' mode it returns to the current row, and in edit or new mode it goes through btnCancel's
    ''' confirmation.
    ''' </summary>
    Private Sub SalaryIncrementForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = False And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = True Then
                Me.Close()
            ElseIf EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = False And SearchModeIncrementSalary = True And OldModeModeIncrementSalary = False Then
                ShowDataIncrementSalary(IndexIncrementSalary)
            ElseIf SearchModeIncrementSalary = False And OldModeModeIncrementSalary = False And EditModeModeIncrementSalary = True Or NewModeModeIncrementSalary = True Then
                btnCancel.PerformClick()
            End If
        End If
        'Key View
        If e.KeyCode = Keys.F6 Then
            ' F6, F8, F9 and F10 press Search, Edit, New and Save. Each button checks the mode
            ' itself, so a key pressed in the wrong mode only beeps or is ignored.
            e.SuppressKeyPress = True
            btnSearch.PerformClick()
        End If
        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            btnNew.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        ' Shift+F, L, B and N go to the first, last, previous and next row. They work only in
        ' browse mode, reload the month first, and beep at either end or when the month is empty.
        If e.KeyCode = Keys.F AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeModeIncrementSalary Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexIncrementSalary > 0 Then
                        IndexIncrementSalary = 0
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    Else
                        SystemSounds.Beep.Play()
                    End If
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        End If
        If e.KeyCode = Keys.L AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeModeIncrementSalary Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' With 5 rows the last index is 4. From index 4 this test fails and the form
                    ' beeps; from index 2 it jumps to 4.
                    If IndexIncrementSalary < Val(lblAllSerial.Text) - 1 Then
                        IndexIncrementSalary = Val(lblAllSerial.Text) - 1
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    Else
                        SystemSounds.Beep.Play()
                    End If
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        End If
        If e.KeyCode = Keys.B AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeModeIncrementSalary Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexIncrementSalary > 0 Then
                        IndexIncrementSalary = IndexIncrementSalary - 1
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    Else
                        SystemSounds.Beep.Play()
                    End If
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If

        End If
        If e.KeyCode = Keys.N AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeModeIncrementSalary Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexIncrementSalary < Val(lblAllSerial.Text) - 1 Then
                        IndexIncrementSalary = IndexIncrementSalary + 1
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    Else
                        SystemSounds.Beep.Play()
                    End If
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Search is only entered from browse mode. The ID box is cleared and unlocked, and the serial
    ''' shows "?" until a match is displayed.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = False And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = True Then
            OldModeModeIncrementSalary = False
            EditModeModeIncrementSalary = False
            SearchModeIncrementSalary = True
            NewModeModeIncrementSalary = False
            ClearForm()
            txtIdCardNumber.Enabled = True
            txtIdCardNumber.ReadOnly = False
            lblSerialNo.Text = "?"
            txtIdCardNumber.Focus()
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Editing needs browse mode and a shown row (serial above 0). The ID stays locked, and the
    ''' month picker is disabled so the increment date cannot leave the loaded month.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If EditModeModeIncrementSalary = False And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = True And NewModeModeIncrementSalary = False Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    OldModeModeIncrementSalary = False
                    EditModeModeIncrementSalary = True
                    SearchModeIncrementSalary = False
                    NewModeModeIncrementSalary = False
                    ReadOnlyfalse()
                    lblApproved.Text = AdminLoginName
                    ' MaxMinDateSet also replaces the loaded date with today's day in the selected
                    ' month. The stored date is only kept if the user sets it back before saving.
                    MaxMinDateSet()
                    dtpMonthYear.Enabled = False
                    txtIncrementAmt.Focus()
                Else
                    MessageBox.Show("Please add the first record!", " Increment salary records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new row starts from a blank form with the ID unlocked. Its date is limited to the selected
    ''' month, so after saving it belongs to the month that is then reloaded.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = False And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = True Then
            EditModeModeIncrementSalary = False
            NewModeModeIncrementSalary = True
            OldModeModeIncrementSalary = False
            SearchModeIncrementSalary = False
            ClearForm()
            ReadOnlyfalse()
            txtIdCardNumber.Focus()
            lblApproved.Text = AdminLoginName
            txtIdCardNumber.ReadOnly = False
            MaxMinDateSet()
            dtpMonthYear.Enabled = False
            ' Shows where the row is expected to appear. For example, with 4 rows loaded it shows
            ' 5.
            lblSerialNo.Text = Val(lblAllSerial.Text) + 1
        ElseIf EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = True And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = False Then
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Edit and new mode ask for confirmation before dropping the changes. Search mode returns
    ''' without asking. In every case the row at the current index is shown again in browse mode.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        If EditModeModeIncrementSalary = True Or NewModeModeIncrementSalary = True Then
            Dim dr As DialogResult
            dr = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.No Then
                Exit Sub
            Else
                EditModeModeIncrementSalary = False
                NewModeModeIncrementSalary = False
                OldModeModeIncrementSalary = True
                SearchModeIncrementSalary = False
                ClearForm()
                ShowDataIncrementSalary(IndexIncrementSalary)
            End If
        ElseIf SearchModeIncrementSalary = True Then
            EditModeModeIncrementSalary = False
            NewModeModeIncrementSalary = False
            OldModeModeIncrementSalary = True
            SearchModeIncrementSalary = False
            ShowDataIncrementSalary(IndexIncrementSalary)
        Else
            SystemSounds.Beep.Play()
        End If


    End Sub
    ''' <summary>
    ''' SerialNo of the shown row, set by ShowDataIncrementSalary. The edit save and the document
    ''' loader use it as the key of the row.
    ''' </summary>
    Private rrRecrordNo As Integer = 0
    ''' <summary>
    ''' The new branch inserts a row and the edit branch updates the row in rrRecrordNo. Both first
    ''' validate the fields, then check for an increment inside the warning window. Any other mode
    ''' only plays a sound.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If EditModeModeIncrementSalary = False And NewModeModeIncrementSalary = True And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = False Then
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus()
                Exit Sub
            End If
            If txtIncrementAmt.Text.Length < 1 Then
                MessageBox.Show("Please Enter Increment Amount!")
                txtIncrementAmt.Focus()
                Exit Sub
            End If
            ' Val turns empty or non-numeric text into 0. Amounts below 1, such as 0.5, are
            ' therefore refused as well.
            If Val(txtIncrementAmt.Text) < 1 Then
                MessageBox.Show("Please Enter Increment Amount!")
                txtIncrementAmt.Focus()
                Exit Sub
            End If
            '--------------- Increment Date Check Start Here ---------------
            Dim StaffLastIncrementChecked As Boolean = True
            Dim StaffLastIncrementTable As New DataTable
            Try
                Dim ConDayLeftToday As Date
                ' The look-back window starts on the first day of the month that is
                ' ReIncrementWarningLeftDays before the new date. For 10 Mar 2024 and 30 days it
                ' runs from 1 Feb to 31 Mar 2024.
                ConDayLeftToday = dtpIncrementDate.Value.Date
                ConDayLeftToday = ConDayLeftToday.AddDays(-My.Settings.ReIncrementWarningLeftDays)
                ' Sorting by IncrementDate makes the last row of the result the latest increment
                ' in the window.
                Dim cmdLI As New OleDb.OleDbCommand("select * from " & DFIncrementSalaryTableName & " where IdCardNumber=@IdCard and IncrementDate between @dt1 and @dt2 order by IncrementDate ASC ", conDBM)
                cmdLI.Parameters.AddWithValue("@IdCard", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
                cmdLI.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(ConDayLeftToday)
                cmdLI.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpIncrementDate.Value.Date)
                StaffLastIncrementTable.Clear()
                ConnectOledb()
                StaffLastIncrementTable.Load(cmdLI.ExecuteReader())
                DisConnectOledb()
                If StaffLastIncrementTable.Rows.Count > 0 Then
                    StaffLastIncrementChecked = True
                Else
                    StaffLastIncrementChecked = False
                End If
            Catch ex As Exception
                StaffLastIncrementChecked = True
                MsgBox("Error found loading last increment date!")
            End Try
            '-------------- Check Increment Date End Here -----------------
            Dim tbl As New DataTable
            Try
                ' Any row for the same ID in the increment's own month stops the save. A staff
                ' member can receive only one increment per calendar month through this path.
                Dim cmdD As New OleDb.OleDbCommand("select * from " & DFIncrementSalaryTableName & " where IdCardNumber=@IdCard and IncrementDate between @dt1 and @dt2 ", conDBM)
                cmdD.Parameters.AddWithValue("@IdCard", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
                cmdD.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(dtpIncrementDate.Value.Date)
                cmdD.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpIncrementDate.Value.Date)
                tbl.Clear()
                ConnectOledb()
                tbl.Load(cmdD.ExecuteReader())
                DisConnectOledb()
            Catch ex As Exception
                MsgBox("Duplicate Entry Testing Error Found !")
                Exit Sub
            End Try
            If tbl.Rows.Count > 0 Then
                MessageBox.Show("This Staff salary has already been Increased this Month", "Duplicate entry found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Try
                    If StaffLastIncrementChecked = True Then
                        ' The row compared is the last one after sorting by IncrementDate, so it
                        ' is the latest increment in the window.
                        ' DateDiff counts whole days from that row's date to the new date. For 15
                        ' Feb 2024 to 10 Mar 2024 it gives 24, which with a 30-day setting asks
                        ' for confirmation. If the lookup above failed, the flag is True over an
                        ' empty table, Rows(-1) throws, and the save stops here.
                        Dim ReIncrementDay As Integer = DateDiff("d", Convert.ToDateTime(StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(2)), dtpIncrementDate.Value.Date)
                        If ReIncrementDay <= My.Settings.ReIncrementWarningLeftDays Then
                            Dim result As DialogResult
                            result = MessageBox.Show(ReIncrementDay & " Days Ago" & vbNewLine & "This Staff Last Increment Date : " & Format(StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(2), "dd/MM/yyyy") & vbNewLine & "Increment Amounts : " & StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(3) & vbNewLine & "Do you want to accept the Re Increment?", "Near Increment Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                            If result = DialogResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If
                Catch ex As Exception
                    MessageBox.Show("An error occurred while finding the last increment!", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

                ' A document scan is required before inserting.
                If Not PictureBoxDocument.Image Is Nothing Then
                    Dim ID As String = txtIdCardNumber.Text.ToString
                    Dim chkId = New OleDb.OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=@IdCard ", conDBM)
                    chkId.Parameters.AddWithValue("@IdCard", ID)
                    Dim ch As New DataTable
                    ConnectOledb()
                    ch.Clear()
                    ch.Load(chkId.ExecuteReader())
                    DisConnectOledb()
                    ' The ID must match exactly one staff record. Both a missing ID and a repeated
                    ' ID are refused.
                    If ch.Rows.Count() <> 1 Then
                        MessageBox.Show("This ID number is invalid!" & vbNewLine & "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    Try
                        ' SerialNo is not supplied. The database gives the new row its value.
                        Dim cmdS As New OleDb.OleDbCommand("insert into " & DFIncrementSalaryTableName & " (IdCardNumber, IncrementDate, IncrementAmount, Remark, ApprovedBy, DocumentImg) values (@va1, @va2, @va3, @va4, @va5, @va6) ", conDBM)
                        cmdS.Parameters.AddWithValue("@va1", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
                        cmdS.Parameters.AddWithValue("@va2", OleDb.OleDbType.DBDate).Value = dtpIncrementDate.Value.Date
                        cmdS.Parameters.AddWithValue("@va3", OleDb.OleDbType.Double).Value = Convert.ToDouble(txtIncrementAmt.Text)
                        cmdS.Parameters.AddWithValue("@va4", OleDb.OleDbType.VarChar).Value = txtRemark.Text
                        ' ApprovedBy stores the login name followed by the current date and time,
                        ' not just the name.
                        cmdS.Parameters.AddWithValue("@va5", OleDb.OleDbType.VarChar).Value = AdminLoginName & " " & Now
                        Dim ms As New MemoryStream
                        Dim bm As New Bitmap(PictureBoxDocument.Image)
                        ' The document is re-encoded as JPEG whatever format it was loaded from.
                        bm.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Dim bytes As Byte() = ms.ToArray()
                        cmdS.Parameters.Add("@va6", OleDb.OleDbType.VarBinary).Value = bytes
                        ConnectOledb()
                        cmdS.ExecuteNonQuery()
                        DisConnectOledb()
                        MsgBox("Saved Successfully")
                        ' The month is reloaded and the last row by SerialNo is shown. The new
                        ' row's date lies inside the loaded month because the date picker was
                        ' limited to it.
                        CountRecords()
                        IndexIncrementSalary = Val(lblAllSerial.Text) - 1
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    Catch ex As Exception
                        ' Any insert failure lands here, and the message always describes it as a
                        ' same-date increase.
                        MessageBox.Show("Salary has already been increased on this date" & vbNewLine & ex.Message, "This staff is being expanded again", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    MessageBox.Show("The increase document was not uploaded " & vbNewLine & " please upload the increase document")
                End If
            End If
        ElseIf EditModeModeIncrementSalary = True And NewModeModeIncrementSalary = False And SearchModeIncrementSalary = False And OldModeModeIncrementSalary = False Then
            ' After btnEdit the ID is always read-only. An editable ID means the form did not
            ' reach edit mode through btnEdit, so the update is refused.
            If txtIdCardNumber.ReadOnly = False Then
                MessageBox.Show("The update command is invalid!")
                txtIdCardNumber.Focus()
                Exit Sub
            End If
            If txtIncrementAmt.Text.Length < 1 Then
                MessageBox.Show("Please Enter Increment Amount!")
                txtIncrementAmt.Focus()
                Exit Sub
            End If
            If Val(txtIncrementAmt.Text) < 1 Then
                MessageBox.Show("Please Enter Increment Amount!")
                txtIncrementAmt.Focus()
                Exit Sub
            End If
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("invalid Id Card Number!")
                Exit Sub
            End If
            '--------------- Increment Date Check Start Here ---------------
            Dim StaffLastIncrementChecked As Boolean = True
            Dim StaffLastIncrementTable As New DataTable
            Try
                Dim ConDayLeftToday As Date
                ConDayLeftToday = dtpIncrementDate.Value.Date
                ConDayLeftToday = ConDayLeftToday.AddDays(-My.Settings.ReIncrementWarningLeftDays)
                ' Excluding the row's own SerialNo stops the row being edited from counting as its
                ' own recent increment. Unlike the new branch, no same-month duplicate check
                ' follows.
                Dim cmdLI As New OleDb.OleDbCommand("select * from " & DFIncrementSalaryTableName & " where SerialNo<>@Va0 and IdCardNumber=@IdCard and IncrementDate between @dt1 and @dt2 order by IncrementDate ASC ", conDBM)
                cmdLI.Parameters.AddWithValue("@Va0", OleDb.OleDbType.Integer).Value = rrRecrordNo 'Serial No
                cmdLI.Parameters.AddWithValue("@IdCard", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
                cmdLI.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(ConDayLeftToday)
                cmdLI.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpIncrementDate.Value.Date)
                StaffLastIncrementTable.Clear()
                ConnectOledb()
                StaffLastIncrementTable.Load(cmdLI.ExecuteReader())
                DisConnectOledb()
                If StaffLastIncrementTable.Rows.Count > 0 Then
                    StaffLastIncrementChecked = True
                Else
                    StaffLastIncrementChecked = False
                End If
            Catch ex As Exception
                ' A failed look-back leaves the flag True over an empty table. The check below
                ' then throws and the save stops with a message.
                StaffLastIncrementChecked = True
            End Try
            Try
                If StaffLastIncrementChecked = True Then
                    Dim ReIncrementDay As Integer = DateDiff("d", Convert.ToDateTime(StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(2)), dtpIncrementDate.Value.Date)
                    If ReIncrementDay <= My.Settings.ReIncrementWarningLeftDays Then
                        Dim result As DialogResult
                        result = MessageBox.Show(ReIncrementDay & " Days Ago" & vbNewLine & "This Staff Last Increment Date : " & Format(StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(2), "dd/MM/yyyy") & vbNewLine & "Increment Amounts : " & StaffLastIncrementTable.Rows(StaffLastIncrementTable.Rows.Count - 1).Item(3) & vbNewLine & "Do you want to accept the Re Increment?", "Near Increment Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If result = DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("An error occurred while finding the last increment!", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try


            '-------------- Check Increment Date End Here -----------------

            DFbasicSalaryLiveId = txtIdCardNumber.Text
            If Not PictureBoxDocument.Image Is Nothing Then
                Try
                    ' The row is chosen by rrRecrordNo, joined into the SQL as a number. The other
                    ' values go in as positional parameters, in the same order as their
                    ' placeholders.
                    Dim cmdU As New OleDb.OleDbCommand("update " & DFIncrementSalaryTableName & " set IncrementDate=@IncretDate, IncrementAmount=@IncreSalary, Remark=@Remark, ApprovedBy=@ApprovedBy where SerialNo=" & rrRecrordNo & " ", conDBM)
                    cmdU.Parameters.AddWithValue("@IncretDate", OleDb.OleDbType.DBDate).Value = dtpIncrementDate.Value.Date
                    cmdU.Parameters.AddWithValue("@IncreSalary", OleDb.OleDbType.Double).Value = Convert.ToDouble(txtIncrementAmt.Text)
                    cmdU.Parameters.AddWithValue("@Remark", OleDb.OleDbType.VarChar).Value = txtRemark.Text
                    cmdU.Parameters.AddWithValue("@ApprovedBy", OleDb.OleDbType.VarChar).Value = AdminLoginName & " " & Now
                    cmdU.Parameters.AddWithValue("@DocImg", OleDb.OleDbType.VarBinary).Value = DBNull.Value
                    ConnectOledb()
                    cmdU.ExecuteNonQuery()
                    DisConnectOledb()
                    '--------------- doc img update here -----
                    Try
                        Dim cmdDoc As OleDb.OleDbCommand
                        ' The document is written in a second update. The date and amount are
                        ' already stored at this point, so a failure here leaves them changed
                        ' while the form stays in edit mode.
                        cmdDoc = New OleDb.OleDbCommand("update " & DFIncrementSalaryTableName & " set DocumentImg=@Image where SerialNo=" & rrRecrordNo & " ", conDBM)
                        Dim msimg As New MemoryStream
                        Dim bm As New Bitmap(PictureBoxDocument.Image)
                        bm.Save(msimg, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Dim bytes_img As Byte() = msimg.ToArray()
                        cmdDoc.Parameters.AddWithValue("@Image", OleDb.OleDbType.VarBinary).Value = bytes_img
                        ConnectOledb()
                        cmdDoc.ExecuteNonQuery()
                        DisConnectOledb()
                    Catch ex As Exception
                        MessageBox.Show("Failed to upload Document Image" & vbNewLine & ex.Message)
                        Exit Sub
                    End Try
                    '--------------- doc img Update Here -----
                    MsgBox("Update Successfully")
                    ' SerialNo ordering does not change on update. Reloading and showing the same
                    ' index therefore shows the edited row again.
                    CountRecords()
                    ShowDataIncrementSalary(IndexIncrementSalary)
                Catch ex As Exception
                    MessageBox.Show("Udating Error Found ! " & vbNewLine & ex.Message)
                End Try
            Else
                MessageBox.Show("The increase document was not uploaded " & vbNewLine & " please upload the increase document")
            End If
        Else
            ' Save outside new and edit mode only plays the error sound.
            SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Opens the increment list as a child of the main MDI window. If it is already visible it is
    ''' only brought forward; otherwise its load timer is started.
    ''' </summary>
    Private Sub btnListShow_Click(sender As Object, e As EventArgs) Handles btnListShow.Click
        SalaryIncrementList.MdiParent = Home
        If SalaryIncrementList.Visible = True Then
            SalaryIncrementList.Focus()
        Else
            SalaryIncrementList.TimerLoadForm.Start()
        End If
    End Sub

    ''' <summary>
    ''' A document can be chosen only in edit or new mode. The dialog suggests the current staff
    ''' name as the file name.
    ''' </summary>
    Private Sub PictureBoxDocument_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxDocument.MouseDoubleClick
        If EditModeModeIncrementSalary = True Or NewModeModeIncrementSalary = True Then
            Dim dlgOpen As New OpenFileDialog()
            dlgOpen.Title = "Browse Picture"
            dlgOpen.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
            dlgOpen.FileName = LiveStaffName
            If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Try
                ' A Bitmap built from a file path keeps that file locked until the bitmap is
                ' disposed.
                Dim PictureBoxStaffImage As Bitmap = New Bitmap(dlgOpen.FileName)
                If IsNothing(PictureBoxDocument.Image) = False Then
                    ' The previous image is disposed before it is replaced, which frees its memory
                    ' and any file it held.
                    PictureBoxDocument.Image.Dispose()
                End If
                PictureBoxDocument.Image = PictureBoxStaffImage
            Catch
                MsgBox("Not a valid image file.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter and Tab both reformat the amount and then move the focus on.
    ''' </summary>
    Private Sub txtIncrementAmt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIncrementAmt.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtIncrementAmt.Text.Length > 0 Then
                ' An entry such as 1234.5 becomes 1234.500. Assigning Text is not limited by MaxLength.
                txtIncrementAmt.Text = AmountText(txtIncrementAmt.Text)
            End If
            SendKeys.Send("{tab}")

        End If
        If e.KeyCode = Keys.Tab Then
            e.SuppressKeyPress = True
            If txtIncrementAmt.Text.Length > 0 Then
                txtIncrementAmt.Text = AmountText(txtIncrementAmt.Text)
            End If
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the date picker to the next control.
    ''' </summary>
    Private Sub dtpIncrementDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpIncrementDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the remark box to the next control.
    ''' </summary>
    Private Sub txtRemark_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRemark.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Changing the month reloads its rows and shows the last one. An empty month leaves the form
    ''' blank with an empty serial label, which blocks edit and delete.
    ''' </summary>
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        CountRecords()
        ClearForm()
        ' lblAllSerial.Text is text, so VB converts it to a number for this comparison and for the
        ' subtraction below.
        If lblAllSerial.Text > 0 Then
            IndexIncrementSalary = lblAllSerial.Text - 1
            ShowDataIncrementSalary(IndexIncrementSalary)
        End If
    End Sub
    ''' <summary>
    ''' Reloads the month and shows its last row. Any error is ignored, and an empty month leaves
    ''' the form as it is.
    ''' </summary>
    Sub ShowLastRecord()
        Try
            CountRecords()
            If lblAllSerial.Text.Length > 0 Then
                If Val(lblAllSerial.Text) > 0 Then
                    IndexIncrementSalary = lblAllSerial.Text - 1
                    ShowDataIncrementSalary(IndexIncrementSalary)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the document scan for the row in rrRecrordNo on a worker thread. The image is left in
    ''' RDocImg for RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerDoc.DoWork
        Try
            RDocImg = Nothing
            PictureBoxDocument.Image = Nothing
            Dim cmd As OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Dim cnm As OleDb.OleDbConnection
            Dim bytes As Byte()
            Dim ms As MemoryStream
            Dim im As Image
            cnm = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            Using cnm
                cnm.Open()
                ' rrRecrordNo is read when the worker runs, not when it is started. If the user
                ' moves to another row before then, that row's document is loaded.
                cmd = New OleDb.OleDbCommand("select [SerialNo],[DocumentImg] from " & DFIncrementSalaryTableName & " where SerialNo=" & rrRecrordNo & "", cnm)
                dr = cmd.ExecuteReader()
                dr.Read()
                ' No row, or a null DocumentImg, throws here and ends in the catch, so no document
                ' is shown.
                bytes = DirectCast(dr("DocumentImg"), Byte())
                ms = New MemoryStream(bytes)
                ' The MemoryStream is not closed, because an Image made from a stream needs that
                ' stream for as long as the image is used.
                im = Image.FromStream(ms, True)
                RDocImg = im
                cnm.Close()
            End Using
        Catch ex As Exception
            PictureBoxDocument.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread when the document worker ends and shows whatever it produced.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerDoc.RunWorkerCompleted
        Try
            ' Workaround cross thread operation
            PictureBoxDocument.Image = RDocImg
        Catch ex As Exception
            RDocImg = Nothing
            PictureBoxDocument.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Countdown in timer ticks before the picture workers start. ShowDataIncrementSalary sets it
    ''' back to 10 on each display.
    ''' </summary>
    Private ImgTime As Integer = 10
    Private RDocImg As Image
    ''' <summary>
    ''' Counts down and then starts both picture loaders once. A worker that is still busy is not
    ''' restarted at that moment.
    ''' </summary>
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        ' Starting from 10, ten ticks bring the count to 0. The eleventh tick stops the timer,
        ' resets the count and starts the loaders.
        If ImgTime > 0 Then
            ImgTime -= 1
        Else
            TimerWait.Stop()
            ImgTime = 10
            ' RunWorkerAsync throws while a worker is busy, so a busy worker is not restarted; its
            ' picture is cleared and the wait starts again so the load is tried once more.
            If BackgroundWorkerStaffImage.IsBusy Then
                BackgroundWorkerStaffImage.Dispose()
                Rimage = Nothing
                PictureBoxStaffImage.Image = Nothing
                TimerWait.Start()
            Else
                ' The ID in the text box at this moment is passed as the worker argument, and
                ' DoWork uses it as the photo key.
                BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)
            End If
            If BackgroundWorkerDoc.IsBusy Then
                BackgroundWorkerDoc.Dispose()
                RDocImg = Nothing
                PictureBoxDocument.Image = Nothing
                TimerWait.Start()
            Else
                BackgroundWorkerDoc.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters typing in the amount box. It allows digits, Backspace and a single decimal separator
    ''' from the current culture.
    ''' </summary>
    Private Sub txtIncrementAmt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIncrementAmt.KeyPress
        Dim strDecSep As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' With "." as the separator, "12.5" is accepted as typed, and a second "." is then
        ' rejected because the text already holds one.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = strDecSep And sender.Text.IndexOf(strDecSep) = -1))
    End Sub

    ''' <summary>
    ''' Works on the rows already loaded, while the other navigation buttons reload first. It beeps
    ''' when already on the first row, on an empty month, or outside browse mode.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If OldModeModeIncrementSalary Then
            If IncrementSalaryTable.Rows.Count > 0 Then
                If IndexIncrementSalary > 0 Then
                    IndexIncrementSalary = 0
                    ShowDataIncrementSalary(IndexIncrementSalary)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the month, then steps back one row. It beeps at the first row.
    ''' </summary>
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        If OldModeModeIncrementSalary Then
            CountRecords()
            If IncrementSalaryTable.Rows.Count > 0 Then
                If IndexIncrementSalary > 0 Then
                    IndexIncrementSalary = IndexIncrementSalary - 1
                    ShowDataIncrementSalary(IndexIncrementSalary)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the month, then steps forward one row. It beeps at the last row. For example, with 3
    ''' rows the form beeps at index 2.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If OldModeModeIncrementSalary Then
            CountRecords()
            If IncrementSalaryTable.Rows.Count > 0 Then
                If IndexIncrementSalary < IncrementSalaryTable.Rows.Count() - 1 Then
                    IndexIncrementSalary = IndexIncrementSalary + 1
                    ShowDataIncrementSalary(IndexIncrementSalary)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the month and jumps to the last row. It beeps if that row is already shown.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If OldModeModeIncrementSalary Then
            CountRecords()
            If IncrementSalaryTable.Rows.Count > 0 Then
                If IndexIncrementSalary < IncrementSalaryTable.Rows.Count() - 1 Then
                    IndexIncrementSalary = IncrementSalaryTable.Rows.Count() - 1
                    ShowDataIncrementSalary(IndexIncrementSalary)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Delete needs browse mode and a shown row (serial above 0).
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If OldModeModeIncrementSalary Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    DeleteRecord()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deleting needs the user's confirmation, the DeleteRecords setting turned on, and the admin
    ''' password entered again.
    ''' </summary>
    Sub DeleteRecord()
        Dim dr As DialogResult
        dr = MessageBox.Show("Do you want to Delete this Record? " & vbNewLine & "Name : " & txtName.Text & vbNewLine & "Amounts : " & txtIncrementAmt.Text, "Confirmation of deletion?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If dr = DialogResult.No Then
            Exit Sub
        End If
        If My.Settings.DeleteRecords = False Then
            MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Pass As String
            ' Cancel returns an empty string, which beeps and exits. The prompt's default text is
            ' compared like any other entry.
            Pass = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
            If Pass.Length <= 0 Then
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            If Pass = AdminLoginPass Then
                Try
                    ' The delete matches the ID and the increment date, not SerialNo. Every row
                    ' with that pair is removed, not only the one shown.
                    Dim cmd As New OleDb.OleDbCommand("delete from " & DFIncrementSalaryTableName & " where IdCardNumber=@Va1 and IncrementDate=@dt1 ", conDBM)
                    cmd.Parameters.Add("@Va1", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
                    cmd.Parameters.Add("@dt1", OleDb.OleDbType.DBDate).Value = Convert.ToDateTime(dtpIncrementDate.Value.Date)
                    ConnectOledb()
                    cmd.ExecuteNonQuery()
                    DisConnectOledb()
                    ClearForm()
                    MsgBox("Deleted Successfully")
                    CountRecords()
                    ' After the reload the last row is shown. If the month is now empty, the
                    ' cleared form stays with an empty serial label.
                    If IncrementSalaryTable.Rows.Count > 0 Then
                        IndexIncrementSalary = IncrementSalaryTable.Rows.Count() - 1
                        ShowDataIncrementSalary(IndexIncrementSalary)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Deleting Error Found ! " & vbNewLine & ex.Message)
                    Exit Sub
                End Try
            Else
                MsgBox("Wrong Password")
            End If
        End If

    End Sub
End Class

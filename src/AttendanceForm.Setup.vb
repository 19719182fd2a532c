' Runs the monthly attendance screen. On load it lists the month tables found in the backup Jet
' database and builds a day-by-day grid for the picked month. It then loads the employee list and
' hands the last employee index to ShowAttData. The grid always has three rows: row 0 holds a day
' code or fraction, row 1 holds the overtime Y/N, and row 2 holds a free-text off note.
' CountWorkingDays normalises and colours those rows and, only in edit mode, adds the totals up.
' The AttEditMode, AttSearchMode and AttOldMode flags are shared by all of these methods and
' decide which branch the timer and the grid builder take.
Imports System.Data.OleDb

Partial Public Class AttendanceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: CountAllAtendanceTable must fill the combo before ShowIndexTable
    ''' searches it, and CountAttRecords must set TotalEmpRecordsQty before IndexAtt is derived from
    ''' it. The flags are set to plain browsing first, because CreateDesignAttendanceDgv starts
    ''' TimerCheckAttTime only for exactly this combination.
    ''' </summary>
    Private Sub AttendanceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AttEditMode = False
        AttSearchMode = False
        AttOldMode = True
        dtpMonthYear.Value = Today
        CountAllAtendanceTable()
        ShowIndexTable()
        CreateDesignAttendanceDgv()
        CountAttRecords()
        ' Points at the last loaded employee, e.g. 10 records give index 9; an empty table or a
        ' failed load gives -1.
        IndexAtt = TotalEmpRecordsQty - 1
        ShowAttData(IndexAtt)
        ApprovalStatusChecking()
    End Sub

    ''' <summary>
    ''' Stopping first makes each Start produce a single tick. Both branches run the same search
    ''' sequence; the edit branch first asks for confirmation, and answering No leaves the flags and
    ''' the edit untouched.
    ''' </summary>
    Private Sub TimerSelectedStaffAttShow_Tick(sender As Object, e As EventArgs) Handles TimerSelectedStaffAttShow.Tick
        TimerSelectedStaffAttShow.Stop()
        Me.Focus()
        If AttEditMode = False Then
            btnSearch.PerformClick()
            txtIdCardNumber.Focus()
            txtIdCardNumber.Text = AttLiveIdNumber
            Me.Focus()
            txtIdCardNumber.Select()
            ' SendKeys delivers Enter to whichever control holds focus, so the Select call just
            ' above is what makes the ID box receive it and run its own key handling.
            SendKeys.Send("{Enter}")
        Else
            Dim reply As DialogResult
            reply = MessageBox.Show("Do you want to cancel ?", "Cancelation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If reply = DialogResult.No Then
                Exit Sub
            End If
            AttEditMode = False
            ' The flags are switched before the search click, so the search code sees search mode
            ' rather than edit mode.
            AttSearchMode = True
            AttOldMode = True
            btnSearch.PerformClick()
            txtIdCardNumber.Focus()
            txtIdCardNumber.Text = AttLiveIdNumber
            Me.Focus()
            txtIdCardNumber.Select()
            SendKeys.Send("{Enter}")
        End If
    End Sub

    ''' <summary>
    ''' AddMonths clamps the day, so 31 March becomes 28 or 29 February. Only the record-index label
    ''' is refreshed here; the grid columns are not rebuilt.
    ''' </summary>
    Private Sub btnPreviousMonth_Click(sender As Object, e As EventArgs) Handles btnPreviousMonth.Click
        dtpMonthYear.Value = dtpMonthYear.Value.AddMonths(-1)
        ShowIndexTable()
    End Sub

    Private Sub btnNextMonth_Click(sender As Object, e As EventArgs) Handles btnNextMonth.Click
        dtpMonthYear.Value = dtpMonthYear.Value.AddMonths(1)
        ShowIndexTable()
    End Sub
    ''' <summary>
    ''' The restriction array follows the OleDb Tables schema order (catalog, schema, name, type),
    ''' so slot 3 limits the result to ordinary tables, and column 2 of each returned row is the
    ''' table name.
    ''' </summary>
    Sub CountAllAtendanceTable()
        Dim table As New DataTable
        Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
        Dim restrictions(3) As String
        restrictions(3) = "Table"
        Dim m As Integer
        Dim ol As String
        Dim m1 As Integer
        Dim s1 As Integer
        Dim strRe As String
        connection.Open()
        table = connection.GetSchema("Tables", restrictions)
        connection.Close()
        FxAttendanceComboBox.Items.Clear()

        ' The total-records label is only rewritten when the schema returns rows, so with no
        ' tables it keeps its earlier text.
        If table.Rows.Count > 0 Then
            For m = 0 To table.Rows.Count - 1
                ol = table.Rows(m).Item(2).ToString
                m1 = ol.Length
                s1 = DFAttendanceTable.Length
                ' This is a prefix test. With prefix length 3, the name "ABC2023" is cut to "ABC"
                ' and matches. A name shorter than the prefix stays whole and can never equal it.
                strRe = ol.Substring(0, Math.Min(s1, m1))
                If strRe = DFAttendanceTable Then
                    FxAttendanceComboBox.Items.Add(table.Rows(m).Item(2).ToString.Trim)
                End If
            Next
            lblTotalAttendanceRecords.Text = FxAttendanceComboBox.Items.Count
        End If
        ' Setting Sorted after the adds reorders the list alphabetically, and ShowIndexTable's
        ' numbering depends on that order.
        FxAttendanceComboBox.Sorted = True
    End Sub
    ''' <summary>
    ''' Shows where CurrentAttTableName sits in the sorted list, counted from the end. With 5
    ''' tables, a match at index 0 shows 5 and a match at index 4 shows 1.
    ''' </summary>
    Sub ShowIndexTable()

        If FxAttendanceComboBox.Items.Count > 0 Then
            Dim i As Integer
            For i = 0 To FxAttendanceComboBox.Items.Count - 1
                If CurrentAttTableName = FxAttendanceComboBox.Items(i).ToString.Trim Then
                    lblAttendanceRecordNumber.ForeColor = Color.DarkGreen
                    lblAttendanceRecordNumber.Text = FxAttendanceComboBox.Items.Count - i
                    lblTotalAttendanceRecords.Visible = True
                    lblDevoider.Visible = True
                    Exit For
                Else
                    lblAttendanceRecordNumber.ForeColor = Color.Red
                    lblTotalAttendanceRecords.Visible = False
                    lblDevoider.Visible = False
                    lblAttendanceRecordNumber.Text = "There is no attendance recorded in the selected month"
                End If
            Next
        Else
            ' With no tables at all, the labels read 0 / 0 instead of the red message.
            lblAttendanceRecordNumber.Text = 0
            lblTotalAttendanceRecords.Text = 0
            lblTotalAttendanceRecords.Visible = True
            lblDevoider.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' This also removes the grid columns, so CreateDesignAttendanceDgv has to run again before any
    ''' cell is filled.
    ''' </summary>
    Sub ClearFormDetails()
        lblEmployeeNameNationality.Text = Nothing
        lblStatusMore.Text = Nothing
        txtIdCardNumber.Text = Nothing
        txtFingerNumber.Text = Nothing
        lblEmployeeGroupsSubGroup.Text = Nothing
        dgvAttendance.DataSource = Nothing
        dgvAttendance.Rows.Clear()
        dgvAttendance.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Opens the grid for editing while locking the change panel and the month picker. The text
    ''' boxes are left as they are.
    ''' </summary>
    Sub ReadOnlyFalse()
        dgvAttendance.ReadOnly = False
        PanelChangeData.Enabled = False
        GroupBoxAttDate.Enabled = False
        btnUnCheckAll.Visible = True
        btnCheckAll.Visible = True
        ComboBoxInfo.Visible = True
        ' Index 1 requires ComboBoxInfo to hold at least two items; otherwise this assignment
        ' throws.
        ComboBoxInfo.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Reverses ReadOnlyFalse and also locks both ID text boxes.
    ''' </summary>
    Sub ReadOnlyTrue()
        txtIdCardNumber.ReadOnly = True
        txtFingerNumber.ReadOnly = True
        dgvAttendance.ReadOnly = True
        PanelChangeData.Enabled = True
        GroupBoxAttDate.Enabled = True
        btnUnCheckAll.Visible = False
        btnCheckAll.Visible = False
        ComboBoxInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Builds one column per day of the picked month, followed by three rows.
    ''' </summary>
    Sub CreateDesignAttendanceDgv()
        dgvAttendance.DataSource = Nothing
        dgvAttendance.Rows.Clear()
        dgvAttendance.Columns.Clear()
        Try
            AttFirstDate = FirstDayOfMonth(dtpMonthYear.Value.Date)
            AttLastDate = LastDayOfMonth(dtpMonthYear.Value.Date)
            ' DateDiff counts the gap rather than the days, e.g. 1 Feb to 28 Feb gives 27, so the
            ' loop 0..27 creates 28 columns.
            NewTablesColumsQty = DateDiff("d", AttFirstDate, AttLastDate)
            Dim newDates As Date
            Dim newD As String
            Dim i As Integer
            Dim iCol As Integer
            Dim r As Integer
            Dim cnt As Integer
            For i = 0 To NewTablesColumsQty
                'adding dates and names
                newDates = AttFirstDate.Date
                If i > 0 Then
                    newDates = newDates.AddDays(i)
                End If
                newD = newDates.ToString("ddd") & vbNewLine & newDates.ToString("dd MMM")
                ' The column name is the day offset as text ("0", "1", …), and the header reads
                ' like "Mon" on one line and "01 Feb" on the next.
                dgvAttendance.Columns.Add(i, newD)
                dgvAttendance.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                dgvAttendance.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

            ' Row 0 takes day codes, row 1 overtime and row 2 off notes; CountWorkingDays indexes
            ' rows 0-2 directly.
            dgvAttendance.Rows.Add(3)

            For r = 0 To dgvAttendance.Rows.Count - 1
                dgvAttendance.Rows(r).Height = 52
                dgvAttendance.Rows(r).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                dgvAttendance.Rows(r).DefaultCellStyle.Font = New Font("Arial Round", 14, FontStyle.Bold)
            Next
            For cnt = 0 To dgvAttendance.Columns.Count - 1
                dgvAttendance.Columns.Item(cnt).Width = 65
            Next

        Catch ex As Exception

        End Try
        If AttEditMode = False And AttSearchMode = False And AttOldMode = True Then TimerCheckAttTime.Start()
    End Sub

    ''' <summary>
    ''' Counts the days inclusively: 1 Jan to 31 Jan gives DateDiff 30, plus 1, which is 31. On any
    ''' failure the count becomes 0.
    ''' </summary>
    Sub ThisMonthDays()

        Try
            AttFirstDate = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date)
            AttLastDate = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
            ThisMontDays = DateDiff("d", AttFirstDate, AttLastDate) + 1
        Catch ex As Exception
            ThisMontDays = 0
        End Try
    End Sub
    ''' <summary>
    ''' The arrays have 31 slots (0..30), enough for the longest month, so each column index maps to
    ''' one slot. HrOff is filled with "0" through string conversion, but only rows 0 and 1 feed the
    ''' totals.
    ''' </summary>
    Sub CountWorkingDays()
        Dim WorkCount(30) As Double
        Dim OtCount(30) As Integer
        Dim HrOff(30) As String
        Dim cnt As Integer = 0
        Do
            WorkCount(cnt) = 0
            OtCount(cnt) = 0
            HrOff(cnt) = 0
            cnt += 1
        Loop Until cnt > 30
        TotalWorkDays = 0
        TotalOt = 0
        ErrorCellsCount = 0
        Try
            For col As Integer = 0 To dgvAttendance.Columns.Count - 1
                Try
                    dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.White
                    ' Blank cells count as 0 and turn gray. A "Month Off" note in row 2 is cleared
                    ' for every code except C, so the note follows the C code.
                    If dgvAttendance.Rows(0).Cells(col).Value = Nothing Then
                        dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Gray
                        WorkCount(col) = 0
                        If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                    Else
                        Dim cellText As String
                        cellText = dgvAttendance.Rows(0).Cells(col).Value
                        ' Only the first letter is checked, case-insensitively, and the cell is
                        ' rewritten to that capital. F gives 0.25, C gives 1 and writes "Month
                        ' Off", H gives 0.5, S gives 0.75, P gives 1 and U gives 0.
                        If cellText.Substring(0, 1) = "F" Or cellText.Substring(0, 1) = "f" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "F"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Salmon
                            WorkCount(col) = 0.25
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        ElseIf cellText.Substring(0, 1) = "C" Or cellText.Substring(0, 1) = "c" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "C"
                            dgvAttendance.Rows(2).Cells(col).Value = "Month Off"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Black
                            WorkCount(col) = 1
                        ElseIf cellText.Substring(0, 1) = "H" Or cellText.Substring(0, 1) = "h" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "H"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.DarkSalmon
                            WorkCount(col) = 0.5
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        ElseIf cellText.Substring(0, 1) = "S" Or cellText.Substring(0, 1) = "s" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "S"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.LimeGreen
                            WorkCount(col) = 0.75
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        ElseIf cellText.Substring(0, 1) = "P" Or cellText.Substring(0, 1) = "p" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "P"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Green
                            WorkCount(col) = 1
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        ElseIf cellText.Substring(0, 1) = "U" Or cellText.Substring(0, 1) = "u" Then
                            dgvAttendance.Rows(0).Cells(col).Value = "U"
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Blue
                            WorkCount(col) = 0
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        Else
                            Dim WorksDay As Double = 0
                            ' Any other entry is converted to a number; text that cannot convert
                            ' throws and falls into the red error handler below.
                            WorksDay = dgvAttendance.Rows(0).Cells(col).Value
                            ' Values above one day are capped, e.g. "2" becomes 1. Longer
                            ' fractions are rounded by text length, e.g. 0.333 (5 characters) is
                            ' formatted to "0.00" and becomes 0.33.
                            If WorksDay > 1 Then
                                WorksDay = 1
                                WorkCount(col) = WorksDay
                                dgvAttendance.Rows(0).Cells(col).Value = WorksDay
                            ElseIf WorksDay.ToString.Length > 3 Then
                                WorksDay = Format(Val(WorksDay), "0.00")
                                dgvAttendance.Rows(0).Cells(col).Value = WorksDay
                                WorkCount(col) = WorksDay
                            Else
                                WorkCount(col) = dgvAttendance.Rows(0).Cells(col).Value
                            End If
                            dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Green
                            If dgvAttendance.Rows(2).Cells(col).Value = "Month Off" Then dgvAttendance.Rows(2).Cells(col).Value = Nothing
                        End If
                    End If

                Catch ex As Exception
                    ' A bad cell counts as an error, turns red and contributes 0, and the loop
                    ' goes on to the next column.
                    ErrorCellsCount = ErrorCellsCount + 1
                    dgvAttendance.Rows(0).Cells(col).Style.BackColor = Color.Red
                    WorkCount(col) = 0
                End Try
            Next
            For col As Integer = 0 To dgvAttendance.Columns.Count - 1
                dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.White
                Dim otText As String
                ' Overtime accepts only a leading Y (1) or N (0). Any other non-blank text is
                ' counted as an error and contributes 0.
                otText = dgvAttendance.Rows(1).Cells(col).Value
                Try
                    If dgvAttendance.Rows(1).Cells(col).Value = Nothing Then
                        dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.Gray
                        OtCount(col) = 0
                    ElseIf otText.Substring(0, 1) = "Y" Or otText.Substring(0, 1) = "y" Then
                        dgvAttendance.Rows(1).Cells(col).Value = "Y"
                        dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.Green
                        OtCount(col) = 1
                    ElseIf otText.Substring(0, 1) = "N" Or otText.Substring(0, 1) = "n" Then
                        dgvAttendance.Rows(1).Cells(col).Value = "N"
                        dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.Blue
                        OtCount(col) = 0
                    Else
                        ErrorCellsCount = ErrorCellsCount + 1
                        dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.Red
                        OtCount(col) = 0
                    End If
                Catch ex As Exception
                    ErrorCellsCount = ErrorCellsCount + 1
                    dgvAttendance.Rows(1).Cells(col).Style.BackColor = Color.Red
                    OtCount(col) = 0
                End Try
            Next

            For col As Integer = 0 To dgvAttendance.Columns.Count - 1
                Try
                    dgvAttendance.Rows(2).Cells(col).Style.BackColor = Color.White
                    If dgvAttendance.Rows(2).Cells(col).Value = Nothing Then
                        dgvAttendance.Rows(2).Cells(col).Style.BackColor = Color.Gray
                        HrOff(col) = Nothing
                    ElseIf dgvAttendance.Rows(2).Cells(col).Value.ToString.Length > 0 Then
                        dgvAttendance.Rows(2).Cells(col).Style.BackColor = Color.Green
                        HrOff(col) = dgvAttendance.Rows(2).Cells(col).Value
                    Else
                        ErrorCellsCount = ErrorCellsCount + 1
                        dgvAttendance.Rows(2).Cells(col).Style.BackColor = Color.Red
                        HrOff(col) = Nothing
                    End If
                Catch ex As Exception
                    ErrorCellsCount = ErrorCellsCount + 1
                    dgvAttendance.Rows(2).Cells(col).Style.BackColor = Color.Red
                    HrOff(col) = Nothing
                End Try
            Next
        Catch ex As Exception
            If AttEditMode = True Then
                MessageBox.Show("Attendance Counting Error Found !")
            Else
                MessageBox.Show("Attendance Coloring Error Found!")
            End If
        End Try
        ' Colouring always happens, but totals are added up only in edit mode. For example, 20 P,
        ' 2 H and 1 F give 20 + 1 + 0.25 = 21.25.
        If AttEditMode = True Then
            Dim i As Integer = 0
            Do
                TotalWorkDays = TotalWorkDays + WorkCount(i)
                i += 1
            Loop Until i > 30
            Dim i1 As Integer = 0
            Do
                TotalOt = TotalOt + OtCount(i1)
                i1 += 1
            Loop Until i1 > 30
            lblTotalWorkDays.Text = TotalWorkDays
            ' Shown as e.g. "21.25 / 31". The denominator is whatever ThisMontDays last held, so
            ' ThisMonthDays must run first for the current month.
            lblTotalWorkDays.Text = Format(Val(lblTotalWorkDays.Text), "0.00") & " / " & ThisMontDays
            lblTotalOverTime.Text = TotalOt
            lblTotalOverTime.Text = Format(Val(lblTotalOverTime.Text), "0")
        End If
    End Sub
    ''' <summary>
    ''' Clearing the table first stops rows from piling up across calls. The Finally block makes
    ''' DisConnectOledb run even when the reader fails.
    ''' </summary>
    Sub CountAttRecords()
        Try
            ImployeeNameTable.Clear()
            Using commandd As New OleDbCommand("select ID, StaffName, Nationality, FingerPrintId, Groups, SubGroup, IdCardNumber, Present, AboutUs from " & DFRecordsTblName & " order by ID", conDBM)
                ConnectOledb()
                Try
                    ImployeeNameTable.Load(commandd.ExecuteReader)
                Finally
                    DisConnectOledb()
                End Try
            End Using
            TotalEmpRecordsQty = ImployeeNameTable.Rows.Count
            lblTotalEmployee.Text = TotalEmpRecordsQty
        Catch ex As Exception
            MsgBox("Employee Records Loading Error Found!" & vbNewLine & ex.Message)
            ' On failure the count becomes 0, so the form load computes IndexAtt as -1.
            TotalEmpRecordsQty = 0
            lblTotalEmployee.Text = 0
        End Try
    End Sub
End Class

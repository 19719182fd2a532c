' Records, edits and deletes monthly advance deductions, which are stored as negative amounts in
' the advance table, and shows a per-month summary of outstanding advances and of that month's
' deductions. Changing the month clears the summary, shows the month's last deduction and starts a
' countdown. When the countdown ends, one background worker totals each staff ID's outstanding
' advance, and its completion starts a second worker that sums the month's deductions; each fills
' a grid and updates the total, deduction and balance labels. Four mode flags gate the buttons,
' keys and ID-box handlers. Save checks each deduction against the loaded advance grid.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Public Class AdvanceDeductionForm
    ''' <summary>
    ''' Per-ID outstanding totals (ID, amount, PaidBy). The totals worker's DoWork writes them and
    ''' its RunWorkerCompleted reads them on the UI thread; Load adds the columns, so Load must run
    ''' before the worker first starts.
    ''' </summary>
    Dim tblTotalAdvanceTable As New DataTable
    ''' <summary>
    ''' Per-ID sums of the selected month's deductions, kept as negative numbers; filled by the
    ''' deduction worker and turned into the second grid when that worker completes.
    ''' </summary>
    Dim tblThisMonthCuttingTable As New DataTable
    ''' <summary>
    ''' Ticks left before the totals load begins. Every month change, save, edit and delete sets it
    ''' back to 5, so a burst of changes keeps pushing one load later instead of queueing several.
    ''' </summary>
    Dim WaitTotaladvTime As Integer = 5
    ''' <summary>
    ''' Staff photo passed from the image worker's DoWork to its completion handler; Nothing when no
    ''' photo could be read.
    ''' </summary>
    Dim Rimage As Image
    ''' <summary>
    ''' Mode flags. The handlers in this form set all four together so that one is True: viewing
    ''' saved records (Old), searching by ID, entering a new deduction, or editing the shown one.
    ''' Keys, buttons and the ID-box handlers branch on the combination.
    ''' </summary>
    Dim OldModeCutAdvance As Boolean
    Dim NewModeCutAdvance As Boolean
    Dim SearchModeCutAdvance As Boolean
    Dim EditModeCutAdvance As Boolean
    ''' <summary>
    ''' The selected month's rows with a negative amount, in SerialNo order, reloaded by
    ''' CountRecords; ShowDataCutting and the Shift navigation keys index into it through
    ''' IndexCutting.
    ''' </summary>
    Dim CuttingsTable As New DataTable
    ''' <summary>
    ''' Zero-based position in CuttingsTable of the shown record; lblSerialNo displays it plus one.
    ''' </summary>
    Dim IndexCutting As Integer = 0
    ''' <summary>
    ''' Ticks left before the staff photo loads; put back to 10 each time the load fires.
    ''' </summary>
    Dim ImgTime As Integer = 10
    ''' <summary>
    ''' Lets ShowLastRecord clear the summary and start the totals countdown only on its first call.
    ''' </summary>
    Dim ShowOneTime As Integer = 1

    ''' <summary>
    ''' Starts in viewing mode and gives both total tables their three columns before any worker can
    ''' add rows. Setting dtpMonthYear to today comes last: when that changes the value,
    ''' ValueChanged shows the month's last deduction and starts the totals countdown.
    ''' </summary>
    Private Sub AdvanceDeductionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        OldModeCutAdvance = True
        NewModeCutAdvance = False
        SearchModeCutAdvance = False
        EditModeCutAdvance = False

        ' The workers write to these tables by column index 0 to 2, so the columns must exist in
        ' this order.
        tblTotalAdvanceTable.Columns.Add("UniqueIds")
        tblTotalAdvanceTable.Columns.Add("AdvanceAmount")
        tblTotalAdvanceTable.Columns.Add("PaidBy")

        tblThisMonthCuttingTable.Columns.Add("UniqueIds")
        tblThisMonthCuttingTable.Columns.Add("CuttingAmount")
        tblThisMonthCuttingTable.Columns.Add("PaidBy")

        ' If the query fails because the advance table does not exist, CountRecords creates it
        ' here on first open.
        CountRecords()
        EditModeFalse()
        dtpMonthYear.Value = Date.Today
    End Sub

    ''' <summary>
    ''' Counts WaitTotaladvTime down and then starts the totals load. From 5 the load begins on the
    ''' sixth tick: five ticks bring it to 0, and the next one stops the timer, resets the count and
    ''' starts the worker.
    ''' </summary>
    Private Sub TimerWaitTotal_Tick(sender As Object, e As EventArgs) Handles TimerWaitTotal.Tick
        If WaitTotaladvTime > 0 Then
            WaitTotaladvTime -= 1
        Else
            TimerWaitTotal.Stop()
            WaitTotaladvTime = 5
            ' RunWorkerAsync on a busy worker throws InvalidOperationException. When the countdown
            ' ends during a running load, the list and total are cleared and the countdown starts
            ' again, so the selected month loads once that run ends.
            If BackgroundWorkerTotalAdvance.IsBusy = True Then
                BackgroundWorkerTotalAdvance.Dispose()
                TimerWaitTotal.Start()
                dgvAllAdvanceList.Rows.Clear()
                dgvAllAdvanceList.DataSource = Nothing
                lblTotalAdvanceAmounts.Text = "0.000"
            Else
                ' This worker's completion handler starts the deduction worker, so one finished
                ' countdown reloads both lists.
                BackgroundWorkerTotalAdvance.RunWorkerAsync()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds each ID's outstanding advance as it stands at the end of the selected month, reading
    ''' the backup database. Columns used are 1 ID, 2 date, 3 amount and 5 PaidBy. Positive amounts
    ''' are always added, but negative ones only when dated in an earlier month, so the selected
    ''' month's deductions are left to the deduction list. Example for March: +100 in January, -30
    ''' in February and -20 in March give 70.
    ''' </summary>
    Private Sub BackgroundWorkerTotalAdvance_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerTotalAdvance.DoWork
        Dim OneTable As New DataTable
        Try
            Dim tbl As New DataTable
            ' Summary queries open their own connection to the backup database file named by the
            ' My.Settings path, name and password, apart from the shared connection in
            ' ModuleConnection.
            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
            ' OleDb parameters are matched by position, not by name, so @dt1 and @dt2 must be
            ' added in the order they appear in the SQL.
            Dim cmd As New OleDbCommand("select * from " + ModuleIds.DFAdvanceTableName + " where AdvanceDate Between @dt1 And @dt2 order by SerialNo ASC", cn)
            cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
            ' Rows dated after the selected month are excluded, so browsing back to an earlier
            ' month shows the balances as they stood then.
            cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
            tbl.Clear()
            cn.Open()
            tbl.Load(cmd.ExecuteReader)
            cn.Close()
            If tbl.Rows.Count > 0 Then
                ' OneTable gets its columns only when rows came back; with no rows it stays empty
                ' and the copy step below clears the totals.
                OneTable.Clear()
                OneTable.Columns.Add("UniqueIds")
                OneTable.Columns.Add("AdvanceAmount")
                OneTable.Columns.Add("PaidBy")
                Dim ChkUniqId As String = Nothing
                For i = 0 To tbl.Rows.Count - 1
                    Dim ifNotFound As Boolean = True
                    ' IDs are compared as strings against the text stored in OneTable's first
                    ' column.
                    ChkUniqId = tbl.Rows(i)(1)
                    If OneTable.Rows.Count > 0 Then
                        For j = 0 To OneTable.Rows.Count - 1
                            If ChkUniqId = OneTable.Rows(j)(0).ToString Then
                                ifNotFound = False
                                Try
                                    Dim Prev_Month_Cutting_Advance As Date = Convert.ToDateTime(tbl.Rows(i)(2))
                                    ' Moving the row date to the first of its month makes the
                                    ' comparison below work by month alone: any February date is
                                    ' earlier than 1 March, and no March date is.
                                    Prev_Month_Cutting_Advance = ModuleIds.FirstDayOfMonth(Prev_Month_Cutting_Advance)
                                    If Val(tbl.Rows(i)(3)) > 0 Then
                                        OneTable.Rows(j)(1) = Val(OneTable.Rows(j)(1)) + Val(tbl.Rows(i)(3))
                                    ElseIf Prev_Month_Cutting_Advance < ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date) Then
                                        OneTable.Rows(j)(1) = Val(OneTable.Rows(j)(1)) + Val(tbl.Rows(i)(3))
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        ' An ID is only added by a positive row, so its PaidBy comes from its
                        ' first positive row. A negative row read before the ID's first positive
                        ' row does not count.
                        If ifNotFound = True Then
                            If Val(tbl.Rows(i)(3)) > 0 Then
                                OneTable.Rows.Add()
                                OneTable.Rows(OneTable.Rows.Count - 1)(0) = tbl.Rows(i)(1)
                                OneTable.Rows(OneTable.Rows.Count - 1)(1) = tbl.Rows(i)(3)
                                OneTable.Rows(OneTable.Rows.Count - 1)(2) = tbl.Rows(i)(5)
                            End If
                        End If
                        ifNotFound = True
                    Else
                        ' First Time
                        If Val(tbl.Rows(i)(3)) > 0 Then
                            OneTable.Rows.Add()
                            OneTable.Rows(OneTable.Rows.Count - 1)(0) = tbl.Rows(i)(1)
                            OneTable.Rows(OneTable.Rows.Count - 1)(1) = tbl.Rows(i)(3)
                            OneTable.Rows(OneTable.Rows.Count - 1)(2) = tbl.Rows(i)(5)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        ' Saving Total Advance Table
        Try
            ' Only IDs whose remaining total is above zero are kept, so fully repaid staff drop
            ' off the list.
            tblTotalAdvanceTable.Clear()
            If OneTable.Rows.Count > 0 Then
                For i = 0 To OneTable.Rows.Count - 1
                    If Val(OneTable.Rows(i)(1)) > 0 Then
                        tblTotalAdvanceTable.Rows.Add()
                        tblTotalAdvanceTable.Rows(tblTotalAdvanceTable.Rows.Count - 1)(0) = OneTable.Rows(i)(0)
                        tblTotalAdvanceTable.Rows(tblTotalAdvanceTable.Rows.Count - 1)(1) = OneTable.Rows(i)(1)
                        tblTotalAdvanceTable.Rows(tblTotalAdvanceTable.Rows.Count - 1)(2) = OneTable.Rows(i)(2)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after the totals worker. It rebuilds the advance grid from
    ''' tblTotalAdvanceTable and looks up each staff name with its own query, then recomputes the
    ''' deduction, total and balance labels and finally starts the deduction worker. The deduction
    ''' grid still holds whatever it had before, so the balance set here can change when the
    ''' deduction worker finishes.
    ''' </summary>
    Private Sub BackgroundWorkerTotalAdvance_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerTotalAdvance.RunWorkerCompleted
        dgvAllAdvanceList.Rows.Clear()
        dgvAllAdvanceList.DataSource = Nothing
        lblTotalAdvanceAmounts.Text = "0.000"
        If tblTotalAdvanceTable.Rows.Count > 0 Then
            Try
                For i = 0 To tblTotalAdvanceTable.Rows.Count - 1
                    dgvAllAdvanceList.Rows.Add()
                    ' Grid columns are 0 ID, 1 staff name, 2 PaidBy and 3 amount as Double. The
                    ' total label and Save's limit check read column 3 back.
                    dgvAllAdvanceList.Rows(i).Cells(0).Value = tblTotalAdvanceTable.Rows(i)(0).ToString
                    Dim ChkStaffName As String = Nothing
                    ' A fresh connection is opened for each row. A failed lookup leaves the name
                    ' cell empty instead of stopping the fill.
                    Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
                    Try
                        Dim cmd As OleDbCommand = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", cn)
                        cmd.Parameters.AddWithValue("@id", dgvAllAdvanceList.Rows(i).Cells(0).Value)
                        Dim tbl As New DataTable
                        cn.Open()
                        tbl.Clear()
                        tbl.Load(cmd.ExecuteReader)
                        cn.Close()
                        If tbl.Rows.Count > 0 Then
                            ChkStaffName = Nothing
                            ChkStaffName = tbl.Rows(0)(1).ToString
                        Else
                            ChkStaffName = Nothing
                        End If
                    Catch ex As Exception
                    End Try
                    dgvAllAdvanceList.Rows(i).Cells(1).Value = ChkStaffName
                    dgvAllAdvanceList.Rows(i).Cells(2).Value = tblTotalAdvanceTable.Rows(i)(2)
                    dgvAllAdvanceList.Rows(i).Cells(3).Value = Convert.ToDouble(tblTotalAdvanceTable.Rows(i)(1))
                Next
            Catch ex As Exception
                dgvAllAdvanceList.Rows.Clear()
                dgvAllAdvanceList.DataSource = Nothing
                lblTotalAdvanceAmounts.Text = "0.000"
            End Try
            If DdvAdvanceDeductionListThisMonth.RowCount > 0 Then
                Dim CDT As Double = 0
                For i = 0 To DdvAdvanceDeductionListThisMonth.RowCount - 1
                    CDT = CDT + DdvAdvanceDeductionListThisMonth.Rows(i).Cells(3).Value
                Next
                ' Deductions are negative, so the label shows the size only: -20 and -5 give
                ' 25.000.
                lblCuttingAdvanceAmounts.Text = Math.Abs(CDT)
                lblCuttingAdvanceAmounts.Text = Format(Val(lblCuttingAdvanceAmounts.Text), "0.000")
            Else
                lblCuttingAdvanceAmounts.Text = "0.000"
            End If
            If dgvAllAdvanceList.RowCount > 0 Then
                Dim TAA As Double = 0
                For i = 0 To dgvAllAdvanceList.RowCount - 1
                    TAA = TAA + dgvAllAdvanceList.Rows(i).Cells(3).Value
                Next
                ' The sum passes through the label text and Val to get three decimals: 70 becomes
                ' 70.000.
                lblTotalAdvanceAmounts.Text = TAA
                lblTotalAdvanceAmounts.Text = Format(Val(lblTotalAdvanceAmounts.Text), "0.000")
            Else
                lblTotalAdvanceAmounts.Text = "0.000"
            End If
            lblBalanceAmount.Text = "0.000"
            ' Balance is outstanding total minus the month's deductions, read back from the
            ' labels: 70.000 - 25.000 gives 45.000.
            lblBalanceAmount.Text = Val(lblTotalAdvanceAmounts.Text) - Val(lblCuttingAdvanceAmounts.Text)
            lblBalanceAmount.Text = Format(Val(lblBalanceAmount.Text), "0.000")
        Else
            dgvAllAdvanceList.Rows.Clear()
            dgvAllAdvanceList.DataSource = Nothing
            lblTotalAdvanceAmounts.Text = "0.000"
        End If
        ' Chains the second load. If the deduction worker is still running from an earlier pass,
        ' its grid is cleared instead of starting it again.
        If BackgroundDeductionAdvance.IsBusy = True Then
            BackgroundDeductionAdvance.Dispose()
            DdvAdvanceDeductionListThisMonth.Rows.Clear()
            DdvAdvanceDeductionListThisMonth.DataSource = Nothing
        Else
            BackgroundDeductionAdvance.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Sums the selected month's deductions for each ID from the backup database. It reads only
    ''' rows dated in that month and adds only negative amounts, so advances given during the month
    ''' are ignored here. Example: -20 on the 5th and -5 on the 20th for one ID give -25, with
    ''' PaidBy taken from the first of the two.
    ''' </summary>
    Private Sub BackgroundDeductionAdvance_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundDeductionAdvance.DoWork
        Dim OneTable As New DataTable
        Try
            Dim tbl As New DataTable
            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
            Dim cmd As New OleDbCommand("select * from " + ModuleIds.DFAdvanceTableName + " where AdvanceDate Between @dt1 And @dt2 order by SerialNo ASC", cn)
            ' Unlike the totals query, the range starts at the first day of the selected month.
            cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date)
            cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
            tbl.Clear()
            cn.Open()
            tbl.Load(cmd.ExecuteReader)
            cn.Close()
            If tbl.Rows.Count > 0 Then
                OneTable.Clear()
                OneTable.Columns.Add("UniqueIds")
                OneTable.Columns.Add("CuttingAmount")
                OneTable.Columns.Add("PaidBy")
                Dim ChkUniqId As String = Nothing
                For i = 0 To tbl.Rows.Count - 1
                    Dim ifNotFound As Boolean = True
                    ChkUniqId = tbl.Rows(i)(1)
                    If OneTable.Rows.Count > 0 Then
                        For j = 0 To OneTable.Rows.Count - 1
                            If ChkUniqId = OneTable.Rows(j)(0).ToString Then
                                ifNotFound = False
                                Try
                                    If Val(tbl.Rows(i)(3)) < 0 Then
                                        OneTable.Rows(j)(1) = Val(OneTable.Rows(j)(1)) + Val(tbl.Rows(i)(3))
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        If ifNotFound = True Then
                            If Val(tbl.Rows(i)(3)) < 0 Then
                                OneTable.Rows.Add()
                                OneTable.Rows(OneTable.Rows.Count - 1)(0) = tbl.Rows(i)(1)
                                OneTable.Rows(OneTable.Rows.Count - 1)(1) = tbl.Rows(i)(3)
                                OneTable.Rows(OneTable.Rows.Count - 1)(2) = tbl.Rows(i)(5)
                            End If
                        End If
                        ifNotFound = True
                    Else
                        ' First Time
                        If Val(tbl.Rows(i)(3)) < 0 Then
                            OneTable.Rows.Add()
                            OneTable.Rows(OneTable.Rows.Count - 1)(0) = tbl.Rows(i)(1)
                            OneTable.Rows(OneTable.Rows.Count - 1)(1) = tbl.Rows(i)(3)
                            OneTable.Rows(OneTable.Rows.Count - 1)(2) = tbl.Rows(i)(5)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        Try
            tblThisMonthCuttingTable.Clear()
            If OneTable.Rows.Count > 0 Then
                For i = 0 To OneTable.Rows.Count - 1
                    ' Only IDs whose sum is below zero are kept, so staff with no deduction this
                    ' month never appear in the grid.
                    If Val(OneTable.Rows(i)(1)) < 0 Then
                        tblThisMonthCuttingTable.Rows.Add()
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1)(0) = OneTable.Rows(i)(0)
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1)(1) = OneTable.Rows(i)(1)
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1)(2) = OneTable.Rows(i)(2)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the deduction grid the same way as the advance grid, then recomputes all three
    ''' labels from both grids. The advance grid was filled before this worker started, so the
    ''' balance set here is final for the month. When the month has no deductions, the labels keep
    ''' the values the totals handler set.
    ''' </summary>
    Private Sub BackgroundDeductionAdvance_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundDeductionAdvance.RunWorkerCompleted
        DdvAdvanceDeductionListThisMonth.Rows.Clear()
        DdvAdvanceDeductionListThisMonth.DataSource = Nothing
        If tblThisMonthCuttingTable.Rows.Count > 0 Then
            Try
                For i = 0 To tblThisMonthCuttingTable.Rows.Count - 1
                    DdvAdvanceDeductionListThisMonth.Rows.Add()
                    DdvAdvanceDeductionListThisMonth.Rows(i).Cells(0).Value = tblThisMonthCuttingTable.Rows(i)(0).ToString
                    Dim ChkStaffName As String = Nothing
                    Try
                        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
                        Dim cmd As OleDbCommand = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", cn)
                        cmd.Parameters.AddWithValue("@id", DdvAdvanceDeductionListThisMonth.Rows(i).Cells(0).Value)
                        Dim tbl As New DataTable
                        cn.Open()
                        tbl.Clear()
                        tbl.Load(cmd.ExecuteReader)
                        cn.Close()
                        If tbl.Rows.Count > 0 Then
                            ChkStaffName = Nothing
                            ChkStaffName = tbl.Rows(0)(1).ToString
                        Else
                            ChkStaffName = Nothing
                        End If
                    Catch ex As Exception
                    End Try
                    DdvAdvanceDeductionListThisMonth.Rows(i).Cells(1).Value = ChkStaffName
                    DdvAdvanceDeductionListThisMonth.Rows(i).Cells(2).Value = tblThisMonthCuttingTable.Rows(i)(2)
                    ' Column 3 holds the negative sum, which the label total below turns into a
                    ' positive figure.
                    DdvAdvanceDeductionListThisMonth.Rows(i).Cells(3).Value = Convert.ToDouble(tblThisMonthCuttingTable.Rows(i)(1))
                Next
                If DdvAdvanceDeductionListThisMonth.RowCount > 0 Then
                    Dim CDT As Double = 0
                    For i = 0 To DdvAdvanceDeductionListThisMonth.RowCount - 1
                        CDT = CDT + DdvAdvanceDeductionListThisMonth.Rows(i).Cells(3).Value
                    Next
                    lblCuttingAdvanceAmounts.Text = Math.Abs(CDT)
                    lblCuttingAdvanceAmounts.Text = Format(Val(lblCuttingAdvanceAmounts.Text), "0.000")
                Else
                    lblCuttingAdvanceAmounts.Text = "0.000"
                End If
                If dgvAllAdvanceList.RowCount > 0 Then
                    Dim TAA As Double = 0
                    For i = 0 To dgvAllAdvanceList.RowCount - 1
                        TAA = TAA + dgvAllAdvanceList.Rows(i).Cells(3).Value
                    Next
                    lblTotalAdvanceAmounts.Text = TAA
                    lblTotalAdvanceAmounts.Text = Format(Val(lblTotalAdvanceAmounts.Text), "0.000")
                Else
                    lblTotalAdvanceAmounts.Text = "0.000"
                End If
                lblBalanceAmount.Text = "0.000"
                lblBalanceAmount.Text = Val(lblTotalAdvanceAmounts.Text) - Val(lblCuttingAdvanceAmounts.Text)
                lblBalanceAmount.Text = Format(Val(lblBalanceAmount.Text), "0.000")

            Catch ex As Exception
                DdvAdvanceDeductionListThisMonth.Rows.Clear()
                DdvAdvanceDeductionListThisMonth.DataSource = Nothing
                lblCuttingAdvanceAmounts.Text = "0.000"
            End Try
        Else
            DdvAdvanceDeductionListThisMonth.Rows.Clear()
            DdvAdvanceDeductionListThisMonth.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Switching month clears the summary, reloads that month's deductions and shows the last one,
    ''' then restarts the five-tick wait before both lists reload.
    ''' </summary>
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        AdvanceDetailsClearForm()
        ShowLastRecord()
        WaitTotaladvTime = 5
        ' Tag acts as a switch: the countdown starts only while Tag compares equal to False.
        If TimerWaitTotal.Tag = False Then
            TimerWaitTotal.Start()
        End If
    End Sub
    ''' <summary>
    ''' Empties both summary grids and zeroes the three labels; callers then restart the totals
    ''' countdown so the workers refill them.
    ''' </summary>
    Sub AdvanceDetailsClearForm()
        dgvAllAdvanceList.Rows.Clear()
        dgvAllAdvanceList.DataSource = Nothing
        lblTotalAdvanceAmounts.Text = "0.000"
        DdvAdvanceDeductionListThisMonth.Rows.Clear()
        DdvAdvanceDeductionListThisMonth.DataSource = Nothing
        lblCuttingAdvanceAmounts.Text = "0.000"
        lblBalanceAmount.Text = "0.000"
    End Sub
    ''' <summary>
    ''' Empties the entry fields and limits the deduction date picker to the selected month. The
    ''' serial becomes 0, and Delete needs a serial above zero, so it does nothing while no record
    ''' is shown.
    ''' </summary>
    Sub ClearForm()
        txtName.Text = Nothing
        MaxMinDateSet()
        txtName.Text = Nothing
        txtIdCardNumber.Text = Nothing
        txtDeductionAmount.Text = Nothing
        txtApprovedBy.Text = Nothing
        PictureBoxStaffImage.Image = Nothing
        txtSerialNumber.Text = 0
        lblSerialNo.Text = Nothing
        ComboBoxReceivedBy.Text = Nothing
    End Sub

    ''' <summary>
    ''' Reloads CuttingsTable with the selected month's deductions through the shared connection. It
    ''' writes their count to lblAllSerial, which navigation and ShowLastRecord read back. If the
    ''' query fails and the advance table is missing, the table is created and the label is left as
    ''' it was.
    ''' </summary>
    Sub CountRecords()
        Try
            Dim cmd As OleDbCommand = New OleDbCommand("select * from " + ModuleIds.DFAdvanceTableName + " where AdvanceDate Between @dt1 And @dt2 And AdvanceAmount < 0 order by SerialNo ASC", ModuleConnection.conDBM)
            cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value)
            cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value)
            CuttingsTable.Clear()
            ModuleConnection.ConnectOledb()
            CuttingsTable.Load(cmd.ExecuteReader)
            ModuleConnection.DisConnectOledb()
            ' An empty month gives 0, which the navigation keys and ShowLastRecord treat as
            ' nothing to show.
            lblAllSerial.Text = CuttingsTable.Rows.Count
        Catch ex As Exception
            ' Check If tbl Exist
            If doesTableExist(ModuleIds.DFAdvanceTableName) = False Then
                ' Table Create
                ModuleConnection.CreateNewTableAdvance()
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks only the date, amount and approved-by fields. The ID box is opened by btnNew and
    ''' btnSearch and the received-by box by AccountOpenTest; Save's edit branch depends on the ID
    ''' box staying read-only.
    ''' </summary>
    Sub EditModeTrue()
        dtpDeductionDate.Enabled = True
        txtDeductionAmount.ReadOnly = False
        txtApprovedBy.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Locks every entry field for viewing, the ID box and received-by box included.
    ''' </summary>
    Sub EditModeFalse()
        dtpDeductionDate.Enabled = False
        txtDeductionAmount.ReadOnly = True
        txtApprovedBy.ReadOnly = True
        txtIdCardNumber.ReadOnly = True
        ComboBoxReceivedBy.Enabled = False
    End Sub
    ''' <summary>
    ''' Shows the CuttingsTable row at IndexCutting and ignores its argument, so callers must set
    ''' IndexCutting first. It puts the form back in viewing mode before filling the fields, so the
    ''' ID-box TextChanged handler ignores the change. Columns used: 0 serial, 1 ID, 2 date, 3
    ''' amount, 4 approved by, 5 paid by.
    ''' </summary>
    Sub ShowDataCutting(position As Integer)
        ClearForm()
        EditModeFalse()
        OldModeCutAdvance = True
        NewModeCutAdvance = False
        SearchModeCutAdvance = False
        EditModeCutAdvance = False

        If CuttingsTable.Rows.Count > 0 Then
            ' Column 0 is the serial that Update and Delete later use as the row key.
            txtSerialNumber.Text = CuttingsTable.Rows(IndexCutting)(0)
            lblSerialNo.Text = IndexCutting + 1
            ' The shared live ID is set to the shown record, and the name query below reads it.
            ModuleIds.DFAdvanceCutLiveId = CuttingsTable.Rows(IndexCutting)(1)
            txtIdCardNumber.Text = ModuleIds.DFAdvanceCutLiveId
            ' The date fits the picker because ClearForm has just limited it to the selected
            ' month, and CuttingsTable holds only that month's rows.
            dtpDeductionDate.Value = Convert.ToDateTime(CuttingsTable.Rows(IndexCutting)(2))
            ' Stored deductions are negative; -25 is shown as 25.000.
            txtDeductionAmount.Text = Math.Abs(Convert.ToDouble(CuttingsTable.Rows(IndexCutting)(3)))
            txtDeductionAmount.Text = Format(Val(txtDeductionAmount.Text), "0.000")
            ComboBoxReceivedBy.Text = CuttingsTable.Rows(IndexCutting)(5)
            txtApprovedBy.Text = CuttingsTable.Rows(IndexCutting)(4)
            Try
                Dim cmd As OleDbCommand = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                cmd.Parameters.AddWithValue("@id", ModuleIds.DFAdvanceCutLiveId)
                Dim tbl As New DataTable
                ModuleConnection.ConnectOledb()
                tbl.Clear()
                tbl.Load(cmd.ExecuteReader)
                ModuleConnection.DisConnectOledb()
                If tbl.Rows.Count > 0 Then
                    txtName.Text = tbl.Rows(0)(1).ToString
                Else
                    txtName.Text = Nothing
                End If

            Catch ex As Exception
            End Try
        End If
        ' The photo loads after the TimerWait countdown. ImgTime is not reset here, so fast
        ' navigation keeps one countdown running, and the photo loads for whichever ID is shown
        ' when it ends.
        TimerWait.Start()
    End Sub
    ''' <summary>
    ''' Reads the photo bytes for the ID passed as the worker argument from the backup database's
    ''' images table. A missing row or a null image makes the read or the cast throw, which leaves
    ''' Rimage as Nothing.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Try
            Rimage = Nothing
            Dim cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
            cn1.Open()
            Dim cmd As New OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=@id", cn1)
            cmd.Parameters.AddWithValue("@id", CStr(e.Argument))
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            dr.Read()
            Dim imageFile() As Byte = CType(dr("StaffImg"), Byte())
            ' The MemoryStream is not closed. An Image created by FromStream needs its stream to
            ' stay open for as long as the image is used.
            Dim imgstream As New MemoryStream(imageFile)
            Dim img As Image = Image.FromStream(imgstream, True)
            Rimage = img
            cn1.Close()
        Catch ex As Exception
            Rimage = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Shows whatever image DoWork left, which clears the box when there was none.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Counting from 10, the photo load starts on the eleventh tick. The ID is read from the ID box
    ''' when the countdown ends, not when it began.
    ''' </summary>
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        If ImgTime > 0 Then
            ImgTime -= 1
        Else
            TimerWait.Stop()
            ImgTime = 10
            ' A worker still busy with the previous photo is not started again; the box is cleared
            ' instead.
            If BackgroundWorkerStaffImage.IsBusy = True Then
                BackgroundWorkerStaffImage.Dispose()
                Rimage = Nothing
                PictureBoxStaffImage.Image = Nothing
            Else
                PictureBoxStaffImage.Image = Nothing : BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the selected month's last deduction. On the first call it also clears the summary and
    ''' starts the totals countdown; the nested call does the reload and display, and this call then
    ''' repeats them. Example: three deductions set IndexCutting to 2 and lblSerialNo to 3, and an
    ''' empty month leaves the form cleared.
    ''' </summary>
    Sub ShowLastRecord()
        If ShowOneTime > 0 Then
            ShowOneTime = 0
            AdvanceDetailsClearForm()
            ShowLastRecord()
            WaitTotaladvTime = 5
            If TimerWaitTotal.Tag = False Then
                TimerWaitTotal.Start()
            End If
        End If
        CountRecords()
        If lblAllSerial.Text.Length > 0 Then
            If Val(lblAllSerial.Text) > 0 Then
                If Val(lblAllSerial.Text) > 0 Then
                    ClearForm()
                    IndexCutting = Val(lblAllSerial.Text) - 1
                    ShowDataCutting(IndexCutting)
                Else
                    ClearForm()
                End If
            Else
                ClearForm()
            End If
        Else
            ClearForm()
        End If
    End Sub

    ''' <summary>
    ''' Function keys press the matching buttons, so those buttons' own mode checks still apply.
    ''' Shift with F, L, B or N moves to the first, last, previous or next deduction of the month,
    ''' and only in viewing mode.
    ''' </summary>
    Private Sub AdvanceDeductionForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape closes the form while viewing, goes back to the shown record while searching,
            ' and asks to cancel a new or edited entry.
            If EditModeCutAdvance = False And NewModeCutAdvance = False And SearchModeCutAdvance = False And OldModeCutAdvance = True Then
                Me.Close()
            ElseIf EditModeCutAdvance = False And NewModeCutAdvance = False And SearchModeCutAdvance = True And OldModeCutAdvance = False Then
                ShowDataCutting(IndexCutting)
            ElseIf SearchModeCutAdvance = False And OldModeCutAdvance = False And EditModeCutAdvance = True Or NewModeCutAdvance = True Then
                btnCancel.PerformClick()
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
            btnNew.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        ' ----------F
        If e.KeyCode = Keys.F AndAlso e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeCutAdvance = True Then
                ' Each move reloads the count first, so it follows rows added or removed since the
                ' last load. A move that cannot go further beeps. Example with 4 rows at index 3:
                ' Shift+N beeps and Shift+B shows index 2.
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexCutting > 0 Then
                        IndexCutting = 0
                        ShowDataCutting(IndexCutting)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        ' ----------L
        If e.KeyCode = Keys.L AndAlso e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeCutAdvance = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' Jumps to the last row unless it is already shown.
                    If IndexCutting < Val(lblAllSerial.Text) - 1 Then
                        IndexCutting = Val(lblAllSerial.Text) - 1
                        ShowDataCutting(IndexCutting)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        ' ----------B
        If e.KeyCode = Keys.B AndAlso e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeCutAdvance = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexCutting > 0 Then
                        IndexCutting = IndexCutting - 1
                        ShowDataCutting(IndexCutting)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        ' ----------N
        If e.KeyCode = Keys.N AndAlso e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeCutAdvance = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexCutting < Val(lblAllSerial.Text) - 1 Then
                        IndexCutting = IndexCutting + 1
                        ShowDataCutting(IndexCutting)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searching can start only from viewing mode. It empties the form and opens the ID box, so
    ''' pressing Enter there reports that staff member's balance.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If EditModeCutAdvance = False And NewModeCutAdvance = False And SearchModeCutAdvance = False And OldModeCutAdvance = True Then
            OldModeCutAdvance = False
            EditModeCutAdvance = False
            SearchModeCutAdvance = True
            NewModeCutAdvance = False
            ClearForm()
            txtIdCardNumber.Enabled = True
            txtIdCardNumber.ReadOnly = False
            txtIdCardNumber.Focus()
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Leaving new or edit mode asks first and discards the unsaved fields, while leaving search
    ''' does not ask. Both then show the record at IndexCutting again.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If EditModeCutAdvance = True Or NewModeCutAdvance = True Then
            Dim dr As New DialogResult
            dr = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.No Then
                Exit Sub
            Else
                EditModeCutAdvance = False
                NewModeCutAdvance = False
                OldModeCutAdvance = True
                SearchModeCutAdvance = False
                ClearForm()
                ShowDataCutting(IndexCutting)
            End If
        ElseIf SearchModeCutAdvance = True Then
            EditModeCutAdvance = False
            NewModeCutAdvance = False
            OldModeCutAdvance = True
            SearchModeCutAdvance = False
            ShowDataCutting(IndexCutting)
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Editing needs viewing mode and a shown record. An empty month leaves lblSerialNo blank, so
    ''' the button does nothing then. Approved-by is filled with the login name, and AccountOpenTest
    ''' decides whether the received-by box is open.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If EditModeCutAdvance = False And SearchModeCutAdvance = False And OldModeCutAdvance = True And NewModeCutAdvance = False Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    OldModeCutAdvance = False
                    EditModeCutAdvance = True
                    SearchModeCutAdvance = False
                    NewModeCutAdvance = False
                    EditModeTrue()
                    txtApprovedBy.Text = AdminLoginName
                    txtDeductionAmount.Focus()
                    AccountOpenTest()
                Else
                    MessageBox.Show("Please add the first record!", " Advance Deduction Records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A new entry starts from an empty form, with the date set to today's day in the selected
    ''' month and the ID box open. Save later requires the ID to have turned green in TextChanged.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If EditModeCutAdvance = False And NewModeCutAdvance = False And SearchModeCutAdvance = False And OldModeCutAdvance = True Then
            EditModeCutAdvance = False
            NewModeCutAdvance = True
            OldModeCutAdvance = False
            SearchModeCutAdvance = False
            ClearForm()
            EditModeTrue()
            MaxMinDateSet()
            txtIdCardNumber.Focus()
            txtIdCardNumber.ReadOnly = False
            txtApprovedBy.Text = AdminLoginName
            lblSerialNo.Text = Nothing
        ElseIf EditModeCutAdvance = False And NewModeCutAdvance = True And SearchModeCutAdvance = False And OldModeCutAdvance = False Then
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Limits the deduction date picker to the selected month and sets it to today's day number in
    ''' that month, cut to the month's length. The date is built from the zero DateTime by adding
    ''' days, then months, then years. Example: today is the 31st and April 2024 is selected, so the
    ''' day is 30; 1 January of year 1 plus 29 days, 3 months and 2023 years gives 30 April 2024.
    ''' </summary>
    Sub MaxMinDateSet()
        Dim Today As Integer = Date.Today.Day
        Dim FindLastDayOfMonth As Integer = LastDayOfMonth(dtpMonthYear.Value.Date).Day
        If Today > FindLastDayOfMonth Then
            Today = FindLastDayOfMonth
        End If
        Dim InsertDateTime As New DateTime
        InsertDateTime = InsertDateTime.AddDays(Today - 1)
        InsertDateTime = InsertDateTime.AddMonths(dtpMonthYear.Value.Month - 1)
        InsertDateTime = InsertDateTime.AddYears(dtpMonthYear.Value.Year - 1)
        ' MaxDate cannot be set below the current MinDate, nor MinDate above the current MaxDate.
        ' Setting MaxDate first works when moving to a later month; moving to an earlier one
        ' throws, and the catch sets the two bounds in the opposite order.
        Try
            dtpDeductionDate.MaxDate = LastDayOfMonth(InsertDateTime)
            dtpDeductionDate.MinDate = FirstDayOfMonth(InsertDateTime)
            dtpDeductionDate.Value = InsertDateTime
        Catch ex As Exception
            dtpDeductionDate.MinDate = FirstDayOfMonth(InsertDateTime)
            dtpDeductionDate.MaxDate = LastDayOfMonth(InsertDateTime)
            dtpDeductionDate.Value = InsertDateTime
        End Try
    End Sub


    ''' <summary>
    ''' Save works only in new or edit mode; any other mode plays a sound. Both branches compare the
    ''' deduction with the staff member's outstanding total in the advance grid. That total leaves
    ''' out the selected month's deductions, and the grid must have finished loading.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Checks run in order and stop at the first failure: ID, amount, approved-by of at least 4
        ' characters, an amount of at least 1, a staff name found for the ID, and a received-by
        ' choice.
        If EditModeCutAdvance = False And NewModeCutAdvance = True And SearchModeCutAdvance = False And OldModeCutAdvance = False Then
            If Not txtIdCardNumber.Text.Length >= 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus()
            ElseIf Not txtDeductionAmount.Text.Length >= 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
            ElseIf Not txtApprovedBy.Text.Length >= 4 Then
                MessageBox.Show("Please enter approved by Name ?" + vbCrLf + "Minimum name length 4 digits")
                txtApprovedBy.Focus()
            ElseIf Not Val(txtDeductionAmount.Text) >= 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
            ElseIf Not txtName.Text.Length >= 1 Then
                MessageBox.Show("invalid Id Card Number!")
                txtIdCardNumber.Focus()
            ElseIf Not ComboBoxReceivedBy.Text.Length >= 1 Then
                MessageBox.Show("Received By Empty Found!")
                ComboBoxReceivedBy.Focus()
            Else
                ' Green means TextChanged found this ID in the staff records table.
                If txtIdCardNumber.ForeColor = Color.Green Then
                    ModuleIds.DFAdvanceCutLiveId = txtIdCardNumber.Text
                    Dim CutAmount As Double = Convert.ToDouble(txtDeductionAmount.Text)
                    ' Negates the amount for storage: 25 - (25 + 25) = -25.
                    CutAmount = CutAmount - (CutAmount + CutAmount)
                    Try
                        ' Check that the advance amount covers the deduction
                        Dim ChkFind As Boolean = False
                        Dim ChkAmount As Double = 0
                        ' An ID missing from the grid either has nothing outstanding or the grid
                        ' has not loaded yet; both lead to the invalid-ID message below.
                        For i = 0 To dgvAllAdvanceList.RowCount - 1
                            ChkFind = False
                            If txtIdCardNumber.Text = dgvAllAdvanceList.Rows(i).Cells(0).Value.ToString Then
                                ChkAmount = 0
                                ChkAmount = Convert.ToDouble(dgvAllAdvanceList.Rows(i).Cells(3).Value)
                                ChkFind = True
                                Exit For
                            End If
                        Next
                        If ChkFind = True Then
                            ' Example: with 70 outstanding, a deduction of 80 reports a difference
                            ' of -10 and nothing is saved.
                            If Val(Math.Abs(CutAmount)) > ChkAmount Then
                                MessageBox.Show("This Staff Total Advance Amount Of : " & ChkAmount & vbCrLf & " Total Advance Deduction Amount Of : " & Math.Abs(CutAmount) & vbCrLf & " Different Amount Of : " & ChkAmount - Math.Abs(CutAmount) & "", "Wrong deduction in advance amount!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                ' One deduction per staff member per month: any negative row for
                                ' this ID in the deduction date's month blocks the insert.
                                Dim Chk As Boolean = True
                                Try
                                    Dim ChkLast As New DataTable
                                    ChkLast.Clear()
                                    Dim cmd As OleDbCommand = New OleDbCommand("select * from " + ModuleIds.DFAdvanceTableName + " where AdvanceDate Between @dt1 And @dt2 And IdCardNumber =@id ", ModuleConnection.conDBM)
                                    ' The month comes from the deduction date, which the picker
                                    ' keeps inside the selected month.
                                    cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpDeductionDate.Value.Date)
                                    cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpDeductionDate.Value.Date)
                                    cmd.Parameters.AddWithValue("@id", ModuleIds.DFAdvanceCutLiveId)
                                    ModuleConnection.ConnectOledb()
                                    ChkLast.Load(cmd.ExecuteReader)
                                    ModuleConnection.DisConnectOledb()
                                    If ChkLast.Rows.Count > 0 Then
                                        For i = 0 To ChkLast.Rows.Count - 1
                                            Dim Prev_Month_Cutting_Advance As Double = ChkLast.Rows(i)(3)
                                            If Prev_Month_Cutting_Advance < 0 Then
                                                Chk = False
                                            End If
                                        Next
                                    End If
                                Catch ex As Exception
                                    MsgBox("Duplicate Entry Testing Error Found ! " & vbCrLf & ex.Message)
                                    Exit Sub
                                End Try
                                If Chk = True Then
                                    Try
                                        ' Parameters are matched by position, so they are added in
                                        ' the column order of the VALUES list. ApprovedBy is
                                        ' stored as the login name plus the current time; the
                                        ' approved-by box only has to pass the length check.
                                        Dim cmd As New OleDbCommand("insert into " + ModuleIds.DFAdvanceTableName + " (IdCardNumber, AdvanceDate, AdvanceAmount, PaidBy, ApprovedBy) values (@va1, @va2, @va3, @va4, @va5) ", ModuleConnection.conDBM)
                                        cmd.Parameters.AddWithValue("@va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                                        cmd.Parameters.AddWithValue("@va2", OleDbType.DBDate).Value = dtpDeductionDate.Value.Date
                                        cmd.Parameters.AddWithValue("@va3", OleDbType.Double).Value = CutAmount
                                        cmd.Parameters.AddWithValue("@va4", OleDbType.VarChar).Value = ComboBoxReceivedBy.Text
                                        cmd.Parameters.AddWithValue("@va5", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                                        ModuleConnection.ConnectOledb()
                                        cmd.ExecuteNonQuery()
                                        ModuleConnection.DisConnectOledb()
                                        MsgBox("Saved Successfully")
                                        ' Reload All Data
                                        AdvanceDetailsClearForm()
                                        ShowLastRecord()
                                        WaitTotaladvTime = 5
                                        If TimerWaitTotal.Tag = False Then
                                            TimerWaitTotal.Start()
                                        End If
                                    Catch ex As Exception
                                        MsgBox("Saving Error Found ! : " & ex.Message)
                                        Exit Sub
                                    End Try
                                Else
                                    MessageBox.Show("Advance has already been Deducted on this Month" & vbCrLf & "Advance cutting of this staff is being done again" & vbCrLf & "Please check the advance deduction date", "Advance deduction cannot be done again this month", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    dtpDeductionDate.Focus()
                                    Exit Sub
                                End If
                            End If
                        Else
                            MessageBox.Show("This ID number is invalid!" + vbCrLf + "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Catch ex As Exception
                        MsgBox("Deduction Amount Testing Error Found ! " & ex.Message)
                        Exit Sub
                    End Try
                Else
                    MessageBox.Show("invalid Id Card Number!")
                    txtIdCardNumber.Focus()
                End If
            End If

        ElseIf EditModeCutAdvance = True And NewModeCutAdvance = False And SearchModeCutAdvance = False And OldModeCutAdvance = False Then
            ' The edit branch expects the ID box to be read-only, as btnEdit leaves it; otherwise
            ' the update is refused.
            If txtIdCardNumber.ReadOnly = False Then
                MessageBox.Show("The update command is invalid!")
                txtIdCardNumber.Focus()
            ElseIf Not txtDeductionAmount.Text.Length >= 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
            ElseIf Not txtApprovedBy.Text.Length >= 4 Then
                MessageBox.Show("Please enter approved by Name ?" + vbCrLf + "Minimum name length 4 digits")
                txtApprovedBy.Focus()
            ElseIf Not Val(txtDeductionAmount.Text) >= 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
            ElseIf Not txtIdCardNumber.Text.Length >= 1 Then
                MessageBox.Show("invalid Id Card Number!")
                txtIdCardNumber.Focus()
            ElseIf Not ComboBoxReceivedBy.Text.Length >= 1 Then
                MessageBox.Show("Received By Empty Found!")
                ComboBoxReceivedBy.Focus()
            Else
                ModuleIds.DFAdvanceCutLiveId = txtIdCardNumber.Text
                Dim CutAmount As Double = Convert.ToDouble(txtDeductionAmount.Text)
                CutAmount = CutAmount - (CutAmount + CutAmount)
                Try
                    ' Check that the advance amount covers the deduction
                    Dim ChkFind As Boolean = False
                    Dim ChkAmount As Double = 0
                    ' Same limit check as for a new entry, without the once-a-month test. The
                    ' shown record is dated in the selected month, whose deductions the grid total
                    ' leaves out, so the old amount is not counted against the new one.
                    If dgvAllAdvanceList.Rows.Count > 0 Then
                        For i = 0 To dgvAllAdvanceList.RowCount - 1
                            If ModuleIds.DFAdvanceCutLiveId = dgvAllAdvanceList.Rows(i).Cells(0).Value Then
                                ChkAmount = 0
                                ChkAmount = Convert.ToDouble(dgvAllAdvanceList.Rows(i).Cells(3).Value)
                                ChkFind = True
                                Exit For
                            End If
                        Next
                        If ChkFind = True Then
                            ChkAmount = ChkAmount
                            Dim NewCutAmount As Double = Math.Abs(CutAmount)
                            If NewCutAmount > ChkAmount Then
                                MessageBox.Show("This Staff Total Advance Amount Of : " & ChkAmount & vbCrLf & " Total Advance Deduction Amount Of : " & NewCutAmount & vbCrLf & " Different Amount Of : " & Val(NewCutAmount - ChkAmount) & vbCrLf, "Wrong deduction in advance amount!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("No Advance Amount Showing ?", "The ID number is entered incorrectly", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        ' With an empty advance grid the limit is 0, and the amount has already
                        ' passed the at-least-1 check, so this path refuses every time.
                        ChkAmount = 0
                        Dim NewCutAmount As Double = Math.Abs(CutAmount)
                        If NewCutAmount > ChkAmount Then
                            MessageBox.Show("This Staff Total Advance Amount Of : " & ChkAmount & vbCrLf & " Total Advance Deduction Amount Of : " & NewCutAmount & vbCrLf & " Different Amount Of : " & Val(NewCutAmount - ChkAmount) & vbCrLf, "Wrong deduction in advance amount!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    MsgBox("Deduction Amount Testing Error Found ! " & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' The serial goes through Convert.ToInt32, so only a number is put into the
                    ' SQL text. The four parameters are matched by position and follow the order
                    ' of the SET list.
                    Dim cmd As OleDbCommand = New OleDbCommand("update " + ModuleIds.DFAdvanceTableName + " set AdvanceDate=@AdDate, AdvanceAmount=@AdAmt, PaidBy=@PaidBy, ApprovedBy=@ApprovedBy where SerialNo=" & Convert.ToInt32(txtSerialNumber.Text) & " ", ModuleConnection.conDBM)
                    cmd.Parameters.AddWithValue("@AdDate", OleDbType.DBDate).Value = dtpDeductionDate.Value.Date
                    cmd.Parameters.AddWithValue("@AdAmt", OleDbType.Double).Value = CutAmount
                    cmd.Parameters.AddWithValue("@PaidBy", OleDbType.VarChar).Value = ComboBoxReceivedBy.Text
                    cmd.Parameters.AddWithValue("@ApprovedBy", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                    ModuleConnection.ConnectOledb()
                    cmd.ExecuteNonQuery()
                    ModuleConnection.DisConnectOledb()
                    MsgBox("Update Successfully")
                    CountRecords()
                    ' A date moved out of the month leaves fewer rows, so the last one is shown.
                    If IndexCutting >= CuttingsTable.Rows.Count Then IndexCutting = CuttingsTable.Rows.Count - 1
                    ShowDataCutting(IndexCutting)
                    ' Restarts the countdown without clearing the summary, so the grids keep their
                    ' old rows until both workers refill them.
                    WaitTotaladvTime = 5
                    If TimerWaitTotal.Tag = False Then
                        TimerWaitTotal.Start()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Udating Error Found ! " & vbCrLf & ex.Message)
                End Try
            End If

        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Outside viewing mode, colours the ID box by whether the typed ID is in the staff records
    ''' table: green (and the name filled) when found, red when not, black when empty. Each
    ''' keystroke reloads every ID and scans for an exact string match. Save and the Enter handler
    ''' act only on green, and setting txtName reruns AccountOpenTest in new or edit mode.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        If OldModeCutAdvance = False Then
            Try
                If txtIdCardNumber.Text.Length > 0 Then
                    Dim txt As String = txtIdCardNumber.Text.ToString
                    Dim cmd As New OleDbCommand("select IdCardNumber from " + ModuleIds.DFRecordsTblName + " ", ModuleConnection.conDBM)
                    Dim tbl As New DataTable
                    tbl.Clear()
                    ModuleConnection.ConnectOledb()
                    tbl.Load(cmd.ExecuteReader)
                    ModuleConnection.DisConnectOledb()
                    Dim ChkBoolean As Boolean = False
                    Dim ChkString As String
                    If tbl.Rows.Count > 0 Then
                        For i = 0 To tbl.Rows.Count - 1
                            ChkString = Nothing
                            ChkString = tbl.Rows(i)(0).ToString
                            If ChkString = txt Then
                                ChkBoolean = True
                                Exit For
                            Else
                                ChkBoolean = False
                            End If
                        Next
                        If ChkBoolean = True Then
                            txtIdCardNumber.ForeColor = Color.Green
                            ' get idCard data name
                            Try
                                Dim cmdID As OleDbCommand = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                                cmdID.Parameters.AddWithValue("@id", txtIdCardNumber.Text)
                                Dim tblID As New DataTable
                                ModuleConnection.ConnectOledb()
                                tblID.Clear()
                                tblID.Load(cmdID.ExecuteReader)
                                ModuleConnection.DisConnectOledb()
                                If tblID.Rows.Count > 0 Then
                                    txtName.Text = tblID.Rows(0)(1).ToString
                                Else
                                    txtName.Text = Nothing
                                End If

                            Catch ex As Exception
                            End Try
                        Else
                            txtName.Text = Nothing
                            txtIdCardNumber.ForeColor = Color.Red
                        End If
                    Else
                        txtName.Text = Nothing
                        txtIdCardNumber.ForeColor = Color.Red
                    End If
                Else
                    txtIdCardNumber.ForeColor = Color.Black
                End If
            Catch ex As Exception
                MsgBox("Match Id Color Error Found ! " & vbCrLf & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter in the ID box reports the staff balance in search mode and moves to the next control
    ''' otherwise.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If EditModeCutAdvance = False And OldModeCutAdvance = False And SearchModeCutAdvance = True And NewModeCutAdvance = False Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    txtIdCardNumber.Focus()
                    Exit Sub
                End If
                If txtIdCardNumber.ForeColor = Color.Green Then
                    ModuleIds.DFAdvanceCutLiveId = txtIdCardNumber.Text
                    Dim tbl As New DataTable
                    Try
                        ' Unlike the advance grid, this balance adds every row up to the end of
                        ' the selected month, that month's deductions included. Example: +100, -30
                        ' and -20 give 50.000 left.
                        Dim cmd As OleDbCommand = New OleDbCommand("select * from " + ModuleIds.DFAdvanceTableName + " where AdvanceDate Between @dt1 And @dt2 And IdCardNumber=@id order by SerialNo ASC", ModuleConnection.conDBM)
                        cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                        cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value)
                        cmd.Parameters.AddWithValue("@id", ModuleIds.DFAdvanceCutLiveId)
                        tbl.Clear()
                        ModuleConnection.ConnectOledb()
                        tbl.Load(cmd.ExecuteReader)
                        ModuleConnection.DisConnectOledb()
                    Catch ex As Exception
                        MsgBox("MisMatch2 : " & ex.Message)
                        Exit Sub
                    End Try
                    If tbl.Rows.Count > 0 Then
                        Dim Advance As Double = 0
                        For i = 0 To tbl.Rows.Count - 1
                            Advance = Advance + Convert.ToDouble(tbl.Rows(i)(3))
                        Next
                        ' Positive means advance still owed, negative means more was deducted than
                        ' advanced, and zero means settled.
                        If Advance > 0 Then
                            MsgBox("This employee has " & Format(Val(Advance), "0.000") & " riyals left")
                        ElseIf Advance < 0 Then
                            MsgBox("" & Format(Val(Advance), "0.000") & " riyals more advance has been taken from this employee")
                        Else
                            MsgBox("This user proceeds to the end! " & vbCrLf & " Remaining Amounts : " & Format(Val(Advance), "0.000") & "")
                        End If
                    Else
                        ' With no advance rows, only the staff name is looked up and shown.
                        Dim StaffName As String = Nothing
                        Try
                            Dim cmdID As OleDbCommand = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                            cmdID.Parameters.AddWithValue("@id", ModuleIds.DFAdvanceCutLiveId)
                            Dim tblID As New DataTable
                            ModuleConnection.ConnectOledb()
                            tblID.Clear()
                            tblID.Load(cmdID.ExecuteReader)
                            ModuleConnection.DisConnectOledb()
                            If tblID.Rows.Count > 0 Then
                                StaffName = tblID.Rows(0)(1).ToString
                            Else
                                StaffName = Nothing
                            End If
                        Catch ex As Exception
                        End Try
                        MsgBox("This employee has never made any advance transactions" & vbCrLf & "Name : " & StaffName)
                    End If
                Else
                    MsgBox("Wrong Id Card Number !")
                    txtIdCardNumber.Focus()
                End If
            End If
        ElseIf EditModeCutAdvance = False And OldModeCutAdvance = False And SearchModeCutAdvance = False And NewModeCutAdvance = True Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Exit Sub
                End If
                If NewModeCutAdvance = False Then
                    If txtIdCardNumber.ForeColor = Color.Green Then
                        Dim ChkLast As New DataTable
                        ModuleIds.DFAdvanceCutLiveId = txtIdCardNumber.Text
                        Try
                            Dim cmd As OleDbCommand = New OleDbCommand("select IdCardNumber from " + ModuleIds.DFAdvanceTableName + " where IdCardNumber = @id", ModuleConnection.conDBM)
                            cmd.Parameters.AddWithValue("@id", ModuleIds.DFAdvanceCutLiveId)
                            ChkLast.Clear()
                            ModuleConnection.ConnectOledb()
                            ChkLast.Load(cmd.ExecuteReader)
                            ModuleConnection.DisConnectOledb()
                        Catch ex As Exception
                            MsgBox("MisMatch1 : " & ex.Message)
                            Exit Sub
                        End Try
                        If ChkLast.Rows.Count > 0 Then
                            Try
                                If tblThisMonthCuttingTable.Rows.Count > 0 Then
                                End If
                                IndexCutting = CInt("")
                                ShowDataCutting(IndexCutting)
                            Catch ex As Exception
                                MsgBox("MisMatch2 : " & ex.Message)
                                Exit Sub
                            End Try
                        Else
                            MsgBox("There are no advance transactions for this employee")
                        End If
                    Else
                        MsgBox("Wrong Id Card Number!")
                        txtIdCardNumber.Focus()
                    End If
                Else
                    ' In new mode Enter moves focus to the next control.
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
                End If

            End If
        Else
            ' In viewing and edit mode Enter also moves focus to the next control.
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleting works only while viewing a saved record, identified by a serial above zero.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If OldModeCutAdvance = True Then
            If txtSerialNumber.Text.Length > 0 Then
                If Val(txtSerialNumber.Text) > 0 Then
                    DeleteRecord()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deleting needs a confirmation, the DeleteRecords setting switched on, and the delete
    ''' password typed into the InputBox. A cancelled InputBox returns an empty string, which only
    ''' beeps. After the row is removed the form reloads as after a save; a failed delete exits
    ''' without a message.
    ''' </summary>
    Sub DeleteRecord()
        Dim dr As New DialogResult
        dr = MessageBox.Show("Do you want to Delete this record? " & vbCrLf & "Name : " & txtName.Text, "Confirmation of deletion?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If dr = DialogResult.No Then
            Exit Sub
        Else
            If My.Settings.DeleteRecords = False Then
                MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim Pass As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
            If Pass.Length <= 0 Then
                System.Media.SystemSounds.Beep.Play()
            Else
                If Pass = AdminDeletePass Then
                    Try
                        ' The row is found by the serial shown in the form, the key taken from
                        ' column 0 of CuttingsTable.
                        Dim cmd As New OleDbCommand("delete from " + ModuleIds.DFAdvanceTableName + " where SerialNo=@Va1", ModuleConnection.conDBM)
                        cmd.Parameters.Add("@Va1", OleDbType.Integer).Value = Convert.ToInt32(txtSerialNumber.Text)
                        ModuleConnection.ConnectOledb()
                        cmd.ExecuteNonQuery()
                        ModuleConnection.DisConnectOledb()
                        ClearForm()
                        MsgBox("Deleted Successfully")
                        AdvanceDetailsClearForm()
                        ShowLastRecord()
                        WaitTotaladvTime = 5
                        If TimerWaitTotal.Tag = False Then
                            TimerWaitTotal.Start()
                        End If
                    Catch ex As Exception
                        Exit Sub
                    End Try
                Else
                    MsgBox("Wrong Password")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter formats a positive amount to three decimals in new or edit mode, so 25 becomes 25.000,
    ''' then moves focus on.
    ''' </summary>
    Private Sub txtDeductionAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDeductionAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If EditModeCutAdvance = True Or NewModeCutAdvance = True Then
                    If txtDeductionAmount.Text.Length > 0 Then
                        If Val(txtDeductionAmount.Text) > 0 Then
                            txtDeductionAmount.Text = Format(Val(txtDeductionAmount.Text), "0.000")
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtApprovedBy_KeyDown(sender As Object, e As KeyEventArgs) Handles txtApprovedBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the first tick stops the timer, then focuses the form if it is visible or shows it
    ''' otherwise.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            ' Show runs Load, which sets the form up for the current month.
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace, and the culture's decimal separator only while the box has
    ''' none: with a point separator, 12.5 is accepted and a second point is rejected.
    ''' </summary>
    Private Sub txtDeductionAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDeductionAmount.KeyPress
        Dim decSep As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
        (e.KeyChar = decSep And sender.Text.IndexOf(decSep) = -1))
    End Sub

    ''' <summary>
    ''' In new mode, double-clicking a staff row copies its ID into the ID box, which runs the usual
    ''' ID check and name lookup.
    ''' </summary>
    Private Sub dgvAllAdvanceList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvAllAdvanceList.CellMouseDoubleClick
        If EditModeCutAdvance = False And NewModeCutAdvance = True Then
            txtIdCardNumber.Text = dgvAllAdvanceList.SelectedRows(0).Cells(0).Value
        End If
    End Sub

    ''' <summary>
    ''' Same as the advance grid, but picks the ID from this month's deductions.
    ''' </summary>
    Private Sub DdvAdvanceDeductionListThisMonth_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DdvAdvanceDeductionListThisMonth.CellMouseDoubleClick
        If EditModeCutAdvance = False And NewModeCutAdvance = True Then
            txtIdCardNumber.Text = DdvAdvanceDeductionListThisMonth.SelectedRows(0).Cells(0).Value
        End If
    End Sub
    ''' <summary>
    ''' Sets the received-by box from the staff member's card record. Index 0 can be chosen only
    ''' when the card is active (ActiveStatus is not No) and expires at least 7 days after today. A
    ''' missing row, an inactive or soon-expiring card, or any error selects index 1 and locks the
    ''' box.
    ''' </summary>
    Public Sub AccountOpenTest()
        Try
            Dim cmd As OleDbCommand = New OleDbCommand("select IdCardNumber, ExpiryDate, ActiveStatus from " + ModuleIds.DFAtmCardsTableName + " where IdCardNumber = @id", ModuleConnection.conDBM)
            cmd.Parameters.AddWithValue("@id", txtIdCardNumber.Text)
            ModuleConnection.ConnectOledb()
            Dim reader As OleDbDataReader = cmd.ExecuteReader()
            reader.Read()
            ' HasRows does not depend on the Read call above it, so an ID with no card row still
            ' reaches the Else branch.
            If reader.HasRows Then
                If reader("ActiveStatus") = "No" Then
                    ComboBoxReceivedBy.SelectedIndex = 1
                    ComboBoxReceivedBy.Enabled = False
                Else
                    Dim DateToday As Date = Date.Today
                    Dim a2Monthday As Date = DateToday.Date
                    a2Monthday = a2Monthday.AddDays(7)
                    Dim cardExpireDate As Date = Convert.ToDateTime(reader("ExpiryDate"))
                    ' An active card must expire at least 7 days after today: with today the 10th,
                    ' expiry on the 17th allows SALARY, and expiry on the 16th forces CASH.
                    If cardExpireDate >= a2Monthday Then
                        ComboBoxReceivedBy.SelectedIndex = 0
                        ComboBoxReceivedBy.Enabled = True
                    Else
                        ComboBoxReceivedBy.SelectedIndex = 1
                        ComboBoxReceivedBy.Enabled = False
                    End If

                End If
            Else
                ComboBoxReceivedBy.SelectedIndex = 1
                ComboBoxReceivedBy.Enabled = False
            End If
            ' The reader is closed before the shared connection is released; the catch releases
            ' the connection on failure.
            reader.Close() : ModuleConnection.DisConnectOledb()
        Catch ex As Exception
            ModuleConnection.DisConnectOledb()
            ComboBoxReceivedBy.SelectedIndex = 1
            ComboBoxReceivedBy.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' In new or edit mode each name change reruns AccountOpenTest, so choosing a valid ID sets the
    ''' received-by option automatically.
    ''' </summary>
    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        If EditModeCutAdvance = True Or NewModeCutAdvance = True Then
            AccountOpenTest()
        End If
    End Sub
End Class

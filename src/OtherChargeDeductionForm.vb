' Keeps a monthly ledger of other charges per staff id card in an Access database, and lets the
' user browse, search, add, edit and delete a month's deductions. Positive amounts are charges and
' negative amounts are deductions. Picking a month reloads the browse list and starts a countdown.
' When the countdown ends, one background worker sums each id's open balance, and its completion
' starts a second worker that sums the month's deductions. Each worker fills a shared DataTable
' that its own completion handler copies into a grid before the labels are totalled. Four mode
' flags gate every button and key.
Imports System.Data.OleDb
Public Class OtherChargeDeductionForm
    ''' <summary>
    ''' Ids with a positive open balance up to the picked month's end. The totals worker writes it
    ''' and its completion handler reads it, so the two never touch it at the same time. Its columns
    ''' are added once in Load.
    ''' </summary>
    Dim tblTotalOtherChargeTable As New DataTable
    ''' <summary>
    ''' Each id's summed deductions dated in the picked month. The deduction worker writes it and
    ''' its completion handler copies it to the this-month grid.
    ''' </summary>
    Dim tblThisMonthCuttingTable As New DataTable
    ''' <summary>
    ''' Ticks left before the totals worker runs. Every reload resets it to 5, so repeated month
    ''' changes push the load back instead of starting several loads.
    ''' </summary>
    Dim WaitTotalOtherChargeTime As Integer = 5
    ''' <summary>
    ''' Staff photo decoded by the image worker and handed to the picture box by that worker's
    ''' completion handler. The two handlers share it as their only link.
    ''' </summary>
    Dim Rimage As Image
    ''' <summary>
    ''' The four mode flags are browse, new, search and edit. Every handler that changes one sets
    ''' all four, so exactly one is True afterwards. The button and key handlers compare all four to
    ''' tell the modes apart.
    ''' </summary>
    Dim OldModeOtherCharge As Boolean
    Dim NewModeOtherCharge As Boolean
    Dim SearchModeOtherCharge As Boolean
    Dim EditModeOtherCharge As Boolean
    ''' <summary>
    ''' Sets browse mode, the columns of the two shared tables and the current month. The workers
    ''' write these tables by index, so the four columns must stay in this order.
    ''' </summary>
    Private Sub OtherChargeDeductionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OldModeOtherCharge = True
        NewModeOtherCharge = False
        SearchModeOtherCharge = False
        EditModeOtherCharge = False
        tblTotalOtherChargeTable.Columns.Add("UniqueIds")
        tblTotalOtherChargeTable.Columns.Add("Remark")
        tblTotalOtherChargeTable.Columns.Add("PaidBy")
        tblTotalOtherChargeTable.Columns.Add("DeductionAmount")
        tblThisMonthCuttingTable.Columns.Add("UniqueIds")
        tblThisMonthCuttingTable.Columns.Add("Remark")
        tblThisMonthCuttingTable.Columns.Add("PaidBy")
        tblThisMonthCuttingTable.Columns.Add("DeductionAmount")
        CountRecords()
        EditModeFalse()
        ' When today differs from the picker's value, this raises ValueChanged. That handler
        ' clears the figures, shows the month's last deduction and starts the countdown that loads
        ' the totals.
        dtpMonthYear.Value = Today
    End Sub

    Private Sub TimerWaitTotal_Tick(sender As Object, e As EventArgs) Handles TimerWaitTotal.Tick
        If WaitTotalOtherChargeTime > 0 Then
            ' The count drops once per tick, so after a reset to 5 the worker starts on the sixth
            ' tick.
            WaitTotalOtherChargeTime -= 1
        Else
            TimerWaitTotal.Stop()
            WaitTotalOtherChargeTime = 5
            ' A still-running load is not restarted. The list is cleared and the countdown starts
            ' again, so the picked month loads once that run ends.
            If BackgroundWorkerTotalOtherCharge.IsBusy = True Then
                BackgroundWorkerTotalOtherCharge.Dispose()
                TimerWaitTotal.Start()
                dgvAllOtherChrageList.Rows.Clear()
                dgvAllOtherChrageList.DataSource = Nothing
                lblTotalOtherChargeAmounts.Text = "0.000"
            Else
                ' Starts the totals load. Its completion handler then chains the deduction load,
                ' so the two workers always run in that order.
                BackgroundWorkerTotalOtherCharge.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds each id's open balance from every record dated between a fixed early start date and
    ''' the last day of the picked month. It uses its own connection, not the shared one. Rows
    ''' arrive in SerialNo order, and select * is read by position: 1 id, 2 date, 3 amount, 5
    ''' remark, 6 paid by. ShowDataCutting reads the same positions. Errors are swallowed, so
    ''' whatever rows were built before a failure still reach the shared table.
    ''' </summary>
    Private Sub BackgroundWorkerTotalOtherCharge_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerTotalOtherCharge.DoWork
        Dim tmpTable3 As New DataTable
        Try
            Dim cn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dt As DataTable
            dt = New DataTable
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            cmd = New OleDbCommand("select * from " & ModuleIds.DFOtherChargeTableName & " where DeductionDate Between @dt1 And @dt2 order by SerialNo ASC", cn)
            ' The Value assigned after AddWithValue replaces the argument passed as its value, so
            ' the date is what is sent. OleDb matches these placeholders by position, not by name.
            cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
            cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
            dt.Clear()
            cn.Open()
            dt.Load(cmd.ExecuteReader)
            cn.Close()
            If dt.Rows.Count > 0 Then
                tmpTable3.Clear()
                tmpTable3.Columns.Add("UniqueIds")
                tmpTable3.Columns.Add("Remark")
                tmpTable3.Columns.Add("PaidBy")
                tmpTable3.Columns.Add("DeductionAmount")
                Dim oldId As String = Nothing
                ' One pass over the rows merges them by id into tmpTable3. An id's entry is
                ' created only by a positive row, so a negative row met before that id's first
                ' positive row is skipped.
                For I = 0 To dt.Rows.Count - 1
                    Dim isNew As Boolean = True
                    oldId = dt.Rows(I).Item(1)
                    If tmpTable3.Rows.Count > 0 Then
                        For R = 0 To tmpTable3.Rows.Count - 1
                            If oldId = tmpTable3.Rows(R).Item(0).ToString Then
                                isNew = False
                                Try
                                    ' A positive row is always added. A negative row is added
                                    ' only when dated in a month before the picked one, so a
                                    ' -30 deduction from an earlier month lowers the running
                                    ' figure by 30.
                                    Dim tmpDate1 As DateTime = Convert.ToDateTime(dt.Rows(I).Item(2))
                                    tmpDate1 = ModuleIds.FirstDayOfMonth(tmpDate1)
                                    If Val(dt.Rows(I).Item(3)) > 0.0 Then
                                        tmpTable3.Rows(R).Item(3) = Val(tmpTable3.Rows(R).Item(3)) + Val(dt.Rows(I).Item(3))
                                    ElseIf tmpDate1 < ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date) Then
                                        tmpTable3.Rows(R).Item(3) = Val(tmpTable3.Rows(R).Item(3)) + Val(dt.Rows(I).Item(3))
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        ' Example for one id with rows +100, then -30 from an earlier month, then
                        ' +20: the first row creates 100, the second lowers it to 70, and the
                        ' third raises it to 90.
                        If isNew = True Then
                            If Val(dt.Rows(I).Item(3)) > 0.0 Then
                                tmpTable3.Rows.Add()
                                tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(0) = dt.Rows(I).Item(1)
                                tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(1) = dt.Rows(I).Item(5)
                                tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(2) = dt.Rows(I).Item(6)
                                tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(3) = dt.Rows(I).Item(3)
                            End If
                        End If
                        isNew = True
                    Else
                        ' The very first row follows the same rule: only a positive amount starts
                        ' the table.
                        If Val(dt.Rows(I).Item(3)) > 0.0 Then
                            tmpTable3.Rows.Add()
                            tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(0) = dt.Rows(I).Item(1)
                            tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(1) = dt.Rows(I).Item(5)
                            tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(2) = dt.Rows(I).Item(6)
                            tmpTable3.Rows(tmpTable3.Rows.Count - 1).Item(3) = dt.Rows(I).Item(3)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        Try
            ' Only ids whose net is above zero reach the shared table. An id whose earlier
            ' deductions cleared its charges, such as +50 then -50, drops out here. Save then
            ' reports no record for that id.
            tblTotalOtherChargeTable.Clear()
            If tmpTable3.Rows.Count > 0 Then
                For T = 0 To tmpTable3.Rows.Count - 1
                    If Val(tmpTable3.Rows(T).Item(3)) > 0.0 Then
                        tblTotalOtherChargeTable.Rows.Add()
                        tblTotalOtherChargeTable.Rows(tblTotalOtherChargeTable.Rows.Count - 1).Item(0) = tmpTable3.Rows(T).Item(0)
                        tblTotalOtherChargeTable.Rows(tblTotalOtherChargeTable.Rows.Count - 1).Item(1) = tmpTable3.Rows(T).Item(1)
                        tblTotalOtherChargeTable.Rows(tblTotalOtherChargeTable.Rows.Count - 1).Item(2) = tmpTable3.Rows(T).Item(2)
                        tblTotalOtherChargeTable.Rows(tblTotalOtherChargeTable.Rows.Count - 1).Item(3) = tmpTable3.Rows(T).Item(3)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the totals table into the all-charges grid, with a name lookup per row. It then fills
    ''' the three labels and chains the deduction worker. Grid columns are 0 id, 1 name, 2 remark, 3
    ''' paid by and 4 amount. Save and the double-click handlers read them by these positions.
    ''' </summary>
    Private Sub BackgroundWorkerTotalOtherCharge_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerTotalOtherCharge.RunWorkerCompleted
        dgvAllOtherChrageList.Rows.Clear()
        dgvAllOtherChrageList.DataSource = Nothing
        lblTotalOtherChargeAmounts.Text = "0.000"
        If tblTotalOtherChargeTable.Rows.Count > 0 Then
            Try
                Dim I As Integer
                For I = 0 To tblTotalOtherChargeTable.Rows.Count - 1
                    dgvAllOtherChrageList.Rows.Add()
                    dgvAllOtherChrageList.Rows(I).Cells(0).Value = tblTotalOtherChargeTable.Rows(I).Item(0).ToString
                    Dim tmpNameX As String = Nothing
                    Dim cnX As OleDbConnection
                    ' Each row opens a new connection and runs one query on the UI thread. A
                    ' failed or empty lookup leaves the name cell as Nothing, and the rest of the
                    ' row is still filled.
                    cnX = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
                    Try
                        Dim cmdX As OleDbCommand
                        Dim dtX As DataTable
                        cmdX = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", cnX)
                        cmdX.Parameters.AddWithValue("@id", Convert.ToString(dgvAllOtherChrageList.Rows(I).Cells(0).Value))
                        dtX = New DataTable
                        cnX.Open()
                        dtX.Clear()
                        dtX.Load(cmdX.ExecuteReader)
                        cnX.Close()
                        If dtX.Rows.Count > 0 Then
                            tmpNameX = Nothing
                            tmpNameX = dtX.Rows(0).Item(1).ToString
                        Else
                            tmpNameX = Nothing
                        End If
                    Catch ex As Exception
                    End Try
                    dgvAllOtherChrageList.Rows(I).Cells(1).Value = tmpNameX
                    dgvAllOtherChrageList.Rows(I).Cells(2).Value = tblTotalOtherChargeTable.Rows(I).Item(1)
                    dgvAllOtherChrageList.Rows(I).Cells(3).Value = tblTotalOtherChargeTable.Rows(I).Item(2)
                    dgvAllOtherChrageList.Rows(I).Cells(4).Value = Convert.ToDouble(tblTotalOtherChargeTable.Rows(I).Item(3))
                Next
            Catch ex As Exception
                ' Any failure while filling empties the grid rather than leaving part of it on
                ' screen.
                dgvAllOtherChrageList.Rows.Clear()
                dgvAllOtherChrageList.DataSource = Nothing
                lblTotalOtherChargeAmounts.Text = "0.000"
            End Try
            ' The this-month grid still holds what it had before this load, and a month change
            ' leaves it empty. So this cutting figure is provisional. The deduction worker's
            ' completion recomputes all three labels once that grid is refilled.
            If dgvThisMonthOtherChrageList.RowCount > 0 Then
                Dim totalX As Double = 0.0
                For V = 0 To dgvThisMonthOtherChrageList.RowCount - 1
                    totalX += dgvThisMonthOtherChrageList.Rows(V).Cells(4).Value
                Next
                ' Deductions are negative, so the sum is made positive. Cells of -20 and -10 give
                ' -30, shown as 30.000.
                lblCuttingOtherChargeAmounts.Text = Math.Abs(totalX)
                lblCuttingOtherChargeAmounts.Text = Format(Val(lblCuttingOtherChargeAmounts.Text), "0.000")
            Else
                lblCuttingOtherChargeAmounts.Text = "0.000"
            End If
            If dgvAllOtherChrageList.RowCount > 0 Then
                Dim total0 As Double = 0.0
                For V = 0 To dgvAllOtherChrageList.RowCount - 1
                    total0 += dgvAllOtherChrageList.Rows(V).Cells(4).Value
                Next
                lblTotalOtherChargeAmounts.Text = total0
                lblTotalOtherChargeAmounts.Text = Format(Val(lblTotalOtherChargeAmounts.Text), "0.000")
            Else
                lblTotalOtherChargeAmounts.Text = "0.000"
            End If
            lblBalanceAmount.Text = "0.000"
            ' The balance is the open total minus this month's deductions: 70.000 minus 20.000
            ' gives 50.000. Val parses the formatted label text back into numbers for this.
            lblBalanceAmount.Text = Val(lblTotalOtherChargeAmounts.Text) - Val(lblCuttingOtherChargeAmounts.Text)
            lblBalanceAmount.Text = Format(Val(lblBalanceAmount.Text), "0.000")
        Else
            dgvAllOtherChrageList.Rows.Clear()
            dgvAllOtherChrageList.DataSource = Nothing
            lblTotalOtherChargeAmounts.Text = "0.000"
        End If
        ' The deduction worker runs only after the totals are in. If it is still busy from an
        ' earlier run, the this-month grid is emptied and is not refilled in this pass.
        If BackgroundDeductionOtherCharge.IsBusy = True Then
            BackgroundDeductionOtherCharge.Dispose()
            dgvThisMonthOtherChrageList.Rows.Clear()
            dgvThisMonthOtherChrageList.DataSource = Nothing
        Else
            BackgroundDeductionOtherCharge.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Sums each id's negative rows dated within the picked month, reading the same column
    ''' positions as the totals worker. Positive rows are ignored. An id's first negative row
    ''' creates its entry and later ones add to it, so -20 and -10 give -30. Errors are swallowed.
    ''' </summary>
    Private Sub BackgroundDeductionOtherCharge_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundDeductionOtherCharge.DoWork
        Dim tmpTable7 As New DataTable
        Try
            Dim cn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dt As DataTable
            dt = New DataTable
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            cmd = New OleDbCommand("select * from " & ModuleIds.DFOtherChargeTableName & " where DeductionDate Between @dt1 And @dt2 order by SerialNo ASC", cn)
            cmd.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date)
            cmd.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
            dt.Clear()
            cn.Open()
            dt.Load(cmd.ExecuteReader)
            cn.Close()
            If dt.Rows.Count > 0 Then
                tmpTable7.Clear()
                tmpTable7.Columns.Add("UniqueIds")
                tmpTable7.Columns.Add("Remark")
                tmpTable7.Columns.Add("PaidBy")
                tmpTable7.Columns.Add("CuttingAmount")
                Dim oldId As String = Nothing
                For I = 0 To dt.Rows.Count - 1
                    Dim isNew As Boolean = True
                    oldId = dt.Rows(I).Item(1)
                    If tmpTable7.Rows.Count > 0 Then
                        For R = 0 To tmpTable7.Rows.Count - 1
                            If oldId = tmpTable7.Rows(R).Item(0).ToString Then
                                isNew = False
                                Try
                                    If Val(dt.Rows(I).Item(3)) < 0.0 Then
                                        tmpTable7.Rows(R).Item(3) = Val(tmpTable7.Rows(R).Item(3)) + Val(dt.Rows(I).Item(3))
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        If isNew = True Then
                            If Val(dt.Rows(I).Item(3)) < 0.0 Then
                                tmpTable7.Rows.Add()
                                tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(0) = dt.Rows(I).Item(1)
                                tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(1) = dt.Rows(I).Item(5)
                                tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(2) = dt.Rows(I).Item(6)
                                tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(3) = dt.Rows(I).Item(3)
                            End If
                        End If
                        isNew = True
                    Else
                        If Val(dt.Rows(I).Item(3)) < 0.0 Then
                            tmpTable7.Rows.Add()
                            tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(0) = dt.Rows(I).Item(1)
                            tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(1) = dt.Rows(I).Item(5)
                            tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(2) = dt.Rows(I).Item(6)
                            tmpTable7.Rows(tmpTable7.Rows.Count - 1).Item(3) = dt.Rows(I).Item(3)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        Try
            ' Every entry is built only from negative amounts, so each sum is below zero and this
            ' test keeps them all.
            tblThisMonthCuttingTable.Clear()
            If tmpTable7.Rows.Count > 0 Then
                For T = 0 To tmpTable7.Rows.Count - 1
                    If Val(tmpTable7.Rows(T).Item(3)) < 0.0 Then
                        tblThisMonthCuttingTable.Rows.Add()
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1).Item(0) = tmpTable7.Rows(T).Item(0)
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1).Item(1) = tmpTable7.Rows(T).Item(1)
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1).Item(2) = tmpTable7.Rows(T).Item(2)
                        tblThisMonthCuttingTable.Rows(tblThisMonthCuttingTable.Rows.Count - 1).Item(3) = tmpTable7.Rows(T).Item(3)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the month's deductions into the this-month grid, using the same column layout and
    ''' per-row name lookup as the totals grid. It then recomputes all three labels from both grids.
    ''' Unlike the totals handler, a failure here also shows the error message.
    ''' </summary>
    Private Sub BackgroundDeductionOtherCharge_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundDeductionOtherCharge.RunWorkerCompleted
        dgvThisMonthOtherChrageList.Rows.Clear()
        dgvThisMonthOtherChrageList.DataSource = Nothing
        If tblThisMonthCuttingTable.Rows.Count > 0 Then
            Try
                Dim I As Integer
                For I = 0 To tblThisMonthCuttingTable.Rows.Count - 1
                    dgvThisMonthOtherChrageList.Rows.Add()
                    dgvThisMonthOtherChrageList.Rows(I).Cells(0).Value = tblThisMonthCuttingTable.Rows(I).Item(0).ToString
                    Dim tmpNameX As String = Nothing
                    Try
                        Dim cnX As OleDbConnection
                        Dim cmdX As OleDbCommand
                        Dim dtX As DataTable
                        cnX = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
                        cmdX = New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", cnX)
                        cmdX.Parameters.AddWithValue("@id", Convert.ToString(dgvThisMonthOtherChrageList.Rows(I).Cells(0).Value))
                        dtX = New DataTable
                        cnX.Open()
                        dtX.Clear()
                        dtX.Load(cmdX.ExecuteReader)
                        cnX.Close()
                        If dtX.Rows.Count > 0 Then
                            tmpNameX = Nothing
                            tmpNameX = dtX.Rows(0).Item(1).ToString
                        Else
                            tmpNameX = Nothing
                        End If
                    Catch ex As Exception
                    End Try
                    dgvThisMonthOtherChrageList.Rows(I).Cells(1).Value = tmpNameX
                    dgvThisMonthOtherChrageList.Rows(I).Cells(2).Value = tblThisMonthCuttingTable.Rows(I).Item(1)
                    dgvThisMonthOtherChrageList.Rows(I).Cells(3).Value = tblThisMonthCuttingTable.Rows(I).Item(2)
                    dgvThisMonthOtherChrageList.Rows(I).Cells(4).Value = Convert.ToDouble(tblThisMonthCuttingTable.Rows(I).Item(3))
                Next

                ' These sums repeat the totals handler's, but now both grids are filled, so this
                ' pass gives the final total, deduction and balance figures.
                If dgvThisMonthOtherChrageList.RowCount > 0 Then
                    Dim totalX As Double = 0.0
                    For V = 0 To dgvThisMonthOtherChrageList.RowCount - 1
                        totalX += dgvThisMonthOtherChrageList.Rows(V).Cells(4).Value
                    Next
                    lblCuttingOtherChargeAmounts.Text = Math.Abs(totalX)
                    lblCuttingOtherChargeAmounts.Text = Format(Val(lblCuttingOtherChargeAmounts.Text), "0.000")
                Else
                    lblCuttingOtherChargeAmounts.Text = "0.000"
                End If
                If dgvAllOtherChrageList.RowCount > 0 Then
                    Dim total0 As Double = 0.0
                    For V = 0 To dgvAllOtherChrageList.RowCount - 1
                        total0 += dgvAllOtherChrageList.Rows(V).Cells(4).Value
                    Next
                    lblTotalOtherChargeAmounts.Text = total0
                    lblTotalOtherChargeAmounts.Text = Format(Val(lblTotalOtherChargeAmounts.Text), "0.000")
                Else
                    lblTotalOtherChargeAmounts.Text = "0.000"
                End If
                lblBalanceAmount.Text = "0.000"
                lblBalanceAmount.Text = Val(lblTotalOtherChargeAmounts.Text) - Val(lblCuttingOtherChargeAmounts.Text)
                lblBalanceAmount.Text = Format(Val(lblBalanceAmount.Text), "0.000")
            Catch ex As Exception
                dgvThisMonthOtherChrageList.Rows.Clear()
                dgvThisMonthOtherChrageList.DataSource = Nothing
                lblCuttingOtherChargeAmounts.Text = "0.000"
                MsgBox("Erorr 11: " & ex.Message)
            End Try
        Else
            dgvThisMonthOtherChrageList.Rows.Clear()
            dgvThisMonthOtherChrageList.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Any month change empties both grids and labels, reloads the browse list and shows the
    ''' month's last deduction. It then resets the countdown, so the totals load a few ticks after
    ''' the last change.
    ''' </summary>
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        OtherDetailsClearForm()
        CountRecords()
        ShowLastRecord()
        WaitTotalOtherChargeTime = 5
        ' The countdown starts only when the timer's Tag compares equal to False.
        If TimerWaitTotal.Tag = False Then
            TimerWaitTotal.Start()
        End If
    End Sub

    ''' <summary>
    ''' Empties both grids and zeroes all three labels. Callers run it before a reload, so old
    ''' figures are not shown while the workers run.
    ''' </summary>
    Sub OtherDetailsClearForm()
        dgvAllOtherChrageList.Rows.Clear()
        dgvAllOtherChrageList.DataSource = Nothing
        lblTotalOtherChargeAmounts.Text = "0.000"
        dgvThisMonthOtherChrageList.Rows.Clear()
        dgvThisMonthOtherChrageList.DataSource = Nothing
        lblCuttingOtherChargeAmounts.Text = "0.000"
        lblBalanceAmount.Text = "0.000"
    End Sub

    ''' <summary>
    ''' Blanks the record fields. The serial box set to 0 and the empty position label are what
    ''' block Delete and Edit until ShowDataCutting loads a record.
    ''' </summary>
    Sub ClearForm()
        txtName.Text = vbNullString
        dtpDeductionDate.Value = Today.Date
        txtName.Text = vbNullString
        txtIdCardNumber.Text = vbNullString
        txtDeductionAmount.Text = vbNullString
        txtApprovedBy.Text = vbNullString
        PictureBoxStaffImage.Image = Nothing
        txtSerialNumber.Text = 0
        lblSerialNo.Text = vbNullString
        txtRemark.Text = vbNullString
        ComboBoxPaidBy.Text = vbNullString
    End Sub
    ''' <summary>
    ''' The picked month's deduction rows, with negative amounts, in SerialNo order. Browse
    ''' navigation walks this table.
    ''' </summary>
    Dim OtherChargeCuttingsTable As New DataTable
    ''' <summary>
    ''' Zero-based position in OtherChargeCuttingsTable of the record on screen. ShowDataCutting
    ''' reads it, so callers set it before calling.
    ''' </summary>
    Dim IndexOtherChargeCutting As Integer = 0
    ''' <summary>
    ''' Reloads the month's deduction rows over the shared connection and writes their count to
    ''' lblAllSerial. Navigation and ShowLastRecord read that label as the record count. If the
    ''' query fails and the table does not exist, the table is created. The count label then keeps
    ''' its previous text.
    ''' </summary>
    Sub CountRecords()
        Try
            ' Only negative amounts in the month are selected, so the browse list holds
            ' deductions, not charges.
            Dim CmdCountOtherCharge As New OleDbCommand("select * from " & ModuleIds.DFOtherChargeTableName & " where DeductionDate Between @dt1 And @dt2 And DeductionAmount < 0 order by SerialNo ASC", ModuleConnection.conDBM)
            CmdCountOtherCharge.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value)
            CmdCountOtherCharge.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value)
            OtherChargeCuttingsTable.Clear()
            ModuleConnection.ConnectOledb()
            OtherChargeCuttingsTable.Load(CmdCountOtherCharge.ExecuteReader)
            ModuleConnection.DisConnectOledb()
            lblAllSerial.Text = OtherChargeCuttingsTable.Rows.Count
        Catch ex As Exception
            If ModuleIds.doesTableExist(ModuleIds.DFOtherChargeTableName) = False Then
                ModuleConnection.CreateNewTableOtherCharge()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Ticks to wait after a record is shown before its staff photo loads.
    ''' </summary>
    Dim ImgTime As Integer = 10
    Dim CurrentEditRecordAmountGet As Double = 0
    ''' <summary>
    ''' Unlocks the date, amount, approver and remark fields, then sets paid-by from the card
    ''' status. The id box is left as it is: New unlocks it and Edit keeps it locked, which Save in
    ''' edit mode requires.
    ''' </summary>
    Sub EditModeTrue()
        dtpDeductionDate.Enabled = True
        txtDeductionAmount.ReadOnly = False
        txtApprovedBy.ReadOnly = False
        txtRemark.ReadOnly = False
        AccountOpenTest()
    End Sub
    ''' <summary>
    ''' Locks every input, including the id box and the paid-by list.
    ''' </summary>
    Sub EditModeFalse()
        dtpDeductionDate.Enabled = False
        txtDeductionAmount.ReadOnly = True
        txtApprovedBy.ReadOnly = True
        txtIdCardNumber.ReadOnly = True
        txtRemark.ReadOnly = True
        ComboBoxPaidBy.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the row at IndexOtherChargeCutting and puts the form back in browse mode. lblSerialNo
    ''' gets the 1-based position, and txtSerialNumber gets the row's SerialNo, which Update and
    ''' Delete use. The amount is stored negative and shown positive: -30 becomes 30.000.
    ''' </summary>
    Sub ShowDataCutting(position As Integer)
        ClearForm()
        EditModeFalse()
        OldModeOtherCharge = True
        NewModeOtherCharge = False
        SearchModeOtherCharge = False
        EditModeOtherCharge = False
        ' With no rows, only the cleared form remains, but the photo timer below still starts.
        If OtherChargeCuttingsTable.Rows.Count > 0 Then
            txtSerialNumber.Text = OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(0)
            lblSerialNo.Text = IndexOtherChargeCutting + 1
            ' The id goes into the shared DFOtherChargeCutLiveId as well as the box. TextChanged
            ' returns early in browse mode, so the name is looked up here instead.
            ModuleIds.DFOtherChargeCutLiveId = OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(1)
            txtIdCardNumber.Text = ModuleIds.DFOtherChargeCutLiveId
            dtpDeductionDate.Value = Convert.ToDateTime(OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(2))
            txtDeductionAmount.Text = Math.Abs(Convert.ToDouble(OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(3)))
            txtDeductionAmount.Text = Format(Val(txtDeductionAmount.Text), "0.000")
            txtApprovedBy.Text = OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(4).ToString
            txtRemark.Text = OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(5).ToString
            ComboBoxPaidBy.Text = OtherChargeCuttingsTable.Rows(IndexOtherChargeCutting).Item(6).ToString
            Try
                Dim cmd As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                cmd.Parameters.AddWithValue("@id", ModuleIds.DFOtherChargeCutLiveId)
                Dim dt As New DataTable
                ModuleConnection.ConnectOledb()
                dt.Clear()
                dt.Load(cmd.ExecuteReader)
                ModuleConnection.DisConnectOledb()
                If dt.Rows.Count > 0 Then
                    txtName.Text = dt.Rows(0).Item(1).ToString
                Else
                    txtName.Text = vbNullString
                End If
            Catch ex As Exception

            End Try
        End If
        ' Starts the photo countdown. The image worker gets whatever id is in the box when the
        ' countdown ends.
        TimerWait.Start()
    End Sub

    ''' <summary>
    ''' Loads the photo for the id passed as the argument, over a separate connection. If no row
    ''' matches, reading the column throws and Rimage stays Nothing. The MemoryStream stays open,
    ''' because an image made by Image.FromStream reads from its stream for its whole life.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Try
            Rimage = Nothing
            Dim con As OleDbConnection
            con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            con.Open()
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            Dim tmpImg() As Byte
            Dim ms As System.IO.MemoryStream
            Dim img As System.Drawing.Image
            cmd = New OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=@id", con)
            cmd.Parameters.AddWithValue("@id", CStr(e.Argument))
            dr = cmd.ExecuteReader()
            dr.Read()
            tmpImg = dr("StaffImg")
            ms = New System.IO.MemoryStream(tmpImg)
            img = Drawing.Image.FromStream(ms, True)
            Rimage = img
            con.Close()
        Catch ex As Exception
            Rimage = Nothing
        End Try
    End Sub

    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Waits ImgTime ticks, then loads the photo for the id in the box. The picture is cleared
    ''' before the worker starts. If the worker is still busy, the picture is cleared and no new
    ''' load starts.
    ''' </summary>
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        If ImgTime > 0 Then
            ImgTime -= 1
        Else
            TimerWait.Stop()
            ImgTime = 10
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
    ''' The first ShowLastRecord call sets this to 0, so its one-time setup runs only once per form
    ''' instance.
    ''' </summary>
    Dim ShowOneTime As Integer = 1
    ''' <summary>
    ''' Shows the month's last deduction. The first call also clears the totals and starts the
    ''' countdown. Its recursive call sees the flag at 0, skips that setup and shows the last
    ''' record. The outer call then recounts and shows it again.
    ''' </summary>
    Sub ShowLastRecord()
        If ShowOneTime > 0 Then
            ShowOneTime = 0
            OtherDetailsClearForm()
            ShowLastRecord()
            WaitTotalOtherChargeTime = 5
            If TimerWaitTotal.Tag = False Then TimerWaitTotal.Start()
        End If
        CountRecords()
        If lblAllSerial.Text.Length > 0 Then
            If Val(lblAllSerial.Text) > 0 Then
                If Val(lblAllSerial.Text) > 0 Then
                    ClearForm()
                    ' The last row index is count minus 1. With 4 deductions the index becomes 3
                    ' and the position label shows 4.
                    IndexOtherChargeCutting = Val(lblAllSerial.Text) - 1
                    ShowDataCutting(IndexOtherChargeCutting)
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
    ''' Form-level shortcuts. Escape steps out of the current mode, or closes the form in browse
    ''' mode. F6, F8, F9 and F10 click Search, Edit, New and Save. Shift with F, L, B or N moves to
    ''' the first, last, previous or next record, in browse mode only.
    ''' </summary>
    Private Sub OtherChargeDeductionForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If (EditModeOtherCharge = False And NewModeOtherCharge = False And SearchModeOtherCharge = False And OldModeOtherCharge = True) Then
                Me.Close()
            ElseIf (EditModeOtherCharge = False And NewModeOtherCharge = False And SearchModeOtherCharge = True And OldModeOtherCharge = False) Then
                ShowDataCutting(IndexOtherChargeCutting)
            ElseIf (SearchModeOtherCharge = False And OldModeOtherCharge = False And EditModeOtherCharge = True Or NewModeOtherCharge = True) Then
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
        If e.KeyCode = Keys.F AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherCharge = True Then
                ' Each move recounts first, so the bound checks use the current row count. First
                ' beeps when already on index 0.
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexOtherChargeCutting > 0 Then
                        IndexOtherChargeCutting = 0
                        ShowDataCutting(IndexOtherChargeCutting)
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
        If e.KeyCode = Keys.L AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherCharge = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' Last jumps to count minus 1, and beeps when the record shown is already
                    ' there.
                    If IndexOtherChargeCutting < Val(lblAllSerial.Text) - 1 Then
                        IndexOtherChargeCutting = Val(lblAllSerial.Text) - 1
                        ShowDataCutting(IndexOtherChargeCutting)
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
        If e.KeyCode = Keys.B AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherCharge = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' Back and Next step one row and beep at either end. With 4 rows, Next from
                    ' index 3 beeps, and Back from index 0 beeps.
                    If IndexOtherChargeCutting > 0 Then
                        IndexOtherChargeCutting = IndexOtherChargeCutting - 1
                        ShowDataCutting(IndexOtherChargeCutting)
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
        If e.KeyCode = Keys.N AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherCharge = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexOtherChargeCutting < Val(lblAllSerial.Text) - 1 Then
                        IndexOtherChargeCutting = IndexOtherChargeCutting + 1
                        ShowDataCutting(IndexOtherChargeCutting)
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
    ''' Search starts only from browse mode. It clears the form and unlocks the id box, so Enter
    ''' there reports that id's balance.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If EditModeOtherCharge = False And NewModeOtherCharge = False And SearchModeOtherCharge = False And OldModeOtherCharge = True Then
            OldModeOtherCharge = False
            EditModeOtherCharge = False
            SearchModeOtherCharge = True
            NewModeOtherCharge = False
            ClearForm()
            txtIdCardNumber.Enabled = True
            txtIdCardNumber.ReadOnly = False
            txtIdCardNumber.Focus()
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Leaving edit or new mode asks first, but leaving search does not. Both paths reshow the
    ''' record at the current index, which also sets the flags back to browse.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If EditModeOtherCharge = True Or NewModeOtherCharge = True Then
            Dim res As DialogResult = New DialogResult
            res = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.No Then
                Return
            End If
            EditModeOtherCharge = False
            NewModeOtherCharge = False
            OldModeOtherCharge = True
            SearchModeOtherCharge = False
            ClearForm()
            ShowDataCutting(IndexOtherChargeCutting)
        ElseIf SearchModeOtherCharge = True Then
            EditModeOtherCharge = False
            NewModeOtherCharge = False
            OldModeOtherCharge = True
            SearchModeOtherCharge = False
            ShowDataCutting(IndexOtherChargeCutting)
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Edit needs browse mode and a shown record, shown by the 1-based position label being above
    ''' 0. The id stays locked. Only the date, amount, approver, remark and paid-by open.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If EditModeOtherCharge = False And SearchModeOtherCharge = False And OldModeOtherCharge = True And NewModeOtherCharge = False Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    CurrentEditRecordAmountGet = Val(txtDeductionAmount.Text)
                    OldModeOtherCharge = False
                    EditModeOtherCharge = True
                    SearchModeOtherCharge = False
                    NewModeOtherCharge = False
                    EditModeTrue()
                    ' The approver box gets the login name. Save stores the login name with the
                    ' time anyway.
                    txtApprovedBy.Text = ModuleIds.AdminLoginName
                    txtDeductionAmount.Focus()
                Else
                    MessageBox.Show("Please add the first record!", " OtherCharge Deduction Records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' New needs browse mode. The deduction date starts in the current month, and the approver box
    ''' is filled with the login name.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If EditModeOtherCharge = False And NewModeOtherCharge = False And SearchModeOtherCharge = False And OldModeOtherCharge = True Then
            ' The month is set before New mode, as its change shows that month's last record in
            ' browse mode.
            Try
                dtpMonthYear.Value = Today.Date
                dtpDeductionDate.Value = dtpMonthYear.Value.Date
            Catch ex As Exception
            End Try
            EditModeOtherCharge = False
            NewModeOtherCharge = True
            OldModeOtherCharge = False
            SearchModeOtherCharge = False
            ClearForm()
            EditModeTrue()
            txtIdCardNumber.Focus()
            txtIdCardNumber.ReadOnly = False
            txtApprovedBy.Text = ModuleIds.AdminLoginName
            lblSerialNo.Text = vbNullString
        ElseIf EditModeOtherCharge = False And NewModeOtherCharge = True And SearchModeOtherCharge = False And OldModeOtherCharge = False Then
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Save has two paths. In new mode it inserts a negative row after its checks. In edit mode it
    ''' updates the shown row by SerialNo. Any other mode plays the Hand sound.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If EditModeOtherCharge = False And NewModeOtherCharge = True And SearchModeOtherCharge = False And OldModeOtherCharge = False Then
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus()
                Return
            End If
            If txtDeductionAmount.Text.Length < 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
                Return
            End If
            If txtApprovedBy.Text.Length < 4 Then
                MessageBox.Show("Please enter approved by Name ?" & vbCrLf & "Minimum name length 4 digits")
                txtApprovedBy.Focus()
                Return
            End If
            ' Val reads only the leading number, so amounts below 1 are refused, and so is any
            ' text Val reads as 0.
            If Val(txtDeductionAmount.Text) < 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
                Return
            End If
            ' The name box is filled only when the id matched a staff record, so an empty name
            ' means an unknown id.
            If txtName.Text.Length < 1 Then
                MessageBox.Show("invalid Id Card Number!")
                txtIdCardNumber.Focus()
                Return
            End If
            If txtRemark.Text.Length < 1 Then
                MessageBox.Show("Remark Empty Found!")
                txtRemark.Focus()
                Return
            End If

            ' The id's TextChanged handler sets green when the id matches a staff record.
            If txtIdCardNumber.ForeColor = Color.Green Then
                ModuleIds.DFOtherChargeCutLiveId = txtIdCardNumber.Text
                Dim DAmount As Double = Convert.ToDouble(txtDeductionAmount.Text)
                ' Negates the amount: 30 -= 30 + 30 leaves -30. Deductions are stored as negative
                ' amounts.
                DAmount -= DAmount + DAmount
                Try
                    Dim recordexist As Boolean = False
                    Dim masterCuttingAmount As Double = 0.0
                    ' The open balance comes from the totals grid for the picked month, not from
                    ' the database. An id missing from that grid has no positive balance up to
                    ' that month.
                    For I = 0 To dgvAllOtherChrageList.RowCount - 1
                        If Convert.ToString(txtIdCardNumber.Text) = Convert.ToString(dgvAllOtherChrageList.Rows(I).Cells(0).Value) Then
                            masterCuttingAmount = 0.0
                            masterCuttingAmount = Convert.ToDouble(dgvAllOtherChrageList.Rows(I).Cells(4).Value)
                            recordexist = True
                            Exit For
                        End If
                    Next
                    If recordexist = True Then
                        ' A deduction above the open balance is refused. A balance of 70 and an
                        ' amount of 80 stop here, and the message shows a difference of -10.
                        If Math.Abs(DAmount) > masterCuttingAmount Then
                            MessageBox.Show("This Staff Total Other Charge Amount Of : " & masterCuttingAmount & vbNewLine &
                                            " Total Other Charge Deduction Amount Of : " & Math.Abs(DAmount) & vbNewLine &
                                            " Different Amount Of : " & masterCuttingAmount - Math.Abs(DAmount) & "", "Wrong deduction in OtherCharge amount!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        Else
                            Dim Recordok As Boolean = True
                            Try
                                Dim tmpTable3 As New DataTable
                                tmpTable3.Clear()
                                ' Allows one deduction per id in the month of the deduction date.
                                ' Any negative row for this id in that month sets Recordok to
                                ' False. Item(3) is read by position as the amount.
                                Dim cmdDupCheckParent As New OleDbCommand("select * from " & ModuleIds.DFOtherChargeTableName & " where DeductionDate Between @dt1 And @dt2 And IdCardNumber =@id ", ModuleConnection.conDBM)
                                cmdDupCheckParent.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = ModuleIds.FirstDayOfMonth(dtpDeductionDate.Value.Date)
                                cmdDupCheckParent.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpDeductionDate.Value.Date)
                                cmdDupCheckParent.Parameters.AddWithValue("@id", ModuleIds.DFOtherChargeCutLiveId)
                                ModuleConnection.ConnectOledb()
                                tmpTable3.Load(cmdDupCheckParent.ExecuteReader)
                                ModuleConnection.DisConnectOledb()
                                If tmpTable3.Rows.Count > 0 Then
                                    For T = 0 To tmpTable3.Rows.Count - 1
                                        Dim exConvert As Double = tmpTable3.Rows(T).Item(3)
                                        If exConvert < 0.0 Then
                                            Recordok = False
                                        End If
                                    Next
                                End If
                            Catch ex As Exception
                                MsgBox("Duplicate Entry Testing Error Found ! " & vbNewLine & ex.Message)
                                Return
                            End Try
                            If Recordok = True Then
                                Try
                                    ' Access OleDb binds placeholders by position, so the six
                                    ' values are added in column order. ApprovedBy stores the
                                    ' login name and the save time, not the approver box.
                                    Dim cmdbackup As New OleDbCommand("insert into " & ModuleIds.DFOtherChargeTableName & " (IdCardNumber, DeductionDate, DeductionAmount, ApprovedBy, Remark, PaidBy) values (@va1, @va2, @va3, @va4, @va5,@va6) ", ModuleConnection.conDBM)
                                    cmdbackup.Parameters.AddWithValue("@va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                                    cmdbackup.Parameters.AddWithValue("@va2", OleDbType.DBDate).Value = dtpDeductionDate.Value.Date
                                    cmdbackup.Parameters.AddWithValue("@va3", OleDbType.Double).Value = DAmount
                                    cmdbackup.Parameters.AddWithValue("@va4", OleDbType.VarChar).Value = ModuleIds.AdminLoginName & " | " & Now
                                    cmdbackup.Parameters.AddWithValue("@va5", OleDbType.VarChar).Value = txtRemark.Text
                                    ' This sixth value binds to PaidBy by its position, whatever
                                    ' its name.
                                    cmdbackup.Parameters.AddWithValue("@va5", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                                    ModuleConnection.ConnectOledb()
                                    cmdbackup.ExecuteNonQuery()
                                    ModuleConnection.DisConnectOledb()
                                    MsgBox("Saved Successfully")
                                    ' After the insert, the figures are cleared, the month's last
                                    ' deduction is shown, and the countdown restarts so the totals
                                    ' reload.
                                    OtherDetailsClearForm()
                                    ShowLastRecord()
                                    WaitTotalOtherChargeTime = 5
                                    If TimerWaitTotal.Tag = False Then TimerWaitTotal.Start()
                                Catch ex As Exception
                                    MsgBox("Saving Error Found ! : " & ex.Message)
                                    Return
                                End Try
                            Else
                                MessageBox.Show("OtherCharge has already been Deducted on this Month" & vbNewLine &
                                                "OtherCharge cutting of this staff is being done again" & vbNewLine &
                                                "Please check the OtherCharge deduction date", "OtherCharge deduction cannot be done again this month", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                dtpDeductionDate.Focus()
                                Return
                            End If
                        End If
                    Else
                        MessageBox.Show("No advance record of this staff has been found this month." & vbNewLine &
                                        "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    MsgBox("Deduction Amount Testing Error Found ! " & ex.Message)
                    Return
                End Try
            Else
                MessageBox.Show("invalid Id Card Number!")
                txtIdCardNumber.Focus()
            End If
        ElseIf EditModeOtherCharge = True And NewModeOtherCharge = False And SearchModeOtherCharge = False And OldModeOtherCharge = False Then
            ' Edit mode keeps the id box read-only, so an editable id box refuses the update.
            If txtIdCardNumber.ReadOnly = False Then
                MessageBox.Show("The update command is invalid!")
                txtIdCardNumber.Focus()
                Return
            End If
            If txtDeductionAmount.Text.Length < 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
                Return
            End If
            If txtApprovedBy.Text.Length < 4 Then
                MessageBox.Show("Please enter approved by Name ?" & vbCrLf & "Minimum name length 4 digits")
                txtApprovedBy.Focus()
                Return
            End If
            If Val(txtDeductionAmount.Text) < 1 Then
                MessageBox.Show("Please Enter Deduction Amount!")
                txtDeductionAmount.Focus()
                Return
            End If
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("invalid Id Card Number!")
                txtIdCardNumber.Focus()
                Return
            End If
            If txtRemark.Text.Length < 1 Then
                MessageBox.Show("Remark Empty Found!")
                txtRemark.Focus()
                Return
            End If

            ModuleIds.DFOtherChargeCutLiveId = txtIdCardNumber.Text
            Dim DAmount As Double = Convert.ToDouble(txtDeductionAmount.Text)
            ' Same negation as the insert path: 30 becomes -30.
            DAmount -= DAmount + DAmount
            Try
                Dim recordexist As Boolean = False
                Dim masterCuttingAmount As Double = 0.0
                ' Edit checks the amount against the balance but makes no duplicate check. The
                ' totals grid subtracts only deductions from months before the picked one, so the
                ' limit is the balance before this month.
                If dgvAllOtherChrageList.Rows.Count > 0 Then
                    For I = 0 To dgvAllOtherChrageList.RowCount - 1
                        If ModuleIds.DFOtherChargeCutLiveId = dgvAllOtherChrageList.Rows(I).Cells(0).Value Then
                            masterCuttingAmount = 0.0
                            masterCuttingAmount = Convert.ToDouble(dgvAllOtherChrageList.Rows(I).Cells(4).Value)
                            recordexist = True
                            Exit For
                        End If
                    Next
                    If recordexist = True Then
                        ' A balance of 70 and a new amount of 80 stop here. This message shows 80
                        ' minus 70, which is 10.
                        If Math.Abs(DAmount) > masterCuttingAmount Then
                            MessageBox.Show("This Staff Total OtherCharge Amount Of : " & masterCuttingAmount & vbNewLine &
                                            " Total OtherCharge Deduction Amount Of : " & Math.Abs(DAmount) & vbNewLine &
                                            " Different Amount Of : " & Val(Math.Abs(DAmount) - masterCuttingAmount) & vbNewLine &
                                            "", "Wrong deduction in OtherCharge amount!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        End If
                    Else
                        MessageBox.Show("No advance record of this staff has been found this month." & vbNewLine &
                                        "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Else
                    MessageBox.Show("No Any Staff Advance Found!", "Empty Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Catch ex As Exception
                MsgBox("Deduction Amount Testing Error Found ! " & ex.Message)
                Return
            End Try
            Try
                ' The SerialNo is joined into the SQL text as an Int32, so a non-numeric serial
                ' box throws before the update runs. The five values bind by position, in SET
                ' order.
                Dim cmdUpdateExpense As New OleDbCommand("update " & ModuleIds.DFOtherChargeTableName & " set " &
                                                        "DeductionDate=@Va1, " &
                                                        "DeductionAmount=@Va2, " &
                                                        "ApprovedBy=@Va3, " &
                                                        "Remark=@Va4, " &
                                                        "PaidBy=@Va5 " &
                                                        "where SerialNo=" & Convert.ToInt32(txtSerialNumber.Text) & " ", ModuleConnection.conDBM)
                cmdUpdateExpense.Parameters.AddWithValue("@Va1", OleDbType.DBDate).Value = dtpDeductionDate.Value.Date
                cmdUpdateExpense.Parameters.AddWithValue("@Va2", OleDbType.Double).Value = DAmount
                cmdUpdateExpense.Parameters.AddWithValue("@Va3", OleDbType.VarChar).Value = ModuleIds.AdminLoginName & " | " & Now
                cmdUpdateExpense.Parameters.AddWithValue("@Va4", OleDbType.VarChar).Value = txtRemark.Text
                cmdUpdateExpense.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                ModuleConnection.ConnectOledb()
                cmdUpdateExpense.ExecuteNonQuery()
                ModuleConnection.DisConnectOledb()
                MsgBox("Update Successfully")
                ' Refreshes the month's deductions and stays on the same index after the update, or
                ' on the last one when the new date moved the record out of the month.
                CountRecords()
                ' If no rows are left, the index becomes -1. ShowDataCutting does not read it
                ' then, because the table is empty.
                If IndexOtherChargeCutting >= OtherChargeCuttingsTable.Rows.Count Then IndexOtherChargeCutting = OtherChargeCuttingsTable.Rows.Count - 1
                ShowDataCutting(IndexOtherChargeCutting)
                WaitTotalOtherChargeTime = 5
                If TimerWaitTotal.Tag = False Then TimerWaitTotal.Start()
            Catch ex As Exception
                MessageBox.Show("Udating Error Found ! " & vbNewLine & ex.Message)
            End Try
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Outside browse mode, colours the id by whether it exactly matches a staff record: green for
    ''' a match, red for none, black when empty. Every id is loaded and compared in code, with one
    ''' query per change of the text. A match also fills the name and, in edit or new mode, sets
    ''' paid-by from the card.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        If OldModeOtherCharge = True Then Return
        Try
            If txtIdCardNumber.Text.Length > 0 Then
                Dim tmpIdNumber As String = txtIdCardNumber.Text.ToString
                Dim cmdMatch As New OleDbCommand("select IdCardNumber from " & ModuleIds.DFRecordsTblName & " ", ModuleConnection.conDBM)
                Dim dt As New DataTable
                dt.Clear()
                ModuleConnection.ConnectOledb()
                dt.Load(cmdMatch.ExecuteReader)
                ModuleConnection.DisConnectOledb()
                Dim tmpfound As Boolean = False
                If dt.Rows.Count > 0 Then
                    For A = 0 To dt.Rows.Count - 1
                        Dim tmpCompare As String = Nothing
                        tmpCompare = dt.Rows(A).Item(0).ToString
                        If tmpCompare = tmpIdNumber Then
                            tmpfound = True
                            Exit For
                        End If
                        tmpfound = False
                    Next
                    If tmpfound = True Then
                        txtIdCardNumber.ForeColor = Color.Green
                        Try
                            Dim cmd As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                            cmd.Parameters.AddWithValue("@id", txtIdCardNumber.Text)
                            Dim dtX As New DataTable
                            ModuleConnection.ConnectOledb()
                            dtX.Clear()
                            dtX.Load(cmd.ExecuteReader)
                            ModuleConnection.DisConnectOledb()
                            If dtX.Rows.Count > 0 Then
                                txtName.Text = dtX.Rows(0).Item(1).ToString
                                If EditModeOtherCharge = True Or NewModeOtherCharge = True Then
                                    AccountOpenTest()
                                End If
                            Else
                                txtName.Text = vbNullString
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        txtName.Text = vbNullString
                        txtIdCardNumber.ForeColor = Color.Red
                    End If
                Else
                    txtName.Text = vbNullString
                    txtIdCardNumber.ForeColor = Color.Red
                End If
            Else
                txtIdCardNumber.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MsgBox("Match Id Color Error Found ! " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the id box: in search mode it reports the id's balance. In every other mode it
    ''' moves focus on to the next field.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If EditModeOtherCharge = False And OldModeOtherCharge = False And SearchModeOtherCharge = True And NewModeOtherCharge = False Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    txtIdCardNumber.Focus()
                    Return
                End If
                ' Green means TextChanged matched a staff record. Any other colour is reported as
                ' a wrong id.
                If txtIdCardNumber.ForeColor = Color.Green Then
                    ModuleIds.DFOtherChargeCutLiveId = txtIdCardNumber.Text
                    Dim tmpTable As New DataTable
                    Try
                        Dim cmdMatch1 As New OleDbCommand("select * from " & ModuleIds.DFOtherChargeTableName & " where DeductionDate Between @dt1 And @dt2 And IdCardNumber=@id order by SerialNo ASC", ModuleConnection.conDBM)
                        ' Uses the same window as the totals worker, from a fixed early date to
                        ' the picked month's end, but here every row counts, including this
                        ' month's deductions.
                        cmdMatch1.Parameters.AddWithValue("@dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                        cmdMatch1.Parameters.AddWithValue("@dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value)
                        cmdMatch1.Parameters.AddWithValue("@id", ModuleIds.DFOtherChargeCutLiveId)
                        tmpTable.Clear()
                        ModuleConnection.ConnectOledb()
                        tmpTable.Load(cmdMatch1.ExecuteReader)
                        ModuleConnection.DisConnectOledb()
                    Catch ex As Exception
                        MsgBox("MisMatch2 : " & ex.Message)
                        Return
                    End Try
                    If tmpTable.Rows.Count > 0 Then
                        ' Sums all the rows. For example, +100 and -30 give 70, reported as left.
                        ' A net of -10 is reported as taken in excess, and 0 as fully settled.
                        Dim totalx As Double = 0.0
                        For I = 0 To tmpTable.Rows.Count - 1
                            totalx += Convert.ToDouble(tmpTable.Rows(I).Item(3))
                        Next
                        If totalx > 0.0 Then
                            MsgBox("This employee has " & Format(Val(totalx), "0.000") & " riyals left")
                        ElseIf totalx < 0.0 Then
                            MsgBox("" & Format(Val(totalx), "0.000") & " riyals more OtherCharge has been taken from this employee")
                        Else
                            MsgBox("This user proceeds to the end! " & vbNewLine & " Remaining Amounts : " & Format(Val(totalx), "0.000") & "")
                        End If
                    Else
                        ' With no rows, the name is looked up for the message. A failed lookup
                        ' leaves it empty.
                        Dim tmpName As String = Nothing
                        Try
                            Dim cmd As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & ModuleIds.DFRecordsTblName & " WHERE (IdCardNumber=@id)", ModuleConnection.conDBM)
                            cmd.Parameters.AddWithValue("@id", ModuleIds.DFOtherChargeCutLiveId)
                            Dim dt As New DataTable
                            ModuleConnection.ConnectOledb()
                            dt.Clear()
                            dt.Load(cmd.ExecuteReader)
                            ModuleConnection.DisConnectOledb()
                            If dt.Rows.Count > 0 Then
                                tmpName = dt.Rows(0).Item(1).ToString
                            Else
                                tmpName = vbNullString
                            End If
                        Catch ex As Exception
                        End Try
                        MsgBox("This employee has never made any OtherCharge transactions" & vbNewLine & "Name : " & tmpName, )
                    End If
                Else
                    MsgBox("Wrong Id Card Number !")
                    txtIdCardNumber.Focus()
                    Return
                End If
            End If
        ElseIf EditModeOtherCharge = False And OldModeOtherCharge = False And SearchModeOtherCharge = False And NewModeOtherCharge = True Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Return
                End If

                If Not NewModeOtherCharge = True Then
                    If txtIdCardNumber.ForeColor = Color.Green Then
                        Dim tmpTable As New DataTable
                        ModuleIds.DFOtherChargeCutLiveId = txtIdCardNumber.Text
                        Try
                            Dim cmdMatchParent As New OleDbCommand("select IdCardNumber from " & ModuleIds.DFOtherChargeTableName & " where IdCardNumber = @id", ModuleConnection.conDBM)
                            cmdMatchParent.Parameters.AddWithValue("@id", ModuleIds.DFOtherChargeCutLiveId)
                            tmpTable.Clear()
                            ModuleConnection.ConnectOledb()
                            tmpTable.Load(cmdMatchParent.ExecuteReader)
                            ModuleConnection.DisConnectOledb()
                        Catch ex As Exception
                            MsgBox("MisMatch1 : " & ex.Message)
                            Return
                        End Try
                        If tmpTable.Rows.Count > 0 Then
                            Try
                                If tblThisMonthCuttingTable.Rows.Count > 0 Then
                                End If
                                IndexOtherChargeCutting = ""
                                ShowDataCutting(IndexOtherChargeCutting)
                            Catch ex As Exception
                                MsgBox("MisMatch2 : " & ex.Message)
                                Return
                            End Try
                        Else
                            MsgBox("There are no OtherCharge transactions for this employee")
                        End If
                    Else
                        MsgBox("Wrong Id Card Number!")
                        txtIdCardNumber.Focus()
                        Return
                    End If
                    Return
                Else
                    ' Enter suppresses the key and sends Tab, so focus moves to the next field.
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
                End If
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete works only in browse mode with a shown record, meaning a serial above 0. ClearForm's
    ''' 0 prevents it.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If OldModeOtherCharge = True Then
            If txtSerialNumber.Text.Length > 0 Then
                If Val(txtSerialNumber.Text) > 0 Then
                    DeleteRecord()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three gates come before deleting: a Yes answer, the DeleteRecords setting, and a typed
    ''' password equal to AdminDeletePass. InputBox returns an empty string on Cancel, which beeps
    ''' and stops. A failed delete returns without a message.
    ''' </summary>
    Sub DeleteRecord()
        Dim res As DialogResult = New DialogResult
        res = MessageBox.Show("Do you want to Delete this record? " & vbNewLine & "Name : " & txtName.Text, "Confirmation of deletion?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If res = DialogResult.No Then
            Return
        End If
        If My.Settings.DeleteRecords = False Then
            MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim input As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
        If input.Length <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Return
        End If
        If input = ModuleIds.AdminDeletePass Then
            Try
                Dim cmdDelete As New OleDbCommand("delete from " & ModuleIds.DFOtherChargeTableName & " where SerialNo=@Va1", ModuleConnection.conDBM)
                cmdDelete.Parameters.Add("@Va1", OleDbType.Integer).Value = Convert.ToInt32(txtSerialNumber.Text)
                ModuleConnection.ConnectOledb()
                cmdDelete.ExecuteNonQuery()
                ModuleConnection.DisConnectOledb()
                ' After deleting, the month's last deduction is shown, and the totals reload after
                ' the countdown.
                ClearForm()
                MsgBox("Deleted Successfully")
                OtherDetailsClearForm()
                ShowLastRecord()
                WaitTotalOtherChargeTime = 5
                If TimerWaitTotal.Tag = False Then TimerWaitTotal.Start()
            Catch ex As Exception
                Return
            End Try
        Else
            MsgBox("Wrong Password")
        End If
    End Sub

    ''' <summary>
    ''' In edit or new mode, Enter formats a positive amount to three decimals, so 12.5 becomes
    ''' 12.500. In any mode it then tabs on to the next field.
    ''' </summary>
    Private Sub txtDeductionAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDeductionAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If EditModeOtherCharge = True Or NewModeOtherCharge = True Then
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

    ''' <summary>
    ''' Enter tabs on to the next field instead of being typed into the box.
    ''' </summary>
    Private Sub txtApprovedBy_KeyDown(sender As Object, e As KeyEventArgs) Handles txtApprovedBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' When the form is hidden, it is shown, and Load sets it up for the current month. When it is
    ''' visible, it only gets focus.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible = False Then
            Me.Show()
        Else
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, Backspace and one decimal separator of the current culture. Any other key is
    ''' dropped. A second separator is refused because the text already contains one.
    ''' </summary>
    Private Sub txtDeductionAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDeductionAmount.KeyPress
        Dim DecimalSeparator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
             (e.KeyChar = DecimalSeparator And
             sender.Text.IndexOf(DecimalSeparator) = -1))
    End Sub

    ''' <summary>
    ''' In new mode a double-click copies the selected row's id into the id box. TextChanged then
    ''' checks it and fills the name and paid-by.
    ''' </summary>
    Private Sub dgvThisMonthOtherChrageList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles dgvThisMonthOtherChrageList.MouseDoubleClick
        If EditModeOtherCharge = False Then
            If NewModeOtherCharge = True Then
                txtIdCardNumber.Text = dgvThisMonthOtherChrageList.SelectedRows(0).Cells(0).Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the this-month grid: only in new mode, the selected row's id is copied into the id
    ''' box.
    ''' </summary>
    Private Sub dgvAllOtherChrageList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles dgvAllOtherChrageList.MouseDoubleClick
        If EditModeOtherCharge = False Then
            If NewModeOtherCharge = True Then
                txtIdCardNumber.Text = dgvAllOtherChrageList.SelectedRows(0).Cells(0).Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets paid-by from the id's card record, over the shared connection. An inactive card, a
    ''' missing card or any error selects index 1 and locks the list. Otherwise the expiry date
    ''' decides. Only the first matching row is read.
    ''' </summary>
    Public Sub AccountOpenTest()
        Try
            Dim cmdD As New OleDbCommand("select IdCardNumber, ExpiryDate, ActiveStatus from " & ModuleIds.DFAtmCardsTableName & " where IdCardNumber = @id", ModuleConnection.conDBM)
            cmdD.Parameters.AddWithValue("@id", txtIdCardNumber.Text)
            Dim reader As OleDbDataReader
            ModuleConnection.ConnectOledb()
            reader = cmdD.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                If reader("ActiveStatus") = "No" Then
                    ComboBoxPaidBy.SelectedIndex = 1
                    ComboBoxPaidBy.Enabled = False
                Else
                    Dim today As DateTime = Date.Today
                    Dim tmpToday As DateTime = today.Date
                    Dim todayAfter5days = tmpToday.AddDays(7)
                    Dim xDate1 As DateTime = Convert.ToDateTime(reader("ExpiryDate"))
                    ' SALARY is offered only when the card expires at least 7 days after today. A
                    ' card expiring sooner forces CASH.
                    If xDate1 >= todayAfter5days Then
                        ComboBoxPaidBy.SelectedIndex = 0
                        ComboBoxPaidBy.Enabled = True
                    Else
                        ComboBoxPaidBy.SelectedIndex = 1
                        ComboBoxPaidBy.Enabled = False
                    End If
                End If
            Else
                ComboBoxPaidBy.SelectedIndex = 1
                ComboBoxPaidBy.Enabled = False
            End If
            reader.Close() : ModuleConnection.DisConnectOledb()
        Catch ex As Exception
            ' On failure the shared connection is still closed, and the list falls back to index
            ' 1, locked.
            ModuleConnection.DisConnectOledb()
            ComboBoxPaidBy.SelectedIndex = 1
            ComboBoxPaidBy.Enabled = False
        End Try
    End Sub

End Class

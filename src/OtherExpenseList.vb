' Shows a per-employee summary of other charges in a grid, filtered by ID card prefix,
' nationality, gender, subgroup, present status and a month. On load, the subgroup and nationality
' lists are filled from their tables, then ShowRecords queries the employee records, loads the
' charges dated up to the end of the chosen month, and joins the two in memory. ShowTotal then
' sums the grid into the four summary labels. Each filter combo box, the show-all check box and
' the month picker reload on change, and a label double-click copies the grid with headers to the
' clipboard.
Imports System.Data.OleDb

Public Class OtherExpenseList

    Private Sub AdvanceList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The combo lists are filled and the labels zeroed before the first query.
        LoadSubGroup()
        LoadNationalitys()
        lblRowsQty.Text = "0"
        lblTotalAmt.Text = "0.000"
        lblDeductedAmt.Text = "0.000"
        lblPendingAmt.Text = "0.000"
        ShowRecords()
    End Sub

    Sub LoadSubGroup()
        Try
            Dim dtSubGroup As New DataTable
            ' Reads the whole subgroup table sorted by SubGroup, but takes each name from the
            ' second column (index 1).
            Dim cmSubGroup As New OleDbCommand("select * from " & ModuleIds.DFSubGroup & " order by SubGroup", conDBM)
            dtSubGroup.Clear()
            ConnectOledb()
            dtSubGroup.Load(cmSubGroup.ExecuteReader)
            DisConnectOledb()
            ' With no rows the combo is left as it was; only a nonempty result replaces its items.
            If dtSubGroup.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                Dim SubGroupName As String = Nothing
                For i = 0 To dtSubGroup.Rows.Count - 1 Step 1
                    Dim Newitem As Boolean = True
                    SubGroupName = dtSubGroup.Rows(i).Item(1)
                    ' Each name is compared against every item already added, so duplicates are
                    ' skipped: rows A, A, B give the items A, B. The first item needs no check
                    ' because the list is still empty.
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For x = 0 To ComboBoxSubGroup.Items.Count - 1 Step 1
                            If SubGroupName = ComboBoxSubGroup.Items.Item(x).ToString Then
                                Newitem = False
                            End If
                        Next
                        If Newitem Then
                            ComboBoxSubGroup.Items.Add(dtSubGroup.Rows(i).Item(1))
                        End If
                        Newitem = True
                    Else
                        ComboBoxSubGroup.Items.Add(dtSubGroup.Rows(i).Item(1))
                        ComboBoxSubGroup.Refresh()
                    End If
                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub
    Sub LoadNationalitys()
        Try
            Dim dtCountry As New DataTable
            Dim cmCountry As New OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            dtCountry.Clear()
            ConnectOledb()
            dtCountry.Load(cmCountry.ExecuteReader)
            DisConnectOledb()
            If dtCountry.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                For i As Integer = 0 To dtCountry.Rows.Count - 1 Step 1
                    ' The first column of each row is added as is, with no duplicate check, unlike
                    ' the subgroup list.
                    ComboBoxCountry.Items.Add(dtCountry.Rows(i).Item(0))
                Next
            End If

        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try

    End Sub
    Sub ShowRecords()

        Dim dtCurrentRecords As DataTable = New DataTable
        Dim CommandReader As OleDbCommand
        Dim dtOtherExpense As DataTable = New DataTable
        dtCurrentRecords.Clear()
        dtOtherExpense.Clear()
        Dim cmd As OleDbCommand
        Try
            ' OleDb binds parameters by position, not by name, so each Blank marker needs its own
            ' value and the AddWithValue calls below must stay in the same order as the markers in
            ' the SQL.
            cmd = New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber like @IdCard and (Nationality like @Nationality or (Nationality is null and @NationalityBlank = '%')) and (Gender like @Gender or (Gender is null and @GenderBlank = '%')) and (SubGroup like @SubGroup or (SubGroup is null and @SubGroupBlank = '%')) and (Present like @Present or (Present is null and @PresentBlank = '%'))" & " order by ID", conDBM)
            ' Each filter is a prefix match, and a blank box becomes a bare wildcard. A NULL
            ' nationality, gender, subgroup or present column matches only a blank box.
            cmd.Parameters.AddWithValue("@IdCard", txtIdCard.Text & "%")
            cmd.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            cmd.Parameters.AddWithValue("@NationalityBlank", ComboBoxCountry.Text & "%")
            cmd.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            cmd.Parameters.AddWithValue("@GenderBlank", ComboBoxGender.Text & "%")
            cmd.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            cmd.Parameters.AddWithValue("@SubGroupBlank", ComboBoxSubGroup.Text & "%")
            cmd.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            cmd.Parameters.AddWithValue("@PresentBlank", ComboBoxPresent.Text & "%")
            ConnectOledb()
            dtCurrentRecords.Load(cmd.ExecuteReader)
            DisConnectOledb()
        Catch ex As Exception
            ' If the employee query fails, the grid and totals are cleared and the error is shown.
            If conDBM.State = ConnectionState.Open Then DisConnectOledb()
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            lblRowsQty.Text = "0"
            lblTotalAmt.Text = "0.000"
            lblDeductedAmt.Text = "0.000"
            lblPendingAmt.Text = "0.000"
            MsgBox("Records Loading Error : " & vbCrLf & ex.Message)
            Exit Sub
        End Try
        Try
            ' Charges are fetched only when some employee matched.
            If dtCurrentRecords.Rows.Count > 0 Then
                ' The range runs from a fixed start to the last day of the picked month, so the
                ' sums are running totals up to that month, not amounts for that month alone.
                CommandReader = New OleDbCommand("select * from " & DFOtherChargeTableName & " where (DeductionDate Between @Dt1 and @Dt2) ", conDBM)
                CommandReader.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                CommandReader.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.Date)
                ConnectOledb()
                dtOtherExpense.Load(CommandReader.ExecuteReader)
                DisConnectOledb()
            End If
        Catch ex As Exception
            ' A missing charge table is created and the whole load rerun. If the table does exist,
            ' the error is shown, no charge rows are loaded, and the grid ends up empty.
            If Not doesTableExist(DFOtherChargeTableName) Then
                CreateNewTableOtherCharge()
                ShowRecords()
            Else
                If conDBM.State = ConnectionState.Open Then DisConnectOledb()
                MsgBox("Other Charges Loading Error : " & vbCrLf & ex.Message)
            End If
        End Try
        ' The labels and grid are reset before rebuilding so a reload does not keep rows from the
        ' previous filter.
        lblRowsQty.Text = "0"
        lblTotalAmt.Text = "0.000"
        lblDeductedAmt.Text = "0.000"
        lblPendingAmt.Text = "0.000"
        DgvList.Rows.Clear()
        DgvList.DataSource = Nothing
        ' Without any charge rows in range the grid stays empty, even when employees matched.
        If dtOtherExpense.Rows.Count > 0 Then
            Dim inc As Integer = 0
            Try
                Dim IdnumberTxt As String = Nothing
                Dim EmployeeTempTxt As String = Nothing
                Dim tmpTotalOtherExpense As Double = 0
                Dim tmpTotalOtherExpenseCut As Double = 0
                Dim TotalOtherExpenseExist As Boolean = False

                ' A nested loop joins in memory: every employee row is compared with every charge
                ' row, so the cost grows with employees times charges.
                For i = 0 To dtCurrentRecords.Rows.Count - 1 Step 1
                    TotalOtherExpenseExist = False
                    ' Column 15 of the employee row is the join key, matched as text against
                    ' column 1 of each charge row; the name shown comes from column 1 of the
                    ' employee row.
                    Dim count1 As String = dtCurrentRecords.Rows(i).Item(15).ToString
                    For z = 0 To dtOtherExpense.Rows.Count - 1 Step 1
                        Dim count2 As String = dtOtherExpense.Rows(z).Item(1).ToString

                        If count1 = count2 Then
                            EmployeeTempTxt = dtCurrentRecords.Rows(i).Item(1).ToString
                            TotalOtherExpenseExist = True
                            IdnumberTxt = dtOtherExpense.Rows(z).Item(1).ToString
                            ' Positive amounts go to the total, negative ones to the deducted sum,
                            ' zeros to neither. For charges 50, 20 and -30 the row reads 70, -30
                            ' and a pending 40.
                            If Convert.ToDouble(dtOtherExpense.Rows(z).Item(3)) > 0 Then
                                tmpTotalOtherExpense = tmpTotalOtherExpense + Convert.ToDouble(dtOtherExpense.Rows(z).Item(3))
                            ElseIf Convert.ToDouble(dtOtherExpense.Rows(z).Item(3)) < 0 Then
                                tmpTotalOtherExpenseCut = tmpTotalOtherExpenseCut + Convert.ToDouble(dtOtherExpense.Rows(z).Item(3))
                            End If
                        End If
                    Next
                    ' Employees with no matching charge get no row. With show-all checked, a row
                    ' is added even when the net is zero; otherwise a zero net is hidden, so
                    ' charges of 50 and -50 produce no row.
                    If TotalOtherExpenseExist Then
                        If CheckBoxAllShow.Checked = True Then
                            DgvList.Rows.Add()
                            ' inc counts only added rows, so it is both the grid index and the
                            ' one-based serial in the first column.
                            DgvList.Rows(inc).Cells(0).Value = inc + 1
                            DgvList.Rows(inc).Cells(1).Value = IdnumberTxt
                            DgvList.Rows(inc).Cells(2).Value = EmployeeTempTxt
                            DgvList.Rows(inc).Cells(3).Value = tmpTotalOtherExpense
                            DgvList.Rows(inc).Cells(4).Value = tmpTotalOtherExpenseCut
                            DgvList.Rows(inc).Cells(5).Value = tmpTotalOtherExpense + tmpTotalOtherExpenseCut
                            inc += 1
                        Else
                            If Not tmpTotalOtherExpense + tmpTotalOtherExpenseCut = 0 Then
                                DgvList.Rows.Add()
                                DgvList.Rows(inc).Cells(0).Value = inc + 1
                                DgvList.Rows(inc).Cells(1).Value = IdnumberTxt
                                DgvList.Rows(inc).Cells(2).Value = EmployeeTempTxt
                                DgvList.Rows(inc).Cells(3).Value = tmpTotalOtherExpense
                                DgvList.Rows(inc).Cells(4).Value = tmpTotalOtherExpenseCut
                                DgvList.Rows(inc).Cells(5).Value = tmpTotalOtherExpense + tmpTotalOtherExpenseCut
                                inc += 1
                            End If
                        End If
                    End If
                    ' The accumulators live outside the loop, so they are reset here (Nothing is 0
                    ' for Double) before the next employee; without it totals would carry over
                    ' from one employee to the next.
                    tmpTotalOtherExpense = Nothing
                    tmpTotalOtherExpenseCut = Nothing
                Next
                ShowTotal()
            Catch ex As Exception
                ' Only a missing charge table is handled here: it is created and the whole load
                ' rerun.
                If Not doesTableExist(DFOtherChargeTableName) Then
                    CreateNewTableOtherCharge()
                    ShowRecords()
                End If
            End Try
        Else
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sums the amount, deducted and pending columns of the grid rows rather than the source
    ''' tables, so the labels reflect what is displayed.
    ''' </summary>
    Sub ShowTotal()
        Dim TotalAmount As Double
        Dim TotalDeducted As Double
        Dim TotalPending As Double
        If DgvList.Rows.Count > 0 Then
            For i = 0 To DgvList.RowCount - 1 Step 1
                TotalAmount += DgvList.Rows(i).Cells(3).Value
                TotalDeducted += DgvList.Rows(i).Cells(4).Value
                TotalPending += DgvList.Rows(i).Cells(5).Value
            Next
            lblRowsQty.Text = DgvList.RowCount
            lblTotalAmt.Text = TotalAmount
            ' The sum is written, read back with Val and reformatted to three decimals, so a total
            ' of 70 shows as 70.000.
            lblTotalAmt.Text = Format(Val(lblTotalAmt.Text), "0.000")
            lblDeductedAmt.Text = TotalDeducted
            lblDeductedAmt.Text = Format(Val(lblDeductedAmt.Text), "0.000")
            lblPendingAmt.Text = TotalPending
            lblPendingAmt.Text = Format(Val(lblPendingAmt.Text), "0.000")
        Else
            lblRowsQty.Text = "0"
            lblTotalAmt.Text = "0.000"
            lblDeductedAmt.Text = "0.000"
            lblPendingAmt.Text = "0.000"
        End If
    End Sub
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click

        ' Changing these controls can raise their own change handlers, each of which reloads; the
        ' final retrieve click still gives one reload with every filter cleared and the month set
        ' to today.
        ComboBoxCountry.Text = Nothing
        ComboBoxGender.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing
        txtIdCard.Text = Nothing
        dtpMonthYear.Value = Today.Date
        btnRetrieve.PerformClick()
    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        ShowRecords()
    End Sub
    ''' <summary>
    ''' Each filter combo reloads on a new selection; the ID card box has no handler of its own and
    ''' is applied by the retrieve button or any other reload.
    ''' </summary>
    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        ShowRecords()
    End Sub
    Private Sub ComboBoxGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGender.SelectedIndexChanged
        ShowRecords()
    End Sub
    Private Sub ComboBoxSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.SelectedIndexChanged
        ShowRecords()
    End Sub
    Private Sub ComboBoxPresent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPresent.SelectedIndexChanged
        ShowRecords()
    End Sub
    Private Sub CheckBoxAllShow_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAllShow.CheckedChanged
        ShowRecords()
    End Sub
    ''' <summary>
    ''' A new month moves the end of the charge date range, so the totals are recomputed.
    ''' </summary>
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged

        ShowRecords()

    End Sub
    Private Sub lblCopy_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblCopy.MouseDoubleClick

        ' With no rows, only the error sound plays and nothing is copied.
        If DgvList.RowCount > 0 Then
            Dim CopyAnswer As DialogResult = DialogResult.Yes
            CopyAnswer = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If CopyAnswer = DialogResult.No Then
                Exit Sub
            Else
                Try
                    ' Header text is included and every cell selected for the copy, then copy mode
                    ' and multi-select are turned off again; the form is disabled while the
                    ' clipboard is written.
                    DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                    Me.Enabled = False
                    DgvList.MultiSelect = True
                    DgvList.SelectAll()
                    My.Computer.Clipboard.SetDataObject(DgvList.GetClipboardContent)
                    DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                    DgvList.MultiSelect = False
                    Me.Enabled = True
                    System.Media.SystemSounds.Exclamation.Play()
                    MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    ' On failure the form is re-enabled and single selection restored so the
                    ' window stays usable.
                    Me.Enabled = True
                    DgvList.MultiSelect = False
                End Try
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

End Class

' Shows, for people in the records table who pass the form's filters, the advances taken, the
' amounts deducted and the balance still pending up to the end of a chosen month. Load fills the
' sub-group and country combo boxes from their tables, then runs ShowRecords; every filter control
' and the retrieve button call ShowRecords again, so each change rebuilds the grid from fresh
' queries. ShowRecords reads the filtered records, then the advance rows up to the month end,
' matches them in memory and fills DgvList. ShowTotal then sums the grid into the four labels, and
' the same grid is the source for the clipboard copy on lblCopy.
Imports System.Data.OleDb
Imports System.Media

Public Class AdvanceList
    Private Sub AdvanceList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadSubGroup()
        LoadNationalitys()
        lblRowsQty.Text = "0" : lblTotalAmt.Text = "0.000" : lblDeductedAmt.Text = "0.000" : lblPendingAmt.Text = "0.000"
        ' The first listing runs with every filter blank, so each LIKE pattern is just "%".
        ShowRecords()
    End Sub
    ''' <summary>
    ''' Fills ComboBoxSubGroup with the second column of each sub-group row, read in SubGroup order,
    ''' and skips any value already in the list so a repeated name appears once. When the table has
    ''' no rows the existing items are left untouched; on any error the list is emptied and the
    ''' message shown.
    ''' </summary>
    Sub LoadSubGroup()
        Try
            Dim CmbSubGrp As New DataTable()
            Dim cmdSubGrp As New OleDbCommand("select * from " & ModuleIds.DFSubGroup & " order by SubGroup", ModuleConnection.conDBM)
            CmbSubGrp.Clear() : ConnectOledb()
            CmbSubGrp.Load(cmdSubGrp.ExecuteReader) : DisConnectOledb()
            If CmbSubGrp.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear() : Dim CompareStr As String = Nothing, ItemFound As Boolean = Nothing
                For I = 0 To CmbSubGrp.Rows.Count - 1
                    ' ItemFound means "not yet in the list": the inner loop checks every current
                    ' item and sets it False on an exact string match, so rows A, B, A add only A
                    ' and B.
                    ItemFound = True : CompareStr = CmbSubGrp.Rows(I)(1)
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For t = 0 To ComboBoxSubGroup.Items.Count - 1
                            If CompareStr = ComboBoxSubGroup.Items(t).ToString Then : ItemFound = False : End If
                        Next
                        If ItemFound = True Then : ComboBoxSubGroup.Items.Add(CmbSubGrp.Rows(I)(1)) : End If : ItemFound = True
                    Else
                        ComboBoxSubGroup.Items.Add(CmbSubGrp.Rows(I)(1)) : ComboBoxSubGroup.Refresh()
                    End If
                Next
            End If
        Catch ex As Exception : ComboBoxSubGroup.Items.Clear() : MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message) : End Try

    End Sub
    Sub LoadNationalitys()
        Try
            Dim CmbNationalitys As New DataTable()
            Dim cmdNationality As New OleDbCommand("select * from " & ModuleIds.DFCountryTable & " order by Nationality", ModuleConnection.conDBM)
            CmbNationalitys.Clear() : ConnectOledb()
            CmbNationalitys.Load(cmdNationality.ExecuteReader) : DisConnectOledb()
            If CmbNationalitys.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear() : Dim I = 0
                For t = 0 To CmbNationalitys.Rows.Count - 1
                    ComboBoxCountry.Items.Add(CmbNationalitys.Rows(I)(0)) : I += 1
                Next
            End If
        Catch ex As Exception : ComboBoxCountry.Items.Clear() : MsgBox("Country Name Loading error : " & vbCrLf & ex.Message) : End Try

    End Sub
    ''' <summary>
    ''' Blanks every filter and resets the month to today before reloading; clearing a combo
    ''' selection or changing the date can also raise its own handler, which reloads as well.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        ComboBoxCountry.Text = Nothing
        ComboBoxGender.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing : txtIdCard.Text = Nothing : dtpMonthYear.Value = Today.Date
        btnRetrieve.PerformClick()

    End Sub
    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        ShowRecords()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid in three stages: filtered records, advance entries up to the month end,
    ''' and an in-memory join that sums each person's entries into one row. A failure in an early
    ''' stage leaves its table empty, so later stages show an empty grid instead of stopping.
    ''' </summary>
    Sub ShowRecords()
        Dim TblRecord As New DataTable()
        Dim TblAdvance As New DataTable()
        TblRecord.Clear() : TblAdvance.Clear()
        'Records
        Try
            ' Each filter becomes a prefix pattern, so an empty box gives "%" and matches any
            ' value in that column, while "M" for Gender matches every value starting with M.
            ' OleDb binds parameters by position, so the AddWithValue calls must stay in the same
            ' order as the placeholders.
            Dim cmdGetRecords As New OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where IdCardNumber like @IdCard and Nationality like @Nationality and Gender like @Gender and SubGroup like @SubGroup and Present like @Present order by ID", ModuleConnection.conDBM)
            cmdGetRecords.Parameters.AddWithValue("@IdCard", txtIdCard.Text & "%")
            cmdGetRecords.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            cmdGetRecords.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            cmdGetRecords.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            cmdGetRecords.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            ConnectOledb()
            TblRecord.Load(cmdGetRecords.ExecuteReader) : DisConnectOledb()
        Catch ex As Exception : MsgBox("1=Loding Error Found !" & ex.Message) : End Try
        'Advance
        Try
            ' Advances are fetched only when some record matched, since without records no row
            ' could be shown.
            If TblRecord.Rows.Count > 0 Then
                Dim cmdGetAdvance As New OleDbCommand("select * from " & ModuleIds.DFAdvanceTableName & " where (AdvanceDate Between @Dt1 and @Dt2) ", ModuleConnection.conDBM)
                ' The range starts at a fixed early date and ends on the last day of the selected
                ' month, so each balance is cumulative up to that month rather than for the month
                ' alone; the Value assigned after AddWithValue is what the query receives.
                cmdGetAdvance.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                cmdGetAdvance.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
                ConnectOledb()
                TblAdvance.Load(cmdGetAdvance.ExecuteReader) : DisConnectOledb()
            End If
        Catch ex As Exception : MsgBox("2=Loding Error Found !" & ex.Message) : End Try


        'SHOW DATA IN DATA GRID
        lblRowsQty.Text = "0" : lblTotalAmt.Text = "0.000" : lblDeductedAmt.Text = "0.000" : lblPendingAmt.Text = "0.000"
        ' The grid is emptied before filling, so DgvRowsNo below starts at 0 and matches the index
        ' of each row added.
        DgvList.Rows.Clear() : DgvList.DataSource = Nothing
        ' With no advance rows the grid stays empty and ShowTotal is not called; the labels keep
        ' the zeros set just above.
        If TblAdvance.Rows.Count > 0 Then
            Dim DgvRowsNo As Integer = 0
            Try
                Dim IDnumber As String = Nothing, EmpName As String = Nothing : Dim Take As Double = 0, Paid As Double = 0, ItemExist As Boolean = False
                For I = 0 To TblRecord.Rows.Count - 1
                    ItemExist = False
                    ' Column 15 of a record is the key matched against column 1 of each advance
                    ' row; the comparison is on strings, so both sides must format the same way.
                    Dim AdvId As String = TblRecord.Rows(I)(15).ToString
                    For T = 0 To TblAdvance.Rows.Count - 1
                        Dim RecID As String = TblAdvance.Rows(T)(1).ToString
                        If AdvId = RecID Then
                            EmpName = TblRecord.Rows(I)(1).ToString : ItemExist = True
                            IDnumber = TblAdvance.Rows(T)(1).ToString
                            ' Positive amounts count as advances taken and negative ones as
                            ' deductions, kept negative in Paid; zero amounts are ignored. For
                            ' entries 100, 50 and -30, Take is 150 and Paid is -30.
                            If Convert.ToDouble(TblAdvance.Rows(T)(3)) > 0 Then
                                Take += Convert.ToDouble(TblAdvance.Rows(T)(3))
                            Else
                                If Convert.ToDouble(TblAdvance.Rows(T)(3)) < 0 Then
                                    Paid += Convert.ToDouble(TblAdvance.Rows(T)(3))
                                End If
                            End If

                        End If
                    Next
                    'IF ADVANCE EXIST .. ADD ROW WITH DATA
                    If ItemExist = True Then
                        ' With CheckBoxAllShow ticked, every person with any advance entry is
                        ' listed; otherwise only those with a non-zero balance are.
                        If CheckBoxAllShow.Checked = True Then

                            ' Cell 5 is the pending balance Take + Paid, e.g. 150 + (-30) = 120.
                            DgvList.Rows.Add() : DgvList.Rows(DgvRowsNo).Cells(0).Value = DgvRowsNo + 1 : DgvList.Rows(DgvRowsNo).Cells(1).Value = IDnumber : DgvList.Rows(DgvRowsNo).Cells(2).Value = EmpName _
                            : DgvList.Rows(DgvRowsNo).Cells(3).Value = Take : DgvList.Rows(DgvRowsNo).Cells(4).Value = Paid : DgvList.Rows(DgvRowsNo).Cells(5).Value = Take + Paid
                            DgvRowsNo += 1

                        Else

                            ' Take - (Paid * -1) equals Take + Paid, so a person whose deductions
                            ' exactly cancel the advances, such as 100 and -100, is hidden.
                            If (Take - (Paid * -1)) <> 0 Then
                                DgvList.Rows.Add()
                                DgvList.Rows(DgvRowsNo).Cells(0).Value = DgvRowsNo + 1
                                DgvList.Rows(DgvRowsNo).Cells(1).Value = IDnumber
                                DgvList.Rows(DgvRowsNo).Cells(2).Value = EmpName
                                DgvList.Rows(DgvRowsNo).Cells(3).Value = Take
                                DgvList.Rows(DgvRowsNo).Cells(4).Value = Paid
                                DgvList.Rows(DgvRowsNo).Cells(5).Value = Take + Paid
                                DgvRowsNo += 1

                            End If

                        End If


                    End If
                    ' Totals are reset for each person so one person's entries never carry into
                    ' the next row.
                    Take = 0 : Paid = 0
                Next
                ShowTotal()
            Catch ex As Exception : MsgBox("3=Loding Error Found !" & ex.Message) : End Try

        Else
            DgvList.Rows.Clear() : DgvList.DataSource = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Sums columns 3, 4 and 5 of every grid row into the labels. Each total is first written as
    ''' plain text, then parsed back with Val and formatted to three decimals, so 150 becomes
    ''' "150.000" and -30 becomes "-30.000".
    ''' </summary>
    Sub ShowTotal()
        If DgvList.Rows.Count > 0 Then
            Dim TakeAmt As Double, PaidAmt As Double, PendingAmt As Double
            For I = 0 To DgvList.RowCount - 1
                TakeAmt += DgvList.Rows(I).Cells(3).Value
                PaidAmt += DgvList.Rows(I).Cells(4).Value
                PendingAmt += DgvList.Rows(I).Cells(5).Value
            Next
            lblRowsQty.Text = DgvList.RowCount
            lblTotalAmt.Text = TakeAmt : lblTotalAmt.Text = Format(Val(lblTotalAmt.Text), "0.000")
            lblDeductedAmt.Text = PaidAmt : lblDeductedAmt.Text = Format(Val(lblDeductedAmt.Text), "0.000")
            lblPendingAmt.Text = PendingAmt : lblPendingAmt.Text = Format(Val(lblPendingAmt.Text), "0.000")
        Else
            lblRowsQty.Text = "0" : lblTotalAmt.Text = "0.000" : lblDeductedAmt.Text = "0.000" : lblPendingAmt.Text = "0.000"
        End If

    End Sub
    ''' <summary>
    ''' Each filter control reloads the grid at once, so no Retrieve click is needed after a change.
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

    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        ShowRecords()
    End Sub
    ''' <summary>
    ''' Double-clicking the label copies the whole grid, headers included, to the clipboard after a
    ''' Yes/No confirmation; with an empty grid it only plays the Hand sound.
    ''' </summary>
    Private Sub lblCopy_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblCopy.MouseDoubleClick
        If DgvList.RowCount > 0 Then
            Dim Result As DialogResult = Nothing
            Result = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.No Then
                Exit Sub
            End If
            Try
                ' Copying is enabled only for this action and set back to Disable afterwards, and
                ' MultiSelect is switched on just long enough for SelectAll to take every cell.
                DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                Me.Enabled = False : DgvList.MultiSelect = True
                DgvList.SelectAll() : My.Computer.Clipboard.SetDataObject(DgvList.GetClipboardContent) : DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                DgvList.MultiSelect = False : Me.Enabled = True
                SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                ' The form is re-enabled on failure too, so an error does not leave it locked.
                MsgBox(ex.Message) : Me.Enabled = True : DgvList.MultiSelect = False
            End Try
        Else
            SystemSounds.Hand.Play()
        End If

    End Sub

End Class

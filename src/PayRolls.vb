' Shows one month's payroll records in a grid, read over OleDb from a table named after the chosen
' month, filtered by name, nationality, payment method, group and ID card, and totals the amounts
' below the grid. Every date change, filter selection, Enter key in a search box and Clear press
' goes through the Retrieve button, which empties the grid and total labels and then reloads from
' the table named in tblAttendanceMontsName. The timer tick does the one-time setup: it fills the
' printer, group and nationality lists, then sets the date, whose change names the table and loads
' it. The loaded grid then feeds the clipboard copy, the Excel export and the printing of salary
' slips.
Imports System.Data.OleDb
Imports MessagingToolkit.Barcode
Imports Microsoft.Office.Interop
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Public Class PayRolls
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopping the timer first makes this setup run only once.
        TimerLoadForm.Stop()
        LoadPrintersName()
        LoadGroup()
        LoadNationalitys()
        ' Shown first: the Retrieve click that ValueChanged performs acts only on a visible form.
        Me.Show()
        ' Assigning the date raises ValueChanged only when it differs from the current value, and
        ' that handler names the month table and loads it; until then tblAttendanceMontsName stays
        ' Nothing.
        dtpMonthYear.Value = Today.Date
    End Sub
    ''' <summary>
    ''' Lists every installed printer by name. If enumeration fails, the list is left empty, and the
    ''' print button then stops at the printer list.
    ''' </summary>
    Public Sub LoadPrintersName()
        Try
            Dim printerFound As String
            Dim prn As New PrintDocument()
            ComboBoxPrinterList.Items.Clear()
            For Each printerFound In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                ComboBoxPrinterList.Items.Add(printerFound)
            Next

        Catch ex As Exception
            ComboBoxPrinterList.Items.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Name of the month table that LoadReocds queries and that the Excel export puts in its file
    ''' name. Only the date handler sets it.
    ''' </summary>
    Dim tblAttendanceMontsName As String = Nothing
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        Try
            ' The month name comes from MonthName, which follows the current culture, and the year
            ' is appended as digits, so each month and year reads its own separate table.
            tblAttendanceMontsName = "PayRoll" & MonthName(dtpMonthYear.Value.Month) & dtpMonthYear.Value.Year
            btnRetreive.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the group list from the first column of the group table, sorted by Groups. An empty
    ''' result or any error leaves the list empty.
    ''' </summary>
    Public Sub LoadGroup()
        '------------------------------- Load Group -------------------------------
        Try
            Dim table As New DataTable
            Dim Selectsql As New OleDbCommand("select * from " & DFGroup & " order by Groups", conDBM)
            table.Clear()
            ' The connection is open only while reading, because table.Load reads the whole result
            ' before DisConnectOledb closes it.
            ConnectOledb()
            table.Load(Selectsql.ExecuteReader)
            DisConnectOledb()
            If table.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For i As Integer = 0 To table.Rows.Count - 1
                    ComboBoxGroup.Items.Add(table.Rows(i).Item(0))
                Next
            Else
                ComboBoxGroup.Items.Clear()
            End If
            '------------------------------- Load Group -------------------------------
        Catch ex As Exception
            ComboBoxGroup.Items.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadGroup but on the country table. When the query returns no rows, the existing
    ''' items are kept, and a failure empties the list and reports the error.
    ''' </summary>
    Public Sub LoadNationalitys()
        Try
            Dim table As New DataTable
            Dim Selectsql As New OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            table.Clear()
            ConnectOledb()
            table.Load(Selectsql.ExecuteReader)
            DisConnectOledb()
            If table.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                ' s moves in step with i, so row i's first column is the item added.
                Dim s As Integer = 0
                For i As Integer = 0 To table.Rows.Count - 1
                    ComboBoxCountry.Items.Add(table.Rows(s).Item(0))
                    s = s + 1
                Next
            End If
        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every filter and resets the date, then reloads so the grid shows the unfiltered
    ''' current month.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ComboBoxPaidBy.Text = Nothing
        ComboBoxCountry.Text = Nothing
        txtIdCard.Text = Nothing
        txtName.Text = Nothing
        ComboBoxGroup.Text = Nothing
        dtpMonthYear.Value = Today.Date
        btnRetreive.PerformClick()
    End Sub

    ''' <summary>
    ''' Retrieve is the single reload path. Emptying the grid before LoadReocds matters, because
    ''' LoadReocds writes to rows by index from zero.
    ''' </summary>
    Private Sub btnRetreive_Click(sender As Object, e As EventArgs) Handles btnRetreive.Click
        dgvSlipShow.Rows.Clear()
        dgvSlipShow.DataSource = Nothing
        ClearAll()
        LoadReocds()
    End Sub

    ''' <summary>
    ''' Reads the filtered rows of the month table into the grid, then computes the cash, card,
    ''' advance and other-charge totals from the grid cells. Without a month table it just empties
    ''' the grid.
    ''' </summary>
    Public Sub LoadReocds()
        If Not doesTableExist(tblAttendanceMontsName) Then
            dgvSlipShow.Rows.Clear()
            dgvSlipShow.DataSource = Nothing
            Exit Sub
        End If
        Try
            ' Each filter is a prefix match: "%" is appended to the text, so an empty box matches
            ' any non-null value. A row whose filtered column is NULL never matches, even with
            ' every box empty.
            Dim Selectsql = New OleDbCommand("select * from " & tblAttendanceMontsName & " where StaffName like ? And Nationality like ? And PaidBy like ? And WorkOf like ? And IdCardNumber like ? order by Nationality ASC", conDBM)
            ' OleDb binds ? placeholders by position, not by name, so these five additions must
            ' stay in the same order as the placeholders in the query.
            Selectsql.Parameters.AddWithValue("@StaffName", txtName.Text & "%")
            Selectsql.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            Selectsql.Parameters.AddWithValue("@PaidBy", ComboBoxPaidBy.Text & "%")
            Selectsql.Parameters.AddWithValue("@WorkOf", ComboBoxGroup.Text & "%")
            Selectsql.Parameters.AddWithValue("@IdCardNumber", txtIdCard.Text & "%")
            Dim table As New DataTable
            table.Clear()
            ConnectOledb()
            table.Load(Selectsql.ExecuteReader)
            DisConnectOledb()
            If table.Rows.Count > 0 Then
                For i = 0 To table.Rows.Count - 1
                    ' Rows(i) addresses the row just added only because the grid was empty before
                    ' the loop started.
                    dgvSlipShow.Rows.Add()
                    dgvSlipShow.Rows(i).Height = 75
                    ' Column 0 holds a 1-based serial number. Columns 1 to 33 copy the table's
                    ' columns 1 to 33 one for one, so the table needs at least 34 columns.
                    dgvSlipShow.Rows(i).Cells(0).Value = i + 1
                    dgvSlipShow.Rows(i).Cells(1).Value = table.Rows(i).Item(1)
                    dgvSlipShow.Rows(i).Cells(2).Value = table.Rows(i).Item(2)
                    dgvSlipShow.Rows(i).Cells(3).Value = table.Rows(i).Item(3)
                    dgvSlipShow.Rows(i).Cells(4).Value = table.Rows(i).Item(4)
                    dgvSlipShow.Rows(i).Cells(5).Value = table.Rows(i).Item(5)
                    dgvSlipShow.Rows(i).Cells(6).Value = table.Rows(i).Item(6)
                    dgvSlipShow.Rows(i).Cells(7).Value = table.Rows(i).Item(7)
                    dgvSlipShow.Rows(i).Cells(8).Value = table.Rows(i).Item(8)
                    dgvSlipShow.Rows(i).Cells(9).Value = table.Rows(i).Item(9)
                    dgvSlipShow.Rows(i).Cells(10).Value = table.Rows(i).Item(10)
                    dgvSlipShow.Rows(i).Cells(11).Value = table.Rows(i).Item(11)
                    dgvSlipShow.Rows(i).Cells(12).Value = table.Rows(i).Item(12)
                    dgvSlipShow.Rows(i).Cells(13).Value = table.Rows(i).Item(13)
                    dgvSlipShow.Rows(i).Cells(14).Value = table.Rows(i).Item(14)
                    dgvSlipShow.Rows(i).Cells(15).Value = table.Rows(i).Item(15)
                    dgvSlipShow.Rows(i).Cells(16).Value = table.Rows(i).Item(16)
                    dgvSlipShow.Rows(i).Cells(17).Value = table.Rows(i).Item(17)
                    dgvSlipShow.Rows(i).Cells(18).Value = table.Rows(i).Item(18)
                    dgvSlipShow.Rows(i).Cells(19).Value = table.Rows(i).Item(19)
                    dgvSlipShow.Rows(i).Cells(20).Value = table.Rows(i).Item(20)
                    dgvSlipShow.Rows(i).Cells(21).Value = table.Rows(i).Item(21)
                    dgvSlipShow.Rows(i).Cells(22).Value = table.Rows(i).Item(22)
                    dgvSlipShow.Rows(i).Cells(23).Value = table.Rows(i).Item(23)
                    dgvSlipShow.Rows(i).Cells(24).Value = table.Rows(i).Item(24)
                    dgvSlipShow.Rows(i).Cells(25).Value = table.Rows(i).Item(25)
                    dgvSlipShow.Rows(i).Cells(26).Value = table.Rows(i).Item(26)
                    dgvSlipShow.Rows(i).Cells(27).Value = table.Rows(i).Item(27)
                    dgvSlipShow.Rows(i).Cells(28).Value = table.Rows(i).Item(28)
                    dgvSlipShow.Rows(i).Cells(29).Value = table.Rows(i).Item(29)
                    dgvSlipShow.Rows(i).Cells(30).Value = table.Rows(i).Item(30)
                    dgvSlipShow.Rows(i).Cells(31).Value = table.Rows(i).Item(31)
                    dgvSlipShow.Rows(i).Cells(32).Value = table.Rows(i).Item(32)
                    dgvSlipShow.Rows(i).Cells(33).Value = table.Rows(i).Item(33)
                Next
                If dgvSlipShow.RowCount > 0 Then
                    lblTotalRows.Text = dgvSlipShow.RowCount
                    Dim CashPaidCounter As Double = 0
                    Dim CardPaidCounter As Double = 0
                    For i = 0 To dgvSlipShow.RowCount - 1
                        ' Only the exact, case-sensitive text "CASH" in column 8 counts as cash.
                        ' Every other value goes to the card total. For example, a CASH row of 100
                        ' and a CARD row of 50.5 give cash 100.000, card 50.500 and subtotal
                        ' 150.500.
                        Dim PaidBy As String = dgvSlipShow.Rows(i).Cells(8).Value
                        If PaidBy = "CASH" Then
                            CashPaidCounter += Convert.ToDouble(dgvSlipShow.Rows(i).Cells(33).Value)
                        Else
                            CardPaidCounter += Convert.ToDouble(dgvSlipShow.Rows(i).Cells(33).Value)
                        End If
                    Next
                    lblCashPaid.Text = CashPaidCounter
                    ' CDbl turns the label text back into a number so it can be shown with three
                    ' decimals, e.g. 1234.5 becomes "1234.500".
                    lblCashPaid.Text = Format(CDbl(lblCashPaid.Text), "0.000")
                    lblCardPaid.Text = CardPaidCounter
                    lblCardPaid.Text = Format(CDbl(lblCardPaid.Text), "0.000")
                    lblSubTotalAmt.Text = CashPaidCounter + CardPaidCounter
                    lblSubTotalAmt.Text = Format(CDbl(lblSubTotalAmt.Text), "0.000")

                    Dim AdvanceCounter As Double = 0
                    Dim OtherCharge As Double = 0
                    ' Columns 26 and 30 are summed across all rows, and then the absolute value of
                    ' each sum is shown. For example, -20 and -5 show 25.000, but -20 and +5 show
                    ' 15.000.
                    For j = 0 To dgvSlipShow.RowCount - 1
                        AdvanceCounter += Convert.ToDouble(dgvSlipShow.Rows(j).Cells(26).Value)
                        OtherCharge += Convert.ToDouble(dgvSlipShow.Rows(j).Cells(30).Value)
                    Next
                    lblAdvCutAmt.Text = Math.Abs(AdvanceCounter)
                    lblAdvCutAmt.Text = Format(CDbl(lblAdvCutAmt.Text), "0.000")
                    lblOthChrCutAmt.Text = Math.Abs(OtherCharge)
                    lblOthChrCutAmt.Text = Format(CDbl(lblOthChrCutAmt.Text), "0.000")
                End If
            Else
                ' No matching rows: the total labels go back to zero.
                ClearAll()
            End If
        Catch ex As Exception
            ' An error partway through can leave some rows in the grid and the labels not updated.
            MsgBox("PayRoll Loading error : " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the row count and every total back to zero, in the same "0.000" format LoadReocds
    ''' writes.
    ''' </summary>
    Public Sub ClearAll()
        dgvSlipShow.Rows.Clear()
        lblTotalRows.Text = "0"
        lblCashPaid.Text = "0.000"
        lblSubTotalAmt.Text = "0.000"
        lblAdvCutAmt.Text = "0.000"
        lblOthChrCutAmt.Text = "0.000"
        lblCardPaid.Text = "0.000"
    End Sub

    Private Sub dgvSlipShow_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvSlipShow.CellFormatting
        FormatImageCell(e, 2)
    End Sub

    ''' <summary>
    ''' Copies the whole grid, with header text, to the clipboard after a confirmation. An empty
    ''' grid only plays the Hand sound.
    ''' </summary>
    Private Sub btnCopyData_Click(sender As Object, e As EventArgs) Handles btnCopyData.Click
        If dgvSlipShow.RowCount > 0 Then
            Dim CopyComfirmDialogResult As DialogResult = New DialogResult
            CopyComfirmDialogResult = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (CopyComfirmDialogResult = DialogResult.No) Then Exit Sub
            Try
                dgvSlipShow.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                ' The form is disabled while the selection and clipboard are being changed, so no
                ' input can alter the selection in between.
                Me.Enabled = False
                dgvSlipShow.MultiSelect = True
                dgvSlipShow.SelectAll()
                My.Computer.Clipboard.SetDataObject(dgvSlipShow.GetClipboardContent())
                ' After the copy, the grid's own clipboard copying is switched off and single
                ' selection is restored.
                dgvSlipShow.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                dgvSlipShow.MultiSelect = False
                Me.Enabled = True
                System.Media.SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Enabled = True
                dgvSlipShow.MultiSelect = False
            End Try

        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged
        btnRetreive.PerformClick()
    End Sub

    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        btnRetreive.PerformClick()
    End Sub

    Private Sub ComboBoxPaidBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPaidBy.SelectedIndexChanged
        btnRetreive.PerformClick()
    End Sub

    Private Sub txtIdCard_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCard.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter key from going on to the text box after it starts
            ' the search.
            e.SuppressKeyPress = True
            btnRetreive.PerformClick()
        End If
    End Sub

    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnRetreive.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Writes the grid to a new Excel workbook through COM interop and saves it on drive D. An
    ''' empty grid only beeps.
    ''' </summary>
    Private Sub btnExportToExcel_Click(sender As Object, e As EventArgs) Handles btnExportToExcel.Click
        If dgvSlipShow.RowCount <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If
        Dim misVAlue As Object = System.Reflection.Missing.Value
        Dim xlsApp As New Excel.Application
        Dim xlsBook As Excel.Workbook = Nothing
        Dim xlsSheet As Excel.Worksheet = Nothing
        Try
            xlsBook = xlsApp.Workbooks.Add(misVAlue)
            xlsSheet = xlsBook.Sheets("sheet1")
            For i As Integer = 0 To dgvSlipShow.RowCount - 1
                For c As Integer = 0 To dgvSlipShow.ColumnCount - 1
                    For j As Integer = 1 To dgvSlipShow.Columns.Count
                        xlsSheet.Cells(1, j) = dgvSlipShow.Columns(j - 1).HeaderText
                        ' Header j goes to sheet row 1. Grid cell (column c, row i) goes to sheet
                        ' row i + 2, column c + 1, so the first grid row's serial number lands in
                        ' cell (2, 1).
                        xlsSheet.Cells(i + 2, c + 1) = dgvSlipShow.Item(c, i).Value.ToString
                    Next
                Next
            Next
            ' The file is named after the month table plus the time in hh_mm_ss form, using the
            ' 12-hour clock with no AM/PM.
            xlsSheet.SaveAs("D:\" & tblAttendanceMontsName & " Time" & Format(Now.ToString("hh_mm_ss"), "") & ".xlsx")
        Finally
            ' The Finally block closes the workbook without saving and quits Excel even when
            ' writing fails. The success message is shown only if no exception escaped.
            If xlsBook IsNot Nothing Then xlsBook.Close(False)
            xlsApp.Quit()
            releaseObject(xlsApp)
            releaseObject(xlsBook)
            releaseObject(xlsSheet)
        End Try
        MsgBox("Export Successfully")
    End Sub
    ''' <summary>
    ''' Releases a COM wrapper and then forces a collection, so that Excel can exit after Quit. Any
    ''' failure is swallowed, so the remaining releases still run.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            ' obj is passed ByVal, so clearing it affects only this local copy, not the caller's
            ' variable.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Prints or previews the salary slips held in PrintPayRollSlip's document after a
    ''' confirmation. It stops early when the grid is empty, when no printer is installed, or when
    ''' no printer name is entered.
    ''' </summary>
    Private Sub btnPrintOut_Click(sender As Object, e As EventArgs) Handles btnPrintOut.Click
        If dgvSlipShow.RowCount <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If
        Dim DialogResultComfirm As DialogResult = New DialogResult
        DialogResultComfirm = MessageBox.Show("Do You Want to Printout " & dgvSlipShow.RowCount & " Employee Salary Slip ?", "Printing out a Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (DialogResultComfirm = DialogResult.No) Then Exit Sub
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count <= 0 Then
            MessageBox.Show("installed printer not found !", "printer Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ComboBoxPrinterList.Text.Length <= 0 Then
            ' With no printer chosen, focus moves to the printer list and nothing is printed.
            ComboBoxPrinterList.Select()
            ComboBoxPrinterList.AllowDrop = True
        Else
            Dim DialogResultComfirm1 As DialogResult = New DialogResult
            DialogResultComfirm1 = MessageBox.Show("Do You Want to Preview ?", "Preview Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Mono's preview leaves its preview controller on the document, so the standard one is
            ' put back for a print after a preview to reach the printer.
            PrintPayRollSlip.SalaryprintDoc.PrintController = New StandardPrintController
            ' Answering No prints directly without a preview. Answering Yes shows the same
            ' document in the preview dialog.
            If (DialogResultComfirm1 = DialogResult.No) Then PrintPayRollSlip.SalaryprintDoc.Print() : Exit Sub
            PrintPreviewDialogDetails.Document = PrintPayRollSlip.SalaryprintDoc
            PrintPreviewDialogDetails.ShowDialog()
        End If
    End Sub
End Class

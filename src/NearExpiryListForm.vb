' Lists staff whose ID cards or passports expire on or before a chosen number of days from today,
' and lets the user filter, export, print or open those records. FilterRecordsShow queries the
' records table into two cached DataTables. AddDgvCheckedRecords then copies into the two grids
' only the rows whose Present value matches a ticked status box, adding a formatted expiry date
' and a signed day count. The Excel exports, the print handlers and the double-click hand-off to
' the Home form all read the grids, not the tables, and the print handlers draw everything on a
' single page. Changing a status box re-filters the cached tables without a new query, while
' Filter, Clear and the load timer query again.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing

Public Class NearExpiryListForm
    ''' <summary>
    ''' Cached result of the last ID card query, holding ID, StaffName, IdCardNumber,
    ''' IdCardExpiryDate and Present at positions 0 to 4. AddDgvCheckedRecords reads these columns
    ''' by position, so the SELECT column order must stay as written. FilterRecordsShow clears and
    ''' reloads the table, and every status box change filters it again.
    ''' </summary>
    Dim FilterIdTable As New DataTable
    ''' <summary>
    ''' Passport counterpart of FilterIdTable, with the same layout except that PassportNo and
    ''' PassportExpiryDate sit at positions 2 and 3.
    ''' </summary>
    Dim FilterPassportTable As New DataTable

    ''' <summary>
    ''' Declared WithEvents so the BeginPrint and PrintPage handlers below are attached. Each
    ''' document draws from its grid, not from the cached tables.
    ''' </summary>
    Private WithEvents PDId As New Printing.PrintDocument
    Private WithEvents PDPassport As New Printing.PrintDocument

    ''' <summary>
    ''' The preview dialogs live as long as the form and are given their document just before use,
    ''' when the preview setting is on.
    ''' </summary>
    Dim PPDId As New PrintPreviewDialog
    Dim PPDPassport As New PrintPreviewDialog

    ''' <summary>
    ''' Row pointer for the print loops. Both PrintPage handlers reset it to 0 and advance it once
    ''' per drawn row, so it always equals the loop counter while drawing.
    ''' </summary>
    Dim indexJId As Integer
    Dim IndexIPassport As Integer

    ''' <summary>
    ''' Runs the two expiry queries and then rebuilds the grids. Each query sits in its own Try, so
    ''' a failing ID query still lets the passport query run. The grid rebuild runs after both
    ''' either way, using whatever each table holds at that point.
    ''' </summary>
    Sub FilterRecordsShow()
        Try
            Dim mydDateId As Date = Today.Date
            ' An empty box is filled from the saved default before use, so afterwards the box
            ' shows the value the query used.
            If Me.txtIdDays.Text.Length() <= 0 Then
                Me.txtIdDays.Text = My.Settings.TblIdNearExpiryDays
            End If
            ' Val reads leading numeric characters and gives 0 for text with none. So 30 gives
            ' today plus 30 days, while abc gives today and lists only cards expiring up to today.
            mydDateId = mydDateId.AddDays(Val(Me.txtIdDays.Text))
            ' Clearing before Load stops rows from an earlier run from piling up. If the query
            ' fails after this point, the table stays empty.
            FilterIdTable.Clear()
            Dim TypeDFRecordsBDCommand As OleDbCommand
            ' BETWEEN includes both ends, so a card expiring exactly on the upper-bound day is
            ' listed. Any expiry on or after the fixed lower-bound date appears, including ones
            ' already past. Rows come back earliest expiry first, and the grid and the printout
            ' keep that order.
            TypeDFRecordsBDCommand = New OleDbCommand("select [ID],[StaffName],[IdCardNumber],[IdCardExpiryDate],[Present] from " & DFRecordsTblName & " WHERE (IdCardExpiryDate between @StartDate and @EndDate) order by IdCardExpiryDate", conDBM)
            ' OleDb matches parameters by position, not by name, so these two must be added in the
            ' same order as the placeholders appear in the SQL.
            TypeDFRecordsBDCommand.Parameters.AddWithValue("@StartDate", New Date(1999, 12, 30))
            TypeDFRecordsBDCommand.Parameters.AddWithValue("@EndDate", mydDateId.Date)
            ConnectOledb()
            ' Load reads the whole result through the reader, so the connection is closed only
            ' after every row has been taken.
            FilterIdTable.Load(TypeDFRecordsBDCommand.ExecuteReader)
            DisConnectOledb()
        Catch ex As Exception
            ' On failure the count label shows 0, but AddDgvCheckedRecords below still runs and
            ' overwrites that label from the table's contents.
            Me.lblIdRecordQty.Text = 0
            Media.SystemSounds.Beep.Play()
            MsgBox("Coutnting Id Error ! " & ex.Message)
        End Try

        ' The passport query repeats the ID steps with its own default day count and columns. A
        ' failure here leaves the ID results in place.
        Try
            Dim mydDatePassport As Date = Today.Date
            If Me.txtPassportDays.Text.Length() <= 0 Then
                Me.txtPassportDays.Text = My.Settings.TblPassportNearExpDays
            End If
            mydDatePassport = mydDatePassport.AddDays(Val(Me.txtPassportDays.Text))
            FilterPassportTable.Clear()
            Dim TypeDFRecordsBDCommand As OleDbCommand
            TypeDFRecordsBDCommand = New OleDbCommand("select [ID],[StaffName],[PassportNo],[PassportExpiryDate],[Present] from " & DFRecordsTblName & " WHERE (PassportExpiryDate between @StartDate and @EndDate) order by PassportExpiryDate ", conDBM)
            TypeDFRecordsBDCommand.Parameters.AddWithValue("@StartDate", New Date(1999, 12, 30))
            TypeDFRecordsBDCommand.Parameters.AddWithValue("@EndDate", mydDatePassport.Date)
            ConnectOledb()
            FilterPassportTable.Load(TypeDFRecordsBDCommand.ExecuteReader)
            DisConnectOledb()
        Catch ex As Exception
            Me.lblPassportRecordQty.Text = 0
            Media.SystemSounds.Beep.Play()
            MsgBox("Coutnting Passport Error ! " & ex.Message)
        End Try

        ' Rebuilding here, after both tables are loaded, brings the grids in step with the new
        ' results under the current status boxes.
        Call AddDgvCheckedRecords()
    End Sub

    ''' <summary>
    ''' Copies matching rows from the cached tables into the two unbound grids. A row is shown when
    ''' its Present text equals the caption of a ticked status box, so the captions must match the
    ''' stored values exactly. No database is touched, which is why the status boxes can call this
    ''' directly on every change.
    ''' </summary>
    Sub AddDgvCheckedRecords()
        Dim StrActiveStatus As String
        Dim StrVacationStatus As String
        Dim StrTransferStatus As String
        Dim StrSickStatus As String
        Dim StrCancelStatus As String
        Dim StrEscapeeStatus As String

        ' Each ticked box adds its caption as an accepted Present value; with all six ticked, six
        ' values are accepted.
        If CheckBoxActive.Checked Then
            StrActiveStatus = CheckBoxActive.Text
        Else
            ' An unticked box contributes the literal text Null instead of its caption, so rows
            ' with that box's status no longer match it.
            StrActiveStatus = "Null"
        End If

        If CheckBoxVacation.Checked Then
            StrVacationStatus = CheckBoxVacation.Text
        Else
            StrVacationStatus = "Null"
        End If


        If CheckBoxTransfer.Checked Then
            StrTransferStatus = CheckBoxTransfer.Text
        Else
            StrTransferStatus = "Null"
        End If

        If CheckBoxSick.Checked Then
            StrSickStatus = CheckBoxSick.Text
        Else
            StrSickStatus = "Null"
        End If

        If CheckBoxCancel.Checked Then
            StrCancelStatus = CheckBoxCancel.Text
        Else
            StrCancelStatus = "Null"
        End If

        If CheckBoxEscapee.Checked Then
            StrEscapeeStatus = CheckBoxEscapee.Text
        Else
            StrEscapeeStatus = "Null"
        End If


        ' The grids are filled by adding rows by hand, so existing rows are removed and any data
        ' binding is dropped before Rows.Add is used.
        Me.DataGridViewIdCard.Rows.Clear()
        Me.DataGridViewIdCard.DataSource = Nothing

        ' An empty result skips the loop and sets the count to 0 directly.
        If FilterIdTable.Rows.Count > 0 Then
            Dim indexCounting As Integer = 0
            Dim CurrentChoice As String = Nothing
            For i As Integer = 0 To FilterIdTable.Rows.Count - 1
                ' Column 4 of the query is Present. ToString turns a database null into an empty
                ' string.
                CurrentChoice = FilterIdTable.Rows(i).Item(4).ToString
                ' Or evaluates every comparison, and a row passes when any one of the six values
                ' equals its status.
                If StrActiveStatus = CurrentChoice Or StrVacationStatus = CurrentChoice Or StrTransferStatus = CurrentChoice Or StrSickStatus = CurrentChoice Or StrCancelStatus = CurrentChoice Or StrEscapeeStatus = CurrentChoice Then

                    ' indexCounting counts only the rows that passed, so it points at the row just
                    ' added even when i skips filtered-out records. For example, if records 0 and
                    ' 2 pass, they land in grid rows 0 and 1.
                    Me.DataGridViewIdCard.Rows.Add()
                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(0).Value = FilterIdTable.Rows(i).Item(0).ToString
                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(1).Value = FilterIdTable.Rows(i).Item(1).ToString
                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(2).Value = FilterIdTable.Rows(i).Item(2).ToString

                    ' The stored value goes through text and back to Date using the current
                    ' culture's conversion, and column 3 then receives it as formatted text.
                    Dim dtexpid As Date = FilterIdTable.Rows(i).Item(3).ToString
                    ' The print handlers read this text back as dd/MM/yyyy.
                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(3).Value = Format(dtexpid.Date, "dd/MM/yyyy")

                    Dim diffid As Integer = 0
                    ' DateDiff counts calendar days from today to the expiry date. An expiry 12
                    ' days ahead gives 12, today gives 0, and three days ago gives -3.
                    diffid = DateDiff(DateInterval.Day, Today.Date, dtexpid.Date)

                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(4).Value = diffid

                    ' Only negative counts, meaning already expired, turn red; a card expiring
                    ' today (0) stays black.
                    If diffid < 0 Then
                        Me.DataGridViewIdCard.Rows(indexCounting).DefaultCellStyle.ForeColor = Color.Red
                    Else
                        Me.DataGridViewIdCard.Rows(indexCounting).DefaultCellStyle.ForeColor = Color.Black
                    End If

                    Me.DataGridViewIdCard.Rows(indexCounting).Cells(5).Value = FilterIdTable.Rows(i).Item(4).ToString

                    indexCounting = indexCounting + 1
                End If
                ' This alignment and the label below are set once per source row, skipped rows
                ' included; after the loop the result is the same as setting them once.
                Me.DataGridViewIdCard.Columns("HaveDaysI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

                ' After the last row is added, the label holds the grid's RowCount.
                Me.lblIdRecordQty.Text = Me.DataGridViewIdCard.RowCount

            Next
        Else
            Me.lblIdRecordQty.Text = 0
            Me.DataGridViewIdCard.DataSource = Nothing
        End If

        ' The passport grid is rebuilt by the same steps from FilterPassportTable with the same
        ' six status values, so both grids always reflect the same status selection.
        Me.DataGridViewPassport.Rows.Clear()
        Me.DataGridViewPassport.DataSource = Nothing
        If FilterPassportTable.Rows.Count > 0 Then
            Dim indexCounting As Integer = 0
            Dim CurrentChoice As String = Nothing
            For i As Integer = 0 To FilterPassportTable.Rows.Count - 1
                CurrentChoice = FilterPassportTable.Rows(i).Item(4).ToString
                If StrActiveStatus = CurrentChoice Or StrVacationStatus = CurrentChoice Or StrTransferStatus = CurrentChoice Or StrSickStatus = CurrentChoice Or StrCancelStatus = CurrentChoice Or StrEscapeeStatus = CurrentChoice Then

                    Me.DataGridViewPassport.Rows.Add()
                    Me.DataGridViewPassport.Rows(indexCounting).Cells(0).Value = FilterPassportTable.Rows(i).Item(0).ToString
                    Me.DataGridViewPassport.Rows(indexCounting).Cells(1).Value = FilterPassportTable.Rows(i).Item(1).ToString
                    Me.DataGridViewPassport.Rows(indexCounting).Cells(2).Value = FilterPassportTable.Rows(i).Item(2).ToString

                    ' Same culture-dependent round trip as the ID column; the passport print
                    ' handler parses the dd/MM/yyyy text in column 3.
                    Dim dtexp As Date = FilterPassportTable.Rows(i).Item(3).ToString
                    Me.DataGridViewPassport.Rows(indexCounting).Cells(3).Value = Format(dtexp.Date, "dd/MM/yyyy")

                    Dim diff As Integer = 0
                    ' Day count from today to the passport expiry, negative once expired. For
                    ' example, an expiry 45 days ahead shows 45 in column 4.
                    diff = DateDiff(DateInterval.Day, Today.Date, dtexp.Date)

                    Me.DataGridViewPassport.Rows(indexCounting).Cells(4).Value = diff

                    If diff < 0 Then
                        Me.DataGridViewPassport.Rows(indexCounting).DefaultCellStyle.ForeColor = Color.Red
                    Else
                        Me.DataGridViewPassport.Rows(indexCounting).DefaultCellStyle.ForeColor = Color.Black
                    End If

                    Me.DataGridViewPassport.Rows(indexCounting).Cells(5).Value = FilterPassportTable.Rows(i).Item(4).ToString

                    indexCounting = indexCounting + 1
                End If
                Me.DataGridViewPassport.Columns("HaveDaysP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                Me.lblPassportRecordQty.Text = Me.DataGridViewPassport.RowCount

            Next
        Else
            Me.lblPassportRecordQty.Text = 0
            Me.DataGridViewPassport.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Queries the database again with the current day boxes and status boxes.
    ''' </summary>
    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        Call FilterRecordsShow()
    End Sub

    ''' <summary>
    ''' Restores the saved day counts, ticks Active and queries again. If Active was unticked,
    ''' ticking it raises its CheckedChanged, which first rebuilds the grids from the old tables;
    ''' FilterRecordsShow then replaces them with fresh results. The other status boxes keep their
    ''' state.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Me.txtIdDays.Text = My.Settings.TblIdNearExpiryDays
        Me.txtPassportDays.Text = My.Settings.TblPassportNearExpDays
        CheckBoxActive.Checked = True
        Call FilterRecordsShow()

    End Sub

    ''' <summary>
    ''' After a Yes/No prompt, writes the ID grid to a new workbook in the user's Documents folder.
    ''' The sheet gets a bold header row, then one row per grid row, with every value written as
    ''' text.
    ''' </summary>
    Private Sub btnIdListExportExcel_Click(sender As Object, e As EventArgs) Handles btnIdListExportExcel.Click

        ' An empty grid exits quietly, before any prompt.
        If DataGridViewIdCard.RowCount <= 0 Then
            Exit Sub
        End If

        Dim ExportToExcel As DialogResult = Nothing
        ExportToExcel = MessageBox.Show("Do you want to export ID Card Records to Excel file?", "Data is going to be exported to Excel file", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Only No cancels; the dialog offers just Yes and No.
        If ExportToExcel = DialogResult.No Then Exit Sub

        Dim excelApp As Excel.Application = Nothing
        Try
            ' Excel runs as a separate process through interop. Both the success path and the
            ' catch call Quit to close this instance.
            excelApp = New Excel.Application
            Dim missing As Object = System.Reflection.Missing.Value
            ' Missing.Value leaves the template argument unset, giving a blank default workbook.
            Dim workbook As Excel.Workbook = excelApp.Workbooks.Add(missing)
            ' Looks up the worksheet by name; a failed lookup throws and goes to the catch.
            Dim sheet1 As Excel.Worksheet = CType(workbook.Sheets("sheet1"), Excel.Worksheet)

            'set center horizontal
            sheet1.Cells(1, 1).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            ' Headers follow grid columns 0 to 5 in order, so the column headed LN receives the
            ' record ID from grid column 0.
            sheet1.Cells(1, 1) = "LN"
            sheet1.Cells(1, 2) = "Employee Name"
            sheet1.Cells(1, 3) = "ID Card Number"
            sheet1.Cells(1, 4) = "Expiry Date"
            sheet1.Cells(1, 5) = "Left Days"
            sheet1.Cells(1, 6) = "Present"

            'make the font Bold
            sheet1.Rows("1:1").Font.FontStyle = "Bold"
            ' Row 1 is styled as a whole, which covers all six headers.
            sheet1.Rows("1:1").Font.Size = 14

            ' Grid cell (column j, row i) goes to sheet cell (i + 2, j + 1), because Excel counts
            ' from 1 and row 1 holds the headers. Grid row 0, column 0 therefore lands in A2.
            For i As Integer = 0 To DataGridViewIdCard.RowCount - 1
                For j As Integer = 0 To DataGridViewIdCard.ColumnCount - 1
                    ' A cell whose Value is Nothing makes ToString throw, which ends the export
                    ' through the catch.
                    sheet1.Cells(i + 2, j + 1) = DataGridViewIdCard(j, i).Value.ToString
                Next
            Next
            ' With alerts off, SaveAs overwrites an existing file of the same name without asking.
            excelApp.DisplayAlerts = False
            ' The day count goes into the file name, so 30 gives Employee ID card remaining 30
            ' days after expiration.xlsx. An empty box uses the fixed all-employees name instead.
            If txtIdDays.Text.Length() > 0 Then
                workbook.SaveAs(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Employee ID card remaining " & txtIdDays.Text & " days after expiration.xlsx"))
            Else
                workbook.SaveAs(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ID card details list of all employees.xlsx"))
            End If

            ' If any step above throws, the handler below quits Excel without saving.
            workbook.Close()
            excelApp.Quit()
            Media.SystemSounds.Exclamation.Play()
            MsgBox("Exported Successfully")
        Catch ex As Exception
            ' excelApp is Nothing only when creating the Excel instance failed, and then there is
            ' nothing to close.
            If excelApp IsNot Nothing Then
                excelApp.DisplayAlerts = False
                excelApp.Quit()
            End If
            Media.SystemSounds.Hand.Play()
            MsgBox("Exporting ID Card Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passport counterpart of the ID export, using the passport grid, its header text and its own
    ''' file names.
    ''' </summary>
    Private Sub btnPassportListExportExcel_Click(sender As Object, e As EventArgs) Handles btnPassportListExportExcel.Click

        If DataGridViewPassport.RowCount <= 0 Then
            Exit Sub
        End If

        Dim ExportToExcel As DialogResult = Nothing
        ExportToExcel = MessageBox.Show("Do you want to export Passport Records to Excel file?", "Data is going to be exported to Excel file", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If ExportToExcel = DialogResult.No Then Exit Sub

        Dim excelApp As Excel.Application = Nothing
        Try
            excelApp = New Excel.Application
            Dim missing As Object = System.Reflection.Missing.Value
            Dim workbook As Excel.Workbook = excelApp.Workbooks.Add(missing)
            Dim sheet1 As Excel.Worksheet = CType(workbook.Sheets("sheet1"), Excel.Worksheet)

            'set center horizontal
            sheet1.Cells(1, 1).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            sheet1.Cells(1, 1) = "LN"
            sheet1.Cells(1, 2) = "Employee Name"
            sheet1.Cells(1, 3) = "Passport Number"
            sheet1.Cells(1, 4) = "Expiry Date"
            sheet1.Cells(1, 5) = "Left Days"
            sheet1.Cells(1, 6) = "Present"

            'make the font Bold
            sheet1.Rows("1:1").Font.FontStyle = "Bold"
            sheet1.Rows("1:1").Font.Size = 14

            For i As Short = 0 To DataGridViewPassport.RowCount - 1
                For j As Short = 0 To DataGridViewPassport.ColumnCount - 1
                    sheet1.Cells(i + 2, j + 1) = DataGridViewPassport(j, i).Value.ToString
                Next
            Next
            excelApp.DisplayAlerts = False
            ' As in the ID export, the day count goes into the file name, so 60 gives Employee
            ' Passport remaining 60 days after expiration.xlsx.
            If Me.txtPassportDays.Text.Length() > 0 Then
                workbook.SaveAs(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Employee Passport remaining " & Me.txtPassportDays.Text & " days after expiration.xlsx"))
            Else
                workbook.SaveAs(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Passport details list of all employees.xlsx"))
            End If

            workbook.Close()
            excelApp.Quit()
            Media.SystemSounds.Exclamation.Play()
            MsgBox("Exported Successfully")
        Catch ex As Exception
            If excelApp IsNot Nothing Then
                excelApp.DisplayAlerts = False
                excelApp.Quit()
            End If
            Media.SystemSounds.Hand.Play()
            MsgBox("Exporting Passport Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After a confirmation, prints the ID grid, refusing lists over 60 rows because PrintPage lays
    ''' everything out on one page. TblPrintOut off only beeps. TblPrintDialog chooses between a
    ''' preview dialog and printing straight away.
    ''' </summary>
    Private Sub btnPrintOutIdList_Click(sender As Object, e As EventArgs) Handles btnPrintOutIdList.Click
        If Me.DataGridViewIdCard.RowCount <= 0 Then
            Exit Sub
        End If

        Dim YESPRINTOUT As DialogResult = Nothing

        Media.SystemSounds.Exclamation.Play()
        YESPRINTOUT = MessageBox.Show("Do you want to print Out Id Card List?", "Print Staff ID Card Reocrd !", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If YESPRINTOUT = DialogResult.Yes Then
            ' At 60 rows the tightest layout in PDId_PrintPage uses 60 × 15 = 900 units of rows
            ' plus 236 of header, which is 1136 of the 1169 hundredths of an inch of an A4 page.
            ' PrintPage never asks for a second page.
            If Me.DataGridViewIdCard.RowCount > 60 Then
                Media.SystemSounds.Hand.Play()
                MessageBox.Show("Too long data does not allow to print all, please choose shorter rows, limit minimum 60 rows", "Printing Report Stoped !", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Me.DataGridViewIdCard.RowCount > 0 Then
                If My.Settings.TblPrintOut = True Then

                    ' Both branches attach the document to the preview dialog, but only the
                    ' preview branch shows it. Print sends the job straight to the printer named
                    ' in BeginPrint.
                    If My.Settings.TblPrintDialog = True Then
                        PPDId.Document = PDId
                        PPDId.ShowDialog()
                    Else
                        PPDId.Document = PDId
                        PDId.Print()
                    End If
                Else
                    Media.SystemSounds.Beep.Play()
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnPrintOutPassportList_Click(sender As Object, e As EventArgs) Handles btnPrintOutPassportList.Click
        If Me.DataGridViewPassport.RowCount <= 0 Then
            Exit Sub
        End If

        Dim YESPRINTOUT As DialogResult = Nothing

        Media.SystemSounds.Exclamation.Play()
        YESPRINTOUT = MessageBox.Show("Do you want to print Out Passport List?", "Print Staff Passport Reocrd !", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If YESPRINTOUT = DialogResult.Yes Then
            If Me.DataGridViewPassport.RowCount > 60 Then
                Media.SystemSounds.Hand.Play()
                MessageBox.Show("Too long data does not allow to print all, please choose shorter rows, limit minimum 60 rows", "Printing Report Stoped !", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Me.DataGridViewPassport.RowCount > 0 Then
                If My.Settings.TblPrintOut = True Then

                    If My.Settings.TblPrintDialog = True Then
                        PPDPassport.Document = PDPassport
                        PPDPassport.ShowDialog()
                    Else
                        PPDPassport.Document = PDPassport
                        PDPassport.Print()
                    End If
                Else
                    Media.SystemSounds.Beep.Play()
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Prepares PDId before drawing: picks A4 paper, sets the printer from settings, and cancels
    ''' the job when no printer name is saved.
    ''' </summary>
    Private Sub PDId_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PDId.BeginPrint

        ' A fresh PrintDocument targets the system default printer, so the sizes searched are that
        ' printer's. The search runs before the saved printer name is applied below.
        Dim pgsPS As New Printing.PrintDocument
        Dim pgSz As Int32
        For pgSz = 0 To pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1
            ' The first A4 entry is taken. If the printer lists none, the paper size stays
            ' whatever PDId had before, and PrintPage lays out against that size.
            If pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes(pgSz).Kind = Printing.PaperKind.A4 Then
                PDId.DefaultPageSettings.PaperSize = pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes(pgSz)
                Exit For
            End If

        Next

        ' An empty saved name cancels the job. Setting e.Cancel stops PrintPage from being raised,
        ' so nothing is drawn.
        If My.Settings.PrinterName.Length() > 0 Then
            PDId.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If

        ' Lists of more than 15 rows are forced to portrait; shorter lists keep the current
        ' orientation.
        If Me.DataGridViewIdCard.RowCount > 15 Then
            PDId.DefaultPageSettings.Landscape = False
        End If

    End Sub
    ''' <summary>
    ''' Draws the whole ID report on one page: logo, company and branch lines, a subtitle, column
    ''' headings, then one line per grid row inside a frame. Row height and font size step down as
    ''' the row count grows, from 35 units with 14-point text below 26 rows to 15 units with 8-point
    ''' text above 53. HasMorePages is never set, so the job always ends after this page.
    ''' </summary>
    Private Sub PDId_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PDId.PrintPage

        If Me.DataGridViewIdCard.RowCount = 0 Then
            Exit Sub
        End If

        ' The form is disabled while the page is drawn and re-enabled on both the normal exit and
        ' the error exit. Errors in the logo block are swallowed and never reach that error exit.
        Me.Enabled = False

        Dim FontHeader As Font
        Dim FontTitle As Font
        Dim FontCountry As Font
        Dim FontSubTitle As Font
        Dim FontReportName As Font
        Dim FontReportInfo As Font
        Dim FontTblHead As Font
        Dim FontTblContent As Font
        Dim FontTblContentC As Font
        Dim FontTblContentP As Font
        Dim FontTblContentSP As Font
        Dim FontTblContentS As Font

        Dim LeftMargin As Integer
        Dim RightMargin As Integer
        Dim CenterMargin As Integer

        Dim TMargin As Integer
        Dim BMargin As Integer
        Dim PageWidth As Integer
        Dim PageHeight As Integer

        Dim ImgHeight As Integer

        Dim Pen1 As Pen
        Dim Pen2 As Pen
        Dim LineCounter As Integer
        Dim QtyinEachPrint As Integer

        Dim HStringFormat As StringFormat
        Dim VStringFormat As StringFormat
        Dim RowSpace As Integer

        Dim LnHeight As Integer
        Dim LnDetailHeight As Integer
        Dim RowofLines As Integer

        ' Row heights in hundredths of an inch, by layout: 35 below 26 rows, 28 for 26 to 30, 23
        ' for 31 to 39, 17 for 40 to 53, and 15 above 53.
        LnDetailHeight = 35
        LnHeight = 28
        RowofLines = 23
        RowSpace = 17
        ImgHeight = 15

        HStringFormat = New StringFormat
        VStringFormat = New StringFormat
        HStringFormat.Alignment = StringAlignment.Far
        ' VStringFormat centres text on the given x, so the titles, headings, LN, date and day
        ' columns are centred on their positions. Names and card numbers, drawn without it, start
        ' at their x.
        VStringFormat.Alignment = StringAlignment.Center

        ' Paper dimensions are in hundredths of an inch, the same unit the drawing coordinates
        ' use; A4 is 827 by 1169.
        PageWidth = PDId.DefaultPageSettings.PaperSize.Width
        PageHeight = PDId.DefaultPageSettings.PaperSize.Height

        LeftMargin = PDId.DefaultPageSettings.Margins.Left
        RightMargin = PDId.DefaultPageSettings.Margins.Left

        ' Centre of the paper width. On A4, 827 / 2 = 413.5 rounds to 414 when stored as Integer,
        ' and the title lines are centred there.
        CenterMargin = PageWidth / 2
        BMargin = PDId.DefaultPageSettings.Margins.Right

        ' TMargin is the vertical drawing cursor; it starts at the top edge and moves down after
        ' each block.
        TMargin = 0

        LineCounter = 2

        QtyinEachPrint = 60

        Pen1 = New Pen(Brushes.Black)
        Pen1.Width = 0.5
        Pen1.LineJoin = Drawing2D.LineJoin.Round

        Pen2 = New Pen(Brushes.Black)
        Pen2.Width = 1
        Pen2.LineJoin = Drawing2D.LineJoin.Round

        ' Of these fonts, the table rows use one of five content sizes (14, 12, 10, 9 or 8
        ' points), chosen by the row count.
        FontHeader = New Font("Arial Black", 24, FontStyle.Bold)
        FontTitle = New Font("Arial Black", 22, FontStyle.Bold)
        FontCountry = New Font("Arial Black", 14, FontStyle.Underline)
        FontReportName = New Font("Arial Round", 12, FontStyle.Underline)
        FontReportInfo = New Font("Arial Round", 10, FontStyle.Underline)
        FontSubTitle = New Font("Arial Round", 14, FontStyle.Bold)
        FontTblHead = New Font("Arial Round", 12, FontStyle.Bold)
        FontTblContentSP = New Font("Arial Round", 14, FontStyle.Regular)
        FontTblContent = New Font("Arial Round", 12, FontStyle.Regular)
        FontTblContentC = New Font("Arial Round", 10, FontStyle.Regular)
        FontTblContentP = New Font("Arial Round", 9, FontStyle.Regular)
        FontTblContentS = New Font("Arial Round", 8, FontStyle.Regular)

        ' The logo is optional. Any failure here, such as a missing logo row, is ignored and the
        ' page continues without it.
        Try

            Dim dt As New DataTable
            Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

            ConnectOledb()

            Dim CmdSelectCompanyLogo = New OleDb.OleDbCommand("SELECT * FROM CompanyLogo", conDBM)

            Dim dAdapterSelectCompanyLogo = New System.Data.OleDb.OleDbDataAdapter(CmdSelectCompanyLogo)
            dt.Clear()
            dAdapterSelectCompanyLogo.Fill(dt)
            ' The command is run again as a reader. Read moves to the first row, and that row's
            ' CompanyLogo column supplies the image bytes.
            dr = CmdSelectCompanyLogo.ExecuteReader
            dr.Read()
            ' The column value is cast directly to a byte array, so the logo must be stored as
            ' binary image data.
            Dim data As Byte() = dr("CompanyLogo")
            Dim ms2 As New IO.MemoryStream(data)
            Dim logoImage As Image

            ' The stream is disposed at the end of the block, after DrawImage has used the image
            ' loaded from it.
            Using ms2
                logoImage = Image.FromStream(ms2)

                ' The logo is stretched to the width between the left and right margins and made
                ' 83 units high. With A4 paper and 100-unit margins, that is 827 - 200 = 627 wide.
                e.Graphics.DrawImage(logoImage, LeftMargin, TMargin, PageWidth - (LeftMargin + BMargin), 83)
            End Using

            DisConnectOledb()
        Catch ex As Exception
        End Try

        ' The cursor moves 80 whether or not the logo was drawn, so the header lines stay in the
        ' same place on every printout.
        TMargin = TMargin + 80

        Try

            ' Each header line is centred on CenterMargin and followed by a fixed 45-unit step.
            e.Graphics.DrawString(My.Settings.TblCompanyNameTitle, FontHeader, Brushes.Red, CenterMargin, TMargin, VStringFormat)
            TMargin = TMargin + 45

            e.Graphics.DrawString(My.Settings.TblBranchName, FontTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)
            TMargin = TMargin + 45

            e.Graphics.DrawString(My.Settings.TblBranchAddress, FontCountry, Brushes.DarkBlue, CenterMargin, TMargin, VStringFormat)
            ' The box runs from x 100 to 100 short of the right edge, 627 wide on A4, and is 30
            ' high around the address text.
            e.Graphics.DrawRectangle(Pen2, New Rectangle(100, TMargin, PageWidth - 200, 30))
            TMargin = TMargin + 35
            ' An empty day box gives a generic subtitle; otherwise the subtitle states the day
            ' count.
            If Me.txtIdDays.Text = "" Then
                e.Graphics.DrawString("Staff ID Card Expiry Details", FontSubTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)
            Else
                Dim TodayDay As Date = Today
                Dim ExpiryDateValue = TodayDay.Date

                ' Convert.ToInt32 throws on text that is not a whole number. That jumps to the
                ' catch below, leaving only the company, branch and address lines on the page.
                ExpiryDateValue = ExpiryDateValue.AddDays(Convert.ToInt32(Me.txtIdDays.Text))
                Dim NbrDays As String = "There are " & txtIdDays.Text & " days left for the listed Id Card to expire. "
                e.Graphics.DrawString(NbrDays, FontSubTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)

            End If
            ' Fixed x positions for the table. Headings are centred on these; in each row, names
            ' start left-aligned at LNPoX + 40 (110) and card numbers at PassportNumberX - 40
            ' (410).
            Dim LNPoX As Integer = 70
            Dim EmployNameX As Integer = 180
            Dim PassportNumberX As Integer = 450
            Dim ExpiryDateX As Integer = 600
            Dim LeftDaysX As Integer = 730


            TMargin = TMargin + 30

            ' Headings sit 3 units above the cursor. The record ID in grid column 0 is not
            ' printed; LN shows a running number instead.
            e.Graphics.DrawString("LN", FontTblHead, Brushes.Black, LNPoX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Employee Name", FontTblHead, Brushes.Black, EmployNameX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("ID Card Number", FontTblHead, Brushes.Black, PassportNumberX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Expiry Date", FontTblHead, Brushes.Black, ExpiryDateX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Left Days", FontTblHead, Brushes.Black, LeftDaysX, TMargin - 3, VStringFormat)

            If Me.DataGridViewIdCard.RowCount > 0 Then
                Dim RowCount As Integer = Me.DataGridViewIdCard.RowCount - 1

                ' MyUnderlineHead remembers the top of the table, so the frame drawn after the
                ' rows can start just above the headings.
                Dim MyUnderlineHead As Integer
                TMargin = TMargin + 1
                MyUnderlineHead = TMargin

                ' Frame height accumulator, starting at 20 and growing by the row height for each
                ' row. For example, 10 rows at 35 units give 370, and the frame drawn is 378 high.
                Dim MyLineBackground As Integer = 20
                Dim MyCountingL As Integer

                MyCountingL = 0
                indexJId = 0

                ' Over 53 rows: 15-unit rows in 8-point text, with names printed in full.
                If Me.DataGridViewIdCard.RowCount > 53 Then

                    For i As Integer = 0 To RowCount
                        ' Each row first draws a 1-unit-high rule 13 units below the cursor, then
                        ' moves the cursor down and writes the row's text at the new position.
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 13, PageWidth - 100, 1))
                        TMargin = TMargin + ImgHeight
                        MyLineBackground = MyLineBackground + ImgHeight
                        ' The running number is indexJId + 1, so the first printed row is numbered
                        ' 1.
                        e.Graphics.DrawString(indexJId + 1, FontTblContentS, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value), FontTblContentS, Brushes.Black, LNPoX + 40, TMargin)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(2).Value), FontTblContentS, Brushes.Black, PassportNumberX - 40, TMargin)
                        ' The dd/MM/yyyy text in column 3 is parsed back to a Date, then turned
                        ' into text again for drawing, so the printed date follows the current
                        ' culture's format.
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentS, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        ' Column 4 holds the signed day count, so expired rows print a negative
                        ' number.
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewIdCard.Rows(indexJId).Cells(4).Value), FontTblContentS, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    ' In this layout the frame starts 14 units above the headings line; the offset
                    ' is 12 for 40 to 53 rows and 5 in the remaining layouts.
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 14, PageWidth - 100, MyLineBackground + 8))
                ElseIf Me.DataGridViewIdCard.RowCount > 39 Then

                    ' 40 to 53 rows: 17-unit rows in 9-point text, with names printed in full and
                    ' the rule 15 units below the cursor.
                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 15, PageWidth - 100, 1))
                        TMargin = TMargin + RowSpace
                        MyLineBackground = MyLineBackground + RowSpace
                        e.Graphics.DrawString(indexJId + 1, FontTblContentP, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value), FontTblContentP, Brushes.Black, LNPoX + 40, TMargin)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(2).Value), FontTblContentP, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentP, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewIdCard.Rows(indexJId).Cells(4).Value), FontTblContentP, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 12, PageWidth - 100, MyLineBackground + 8))

                ElseIf Me.DataGridViewIdCard.RowCount > 30 Then

                    ' 31 to 39 rows: 23-unit rows in 10-point text, with names cut to 26
                    ' characters.
                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 20, PageWidth - 100, 1))
                        TMargin = TMargin + RowofLines
                        MyLineBackground = MyLineBackground + RowofLines
                        e.Graphics.DrawString(indexJId + 1, FontTblContentC, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        ' For a name longer than 26, the comparison lenofNametxt = 26 is False,
                        ' and VB negates that to 0. Substring(0, 26) therefore keeps the first 26
                        ' characters, so a 30-character name loses its last 4.
                        If lenofNametxt > 26 Then
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 26), 26)
                            e.Graphics.DrawString(NameTxt, FontTblContentC, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value), FontTblContentC, Brushes.Black, LNPoX + 40, TMargin)
                        End If

                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(2).Value), FontTblContentC, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentC, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewIdCard.Rows(indexJId).Cells(4).Value), FontTblContentC, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))
                ElseIf Me.DataGridViewIdCard.RowCount > 25 Then

                    ' 26 to 30 rows: 28-unit rows in 12-point text, with names cut to their first
                    ' 24 characters by the same Substring pattern.
                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 25, PageWidth - 100, 1))
                        TMargin = TMargin + LnHeight
                        MyLineBackground = MyLineBackground + LnHeight
                        e.Graphics.DrawString(indexJId + 1, FontTblContent, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        If lenofNametxt > 24 Then
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 24), 24)
                            e.Graphics.DrawString(NameTxt, FontTblContent, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value), FontTblContent, Brushes.Black, LNPoX + 40, TMargin)
                        End If
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(2).Value), FontTblContent, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContent, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewIdCard.Rows(indexJId).Cells(4).Value), FontTblContent, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))

                ElseIf Me.DataGridViewIdCard.RowCount < 26 Then

                    ' Reached for 1 to 25 rows, since every larger count took an earlier branch:
                    ' 35-unit rows in 14-point text, with names cut to their first 22 characters.
                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 25, PageWidth - 100, 1))
                        TMargin = TMargin + LnDetailHeight
                        MyLineBackground = MyLineBackground + LnDetailHeight
                        e.Graphics.DrawString(indexJId + 1, FontTblContentSP, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        If lenofNametxt > 22 Then
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 22), 22)
                            e.Graphics.DrawString(NameTxt, FontTblContentSP, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(1).Value), FontTblContentSP, Brushes.Black, LNPoX + 40, TMargin)
                        End If
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(2).Value), FontTblContentSP, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewIdCard.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentSP, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewIdCard.Rows(indexJId).Cells(4).Value), FontTblContentSP, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))
                End If
            End If

        Catch ex As Exception
            ' Any drawing or parsing error, including a day box that is not a number, shows a
            ' message and re-enables the form. The rest of the page stays undrawn.
            MsgBox("Report Creating Error ! " & ex.Message)
            Me.Enabled = True
            Exit Sub
        End Try
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Same preparation as PDId_BeginPrint, applied to the passport document and the passport
    ''' grid's row count.
    ''' </summary>
    Private Sub PDPassport_BeginPrint(sender As Object, e As PrintEventArgs) Handles PDPassport.BeginPrint

        Dim pgsPS As New Printing.PrintDocument
        Dim pgSz As Int32
        For pgSz = 0 To pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1
            If pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes(pgSz).Kind = Printing.PaperKind.A4 Then
                PDPassport.DefaultPageSettings.PaperSize = pgsPS.DefaultPageSettings.PrinterSettings.PaperSizes(pgSz)
                Exit For
            End If

        Next

        If My.Settings.PrinterName.Length() > 0 Then
            PDPassport.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If

        If Me.DataGridViewPassport.RowCount > 15 Then
            PDPassport.DefaultPageSettings.Landscape = False
        End If

    End Sub
    ''' <summary>
    ''' Passport counterpart of PDId_PrintPage, with the same layout, row-height steps and
    ''' truncation lengths, drawing from the passport grid with passport headings.
    ''' </summary>
    Private Sub PDPassport_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PDPassport.PrintPage

        If Me.DataGridViewPassport.RowCount = 0 Then
            Exit Sub
        End If

        Me.Enabled = False

        Dim FontHeader As Font
        Dim FontTitle As Font
        Dim FontCountry As Font
        Dim FontSubTitle As Font
        Dim FontReportName As Font
        Dim FontReportInfo As Font
        Dim FontTblHead As Font
        Dim FontTblContent As Font
        Dim FontTblContentC As Font
        Dim FontTblContentP As Font
        Dim FontTblContentSP As Font
        Dim FontTblContentS As Font

        Dim LeftMargin As Integer
        Dim RightMargin As Integer
        Dim CenterMargin As Integer

        Dim TMargin As Integer
        Dim BMargin As Integer
        Dim PageWidth As Integer
        Dim PageHeight As Integer

        Dim ImgHeight As Integer

        Dim Pen1 As Pen
        Dim Pen2 As Pen
        Dim LineCounter As Integer
        Dim QtyinEachPrint As Integer

        Dim HStringFormat As StringFormat
        Dim VStringFormat As StringFormat
        Dim RowSpace As Integer

        Dim LnHeight As Integer
        Dim LnDetailHeight As Integer
        Dim RowofLines As Integer

        LnDetailHeight = 35
        LnHeight = 28
        RowofLines = 23
        RowSpace = 17
        ImgHeight = 15

        HStringFormat = New StringFormat
        VStringFormat = New StringFormat
        HStringFormat.Alignment = StringAlignment.Far
        VStringFormat.Alignment = StringAlignment.Center

        PageWidth = PDPassport.DefaultPageSettings.PaperSize.Width
        PageHeight = PDPassport.DefaultPageSettings.PaperSize.Height

        LeftMargin = PDPassport.DefaultPageSettings.Margins.Left
        RightMargin = PDPassport.DefaultPageSettings.Margins.Left

        CenterMargin = PageWidth / 2
        BMargin = PDPassport.DefaultPageSettings.Margins.Right

        TMargin = 0

        LineCounter = 2

        QtyinEachPrint = 60

        Pen1 = New Pen(Brushes.Black)
        Pen1.Width = 0.5
        Pen1.LineJoin = Drawing2D.LineJoin.Round

        Pen2 = New Pen(Brushes.Black)
        Pen2.Width = 1
        Pen2.LineJoin = Drawing2D.LineJoin.Round

        FontHeader = New Font("Arial Black", 24, FontStyle.Bold)
        FontTitle = New Font("Arial Black", 22, FontStyle.Bold)
        FontCountry = New Font("Arial Black", 14, FontStyle.Underline)
        FontReportName = New Font("Arial Round", 12, FontStyle.Underline)
        FontReportInfo = New Font("Arial Round", 10, FontStyle.Underline)
        FontSubTitle = New Font("Arial Round", 14, FontStyle.Bold)
        FontTblHead = New Font("Arial Round", 12, FontStyle.Bold)
        FontTblContentSP = New Font("Arial Round", 14, FontStyle.Regular)
        FontTblContent = New Font("Arial Round", 12, FontStyle.Regular)
        FontTblContentC = New Font("Arial Round", 10, FontStyle.Regular)
        FontTblContentP = New Font("Arial Round", 9, FontStyle.Regular)
        FontTblContentS = New Font("Arial Round", 8, FontStyle.Regular)

        Try

            Dim dt As New DataTable
            Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

            ConnectOledb()

            Dim CmdSelectCompanyLogo = New OleDb.OleDbCommand("SELECT * FROM CompanyLogo", conDBM)

            Dim dAdapterSelectCompanyLogo = New System.Data.OleDb.OleDbDataAdapter(CmdSelectCompanyLogo)
            dt.Clear()
            dAdapterSelectCompanyLogo.Fill(dt)
            dr = CmdSelectCompanyLogo.ExecuteReader
            dr.Read()
            Dim data As Byte() = dr("CompanyLogo")
            Dim ms2 As New IO.MemoryStream(data)
            Dim logoImage As Image

            Using ms2
                logoImage = Image.FromStream(ms2)
                e.Graphics.DrawImage(logoImage, LeftMargin, TMargin, PageWidth - (LeftMargin + BMargin), 83)
            End Using

            DisConnectOledb()
        Catch ex As Exception
        End Try

        TMargin = TMargin + 80

        Try

            e.Graphics.DrawString(My.Settings.TblCompanyNameTitle, FontHeader, Brushes.Red, CenterMargin, TMargin, VStringFormat)
            TMargin = TMargin + 45

            e.Graphics.DrawString(My.Settings.TblBranchName, FontTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)
            TMargin = TMargin + 45

            e.Graphics.DrawString(My.Settings.TblBranchAddress, FontCountry, Brushes.DarkBlue, CenterMargin, TMargin, VStringFormat)
            e.Graphics.DrawRectangle(Pen2, New Rectangle(100, TMargin, PageWidth - 200, 30))
            TMargin = TMargin + 35
            ' Unlike the ID subtitle, the day text is inserted as typed without conversion, so
            ' text that is not a number is printed instead of stopping the page.
            If Me.txtPassportDays.Text = "" Then
                e.Graphics.DrawString("Employees Passport Expiry Details", FontSubTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)
            Else
                Dim SubTitle As String = "There are " & Me.txtPassportDays.Text & " days left for the listed passports to expire. "

                e.Graphics.DrawString(SubTitle, FontSubTitle, Brushes.Black, CenterMargin, TMargin, VStringFormat)
            End If
            Dim LNPoX As Integer = 70
            Dim EmployNameX As Integer = 180
            Dim PassportNumberX As Integer = 450
            Dim ExpiryDateX As Integer = 600
            Dim LeftDaysX As Integer = 730


            TMargin = TMargin + 30

            e.Graphics.DrawString("LN", FontTblHead, Brushes.Black, LNPoX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Employee Name", FontTblHead, Brushes.Black, EmployNameX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Passport Number", FontTblHead, Brushes.Black, PassportNumberX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Expiry Date", FontTblHead, Brushes.Black, ExpiryDateX, TMargin - 3, VStringFormat)
            e.Graphics.DrawString("Left Days", FontTblHead, Brushes.Black, LeftDaysX, TMargin - 3, VStringFormat)

            If Me.DataGridViewPassport.RowCount > 0 Then
                Dim RowCount As Integer = Me.DataGridViewPassport.RowCount - 1

                Dim MyUnderlineHead As Integer
                TMargin = TMargin + 1
                MyUnderlineHead = TMargin

                Dim MyLineBackground As Integer = 20
                Dim MyCountingL As Integer

                MyCountingL = 0
                ' The indexJId field serves as the row pointer here too. Resetting it before use
                ' keeps an earlier ID print from shifting the passport rows.
                indexJId = 0

                If Me.DataGridViewPassport.RowCount > 53 Then

                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 13, PageWidth - 100, 1))
                        TMargin = TMargin + ImgHeight
                        MyLineBackground = MyLineBackground + ImgHeight
                        e.Graphics.DrawString(indexJId + 1, FontTblContentS, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value), FontTblContentS, Brushes.Black, LNPoX + 40, TMargin)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(2).Value), FontTblContentS, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentS, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewPassport.Rows(indexJId).Cells(4).Value), FontTblContentS, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 14, PageWidth - 100, MyLineBackground + 8))
                ElseIf Me.DataGridViewPassport.RowCount > 39 Then

                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 15, PageWidth - 100, 1))
                        TMargin = TMargin + RowSpace
                        MyLineBackground = MyLineBackground + RowSpace
                        e.Graphics.DrawString(indexJId + 1, FontTblContentP, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value), FontTblContentP, Brushes.Black, LNPoX + 40, TMargin)
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(2).Value), FontTblContentP, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentP, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewPassport.Rows(indexJId).Cells(4).Value), FontTblContentP, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 12, PageWidth - 100, MyLineBackground + 8))

                ElseIf Me.DataGridViewPassport.RowCount > 30 Then

                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 20, PageWidth - 100, 1))
                        TMargin = TMargin + RowofLines
                        MyLineBackground = MyLineBackground + RowofLines
                        e.Graphics.DrawString(indexJId + 1, FontTblContentC, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        If lenofNametxt > 26 Then
                            ' As in the ID report, negating the False comparison gives a start
                            ' index of 0, so the first 26 characters are kept.
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 26), 26)
                            e.Graphics.DrawString(NameTxt, FontTblContentC, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value), FontTblContentC, Brushes.Black, LNPoX + 40, TMargin)
                        End If

                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(2).Value), FontTblContentC, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentC, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewPassport.Rows(indexJId).Cells(4).Value), FontTblContentC, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))
                ElseIf Me.DataGridViewPassport.RowCount > 25 Then

                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 25, PageWidth - 100, 1))
                        TMargin = TMargin + LnHeight
                        MyLineBackground = MyLineBackground + LnHeight
                        e.Graphics.DrawString(indexJId + 1, FontTblContent, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        If lenofNametxt > 24 Then
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 24), 24)
                            e.Graphics.DrawString(NameTxt, FontTblContent, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value), FontTblContent, Brushes.Black, LNPoX + 40, TMargin)
                        End If
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(2).Value), FontTblContent, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContent, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewPassport.Rows(indexJId).Cells(4).Value), FontTblContent, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))

                ElseIf Me.DataGridViewPassport.RowCount < 26 Then

                    For i As Integer = 0 To RowCount
                        e.Graphics.DrawRectangle(Pen1, New Rectangle(50, TMargin + 25, PageWidth - 100, 1))
                        TMargin = TMargin + LnDetailHeight
                        MyLineBackground = MyLineBackground + LnDetailHeight
                        e.Graphics.DrawString(indexJId + 1, FontTblContentSP, Brushes.Black, LNPoX, TMargin, VStringFormat)
                        Dim NameTxt As String = Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value)
                        Dim lenofNametxt As Int32 = NameTxt.Length()
                        If lenofNametxt > 22 Then
                            NameTxt = NameTxt.Substring(-(lenofNametxt = 22), 22)
                            e.Graphics.DrawString(NameTxt, FontTblContentSP, Brushes.Black, LNPoX + 40, TMargin)
                        Else
                            e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(1).Value), FontTblContentSP, Brushes.Black, LNPoX + 40, TMargin)
                        End If
                        e.Graphics.DrawString(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(2).Value), FontTblContentSP, Brushes.Black, PassportNumberX - 40, TMargin)
                        e.Graphics.DrawString(DateTime.ParseExact(Convert.ToString(Me.DataGridViewPassport.Rows(indexJId).Cells(3).Value), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture), FontTblContentSP, Brushes.Black, ExpiryDateX, TMargin, VStringFormat)
                        e.Graphics.DrawString(Convert.ToInt32(Me.DataGridViewPassport.Rows(indexJId).Cells(4).Value), FontTblContentSP, Brushes.Black, LeftDaysX, TMargin, VStringFormat)
                        indexJId = indexJId + 1
                    Next
                    e.Graphics.DrawRectangle(Pen1, New Rectangle(50, MyUnderlineHead - 5, PageWidth - 100, MyLineBackground + 8))
                End If
            End If

        Catch ex As Exception
            MsgBox("Report Creating Error ! " & ex.Message)
            Me.Enabled = True
            Exit Sub
        End Try
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Passes the selected row's ID card number (grid column 2) to the Home form's toolbar search
    ''' box and sends Enter to it, so Home's Enter handling for that box runs with that number.
    ''' </summary>
    Private Sub DataGridViewIdCard_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridViewIdCard.MouseDoubleClick
        Try
            Home.ToolStriptxtIdCard.Text = ""
            Home.ToolStriptxtIdCard.Text = Me.DataGridViewIdCard.SelectedRows(0).Cells(2).Value
            Home.ToolStriptxtIdCard.Focus()
            ' SendKeys delivers Enter to whichever control has focus, so the Focus call above must
            ' come first.
            SendKeys.Send("{enter}")
        Catch ex As Exception
            ' With no selected row, SelectedRows(0) throws, and the box is emptied instead.
            Home.ToolStriptxtIdCard.Text = Nothing
            Me.Focus()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Passport counterpart: passes the passport number from grid column 2 to Home's passport
    ''' search box the same way.
    ''' </summary>
    Private Sub DataGridViewPassport_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridViewPassport.MouseDoubleClick
        Try
            Home.ToolStriptxtPassport.Text = ""
            Home.ToolStriptxtPassport.Text = Me.DataGridViewPassport.SelectedRows(0).Cells(2).Value
            Home.ToolStriptxtPassport.Focus()
            SendKeys.Send("{enter}")
        Catch ex As Exception
            Home.ToolStriptxtPassport.Text = Nothing
            Me.Focus()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each status box change re-filters the cached query results into the grids without touching
    ''' the database. The six handlers differ only in the box they watch.
    ''' </summary>
    Private Sub CheckBoxSick_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSick.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    Private Sub CheckBoxActive_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxActive.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    Private Sub CheckBoxVacation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVacation.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    Private Sub CheckBoxTransfer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTransfer.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    Private Sub CheckBoxCancel_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCancel.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    Private Sub CheckBoxEscapee_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxEscapee.CheckedChanged
        Call AddDgvCheckedRecords()
    End Sub

    ''' <summary>
    ''' BeginPrint reads the printer name from My.Settings.PrinterName at print time, not when this
    ''' form opens.
    ''' </summary>
    Private Sub LinkLabelPrinterSettings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPrinterSettings.LinkClicked
        PrintDialogSetup.ShowDialog()
    End Sub

    ''' <summary>
    ''' If the form is still hidden, loads the saved day counts, ticks Active and queries before
    ''' showing itself, so the grids are filled before the form appears. If it is already visible,
    ''' it only takes focus.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopping first means each start of the timer does this work once.
        Me.TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            Me.txtIdDays.Text = My.Settings.TblIdNearExpiryDays
            Me.txtPassportDays.Text = My.Settings.TblPassportNearExpDays

            ' Ticking Active may raise its CheckedChanged and rebuild the grids from the current
            ' tables before FilterRecordsShow reloads them.
            CheckBoxActive.Checked = True
            FilterRecordsShow()
            Me.Show()
        End If
    End Sub

    Private Sub NearExpiryListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class

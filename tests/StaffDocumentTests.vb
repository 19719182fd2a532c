Imports System.Reflection
Imports ClosedXML.Excel

''' <summary>
''' Staff documents and their printouts: images, the all-records list, more info, details print,
''' ID card and passport image prints, barcodes.
''' </summary>
Public Class StaffDocumentTests

    ''' <summary>
    ''' Builds a 40 x 30 image filled with one colour and returns it as PNG bytes. The distinct
    ''' colours let later checks tell the saved images apart by a single pixel, as the blue check on
    ''' the replaced staff photo does. The Using block disposes the bitmap, graphics and stream once
    ''' ToArray has copied the bytes out.
    ''' </summary>
    Private Shared Function Png(c As Color) As Byte()
        Using b As New Bitmap(40, 30), g = Graphics.FromImage(b), ms As New MemoryStream
            g.Clear(c)
            b.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>A staff row as RecordManager would save it.</summary>
    Private Shared Sub AddStaff(name As String, id As String, passport As String, Optional subGroup As String = "Drivers")
        ' Only the name, ID card number, passport number and sub-group vary between rows; Groups
        ' is always "Transport" and FingerPrintId is "F" followed by the ID, e.g. "FID1001". The
        ' default sub-group "Drivers" lets the details-print test filter two of three staff by
        ' giving the third "Cleaners".
        Sql("insert into EmployeeRecordsTable (StaffName,DateOfBirth,MobileNumber,Address,Nationality,Gender,Related,FingerPrintId,Groups,SubGroup,PassportNo,PassportExpiryDate,JoinDate,Grade,IdCardNumber,IdCardExpiryDate,Present,AboutUs) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
            name, #3/1/1990#, "9000", "Muscat", "Indian", "Male", "Brother", "F" & id, "Transport", subGroup, passport, Today.AddYears(2), #1/15/2020#, "A", id, Today.AddYears(1), "Active", "note")
    End Sub

    ''' <summary>
    ''' Fills all six image columns, each with a different colour, so every image slot of the staff
    ''' is non-empty for the print and browse tests.
    ''' </summary>
    Private Shared Sub AddImages(id As String)
        Sql("insert into EmployeeImagesTable (IdCardNumber,StaffImg,IdCardFrontImg,IdCardBackImg,PassportFrontImg,PassportBackImg,OtherImg) values (?,?,?,?,?,?,?)",
            id, Png(Color.Red), Png(Color.Green), Png(Color.Blue), Png(Color.Yellow), Png(Color.Cyan), Png(Color.Magenta))
    End Sub

    ''' <summary>Raises a control's double-click as the mouse would.</summary>
    Private Shared Sub DoubleClick(c As Control)
        ' The event is raised with two clicks at point (5, 5) with the left button, the same
        ' arguments the setup tests use for the logo and photo double-clicks.
        Raise(c, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
    End Sub

    Private Shared Sub CellDoubleClick(g As DataGridView, row As Integer)
        ' The current cell is set first so that a handler reading the grid's current row sees the
        ' target row and not the one that was selected before.
        g.CurrentCell = g.Rows(row).Cells(0)
        ' OnCellMouseDoubleClick is protected, so it is reached through reflection; the event
        ' arguments name column 0 and the given row.
        GetType(DataGridView).GetMethod("OnCellMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellMouseEventArgs(0, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))})
    End Sub

    ''' <summary>Clicks the OK (or Print) button of a print dialog.</summary>
    Private Shared Function ClickOk(f As Control) As Boolean
        ' Searches the control tree depth first and clicks the first matching button, so at most
        ' one button is pressed per call.
        For Each c As Control In f.Controls
            Dim b = TryCast(c, Button)
            ' A button matches by its OK dialog result or by its text with mnemonic ampersands
            ' removed, e.g. "&Print" becomes "Print".
            If b IsNot Nothing AndAlso (b.DialogResult = DialogResult.OK OrElse b.Text.Replace("&", "") = "OK" OrElse b.Text.Replace("&", "") = "Print") Then b.PerformClick() : Return True
            If ClickOk(c) Then Return True
        Next
        ' False tells the caller nothing was clicked, so a later dialog can still be tried.
        Return False
    End Function

    ''' <summary>
    ''' The pages of the first PDF the PDF printer writes after the given time, rendered by
    ''' Ghostscript (which cups-pdf itself uses).
    ''' </summary>
    Private Shared Function PrintedPages(since As Date) As List(Of Bitmap)
        ' The PDF printer's output folder under the user's home directory.
        Dim dir As New DirectoryInfo(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        ' size holds the length seen at the previous poll; -1 means no file has been seen yet.
        Dim pdf As FileInfo = Nothing, size As Long = -1
        WaitUntil(Function()
                      ' Takes the earliest PDF written at or after the given time, so files from
                      ' earlier prints are ignored.
                      pdf = dir.GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since).OrderBy(Function(x) x.LastWriteTime).FirstOrDefault()
                      ' Keeps polling while there is no file, it is empty, or its length changed
                      ' since the last poll, recording the new length each time. E.g. lengths 0,
                      ' then 5000 are both refused, leaving size at 5000.
                      If pdf Is Nothing OrElse pdf.Length = 0 OrElse pdf.Length <> size Then size = If(pdf Is Nothing, -1, pdf.Length) : Return False
                      ' When two polls agree, pauses and re-reads the length; the file counts as
                      ' finished only if it is still the same after the pause.
                      Pump(800)
                      pdf.Refresh()
                      Return pdf.Length = size
                  End Function, 30000)
        ' The result of the wait is not checked; this assertion is what fails when no PDF
        ' appeared.
        Assert.NotNull(pdf)
        ' A fresh directory per call keeps pages from different prints apart.
        Dim outDir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "edms-pages-" & Guid.NewGuid().ToString("N"))).FullName
        ' Renders each page as a 200 dpi greyscale PNG named p001.png, p002.png and so on;
        ' WaitForExit makes sure the files exist before they are listed.
        Process.Start(New ProcessStartInfo("gs", $"-q -dNOPAUSE -dBATCH -sDEVICE=pnggray -r200 -sOutputFile={outDir}/p%03d.png ""{pdf.FullName}""") With {.UseShellExecute = False}).WaitForExit()
        ' The zero-padded page numbers make a plain name sort give page order, e.g. p009 before
        ' p010.
        Return Directory.GetFiles(outDir, "p*.png").OrderBy(Function(x) x).Select(Function(x) New Bitmap(x)).ToList()
    End Function

    Private Shared Function Decode(b As Bitmap, format As ZXing.BarcodeFormat) As String
        Dim reader As New ZXing.BarcodeReader
        reader.Options.TryHarder = True
        ' Restricting the reader to the expected format keeps a barcode from being read as another
        ' symbology.
        reader.Options.PossibleFormats = {format}
        ' When no barcode is found the result is Nothing, so the caller's equality assertion fails
        ' rather than throwing.
        Return reader.Decode(b)?.Text
    End Function

    ' Images are added, replaced and deleted from the images screen opened from a staff
    ' record, printed through the print setup, browsed on the all-images screen and listed by ID.
    <Fact>
    Public Sub StaffImagesAddReplaceDeletePrintAndBrowse()
        Ui(Sub()
               NewDatabase()
               Cfg.DeleteRecords = True
               AddStaff("Ali Khan", "ID1001", "P1001")
               Forms.Home.Show()
               Forms.Home.RecordManagerToolStripMenuItem.PerformClick()
               ' Waits until the record screen has loaded the single staff row.
               Assert.True(WaitUntil(Function() Forms.RecordManager.txtIdCardNumber.Text = "ID1001"))
               Forms.RecordManager.btnAddImages.PerformClick()
               Dim f = Forms.StaffImagesForm
               Assert.True(WaitUntil(Function() f.lblEmployeeName.Text.Contains("Ali Khan")))

               ' The pictures are set directly on the boxes instead of through the file dialog.
               f.PictureBoxEmployee.Image = New Bitmap(New MemoryStream(Png(Color.Red)))
               f.PictureBoxIdCardFront.Image = New Bitmap(New MemoryStream(Png(Color.Green)))
               f.ButtonSave.PerformClick()
               Assert.True(Said("Successfully Image Uploaded"))
               Dim first = CType(Sql("select StaffImg from EmployeeImagesTable where IdCardNumber=?", "ID1001").Rows(0)(0), Byte())
               Assert.True(first.Length > 0)

               ' Saving again for the same ID card replaces the stored photo; the centre pixel
               ' (20, 15) of the replacement must be blue.
               f.PictureBoxEmployee.Image = New Bitmap(New MemoryStream(Png(Color.Blue)))
               f.ButtonSave.PerformClick()
               Dim second = CType(Sql("select StaffImg from EmployeeImagesTable where IdCardNumber=?", "ID1001").Rows(0)(0), Byte())
               Assert.NotEqual(first, second)
               Assert.True(New Bitmap(New MemoryStream(second)).GetPixel(20, 15).B > 200)

               f.btnDeleteIdCardFrontImage.PerformClick()
               Assert.True(Said("Delete Successfully"))
               ' The deleted image is stored as an empty byte array while the row itself stays.
               Assert.Empty(CType(Sql("select IdCardFrontImg from EmployeeImagesTable where IdCardNumber=?", "ID1001").Rows(0)(0), Byte()))
               Assert.Null(f.PictureBoxIdCardFront.Image)

               Dim printName = ""
               OnDialog = Sub(d)
                              ' Reads the document name and closes the print setup so the test is
                              ' not held by the dialog.
                              If TypeOf d Is PrintSetup Then printName = CType(d, PrintSetup).ComboBoxDocumentName.Text : d.Close()
                          End Sub
               DoubleClick(f.PictureBoxEmployee)
               Assert.True(WaitUntil(Function() printName <> ""))
               Assert.Equal("Staff Image", printName)

               Forms.Home.AllImagesRecordsToolStripMenuItem.PerformClick()
               Dim all = Forms.AllImagesRecords
               Assert.True(WaitUntil(Function() all.PictureBoxEmployee.Image IsNot Nothing, 9000))
               Assert.Equal("Ali Khan", all.lblName.Text)
               Assert.Equal("P1001", all.lblPassportNo.Text)
               ' The ID card front was deleted above, so the all-images screen shows no image for
               ' it.
               Assert.Null(all.PictureBoxIdCardFront.Image)

               ' A second staff with images, on a database whose ATM-card table is not made yet (ATM
               ' Cards makes it when first opened): both rows load.
               AddStaff("Bina Roy", "ID1002", "P1002")
               AddImages("ID1002")
               Sql("drop table AtmCardsTable")
               Forms.Home.ImagesRecordsToolStripMenuItem.PerformClick()
               Dim byId = Forms.ImagesRecords
               ' Loading pauses when the pointer leaves the form; the leave its showing causes passes first.
               Pump(500)
               ' "ID10" is shared by both staff numbers, so both rows are expected.
               byId.txtIdCardNumber.Text = "ID10"
               byId.btnRetrieve.PerformClick()
               Assert.True(WaitUntil(Function() byId.lblImgStatus.Text = "Loading finished"))
               Assert.Equal(2, byId.DgvImg.RowCount)
               ' The second column shows the ID card number and the name on two lines.
               Assert.Equal("ID1001" & vbNewLine & "Ali Khan", byId.DgvImg.Rows(0).Cells(1).Value)
               Assert.IsAssignableFrom(Of Image)(byId.DgvImg.Rows(0).Cells(2).Value)
           End Sub)
    End Sub

    ' The list filters by name, copies with headers, and exports what the grid shows.
    <Fact>
    Public Sub AllRecordsFilterCopyAndExport()
        Ui(Sub()
               NewDatabase()
               AddStaff("Ali Khan", "ID1001", "P1001")
               AddStaff("Bina Roy", "ID1002", "P1002")
               Forms.Home.Show()
               Forms.Home.AllRecordsToolStripMenuItem.PerformClick()
               Dim f = Forms.AllRecords
               ' Waits for the window and both staff rows before filtering.
               Assert.True(WaitUntil(Function() f.Visible AndAlso f.DgvList.RowCount = 2))
               ' Typing in the name box filters the grid at once, with no button press; "Bin"
               ' leaves one row.
               f.txtEmployeeName.Text = "Bin"
               Assert.Equal(1, f.DgvList.RowCount)
               ' Column 15 of the list holds the ID card number.
               Assert.Equal("ID1002", f.DgvList.Rows(0).Cells(15).Value)

               DoubleClick(f.lblCopyObject)
               Assert.True(Said("copied successfully"))
               Dim copied = Clipboard.GetText()
               Assert.Contains("Employee Name", copied)
               Assert.Contains("Bina Roy", copied)
               ' Only the filtered row is copied, along with the header text.
               Assert.DoesNotContain("Ali Khan", copied)

               ' The export file is named after the company in the user's documents folder, so it
               ' is deleted first to be sure the file read below is new.
               Dim file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Acme Trading Employee Record List.xlsx")
               ' IO.File is spelled out because the local named file hides the File class.
               IO.File.Delete(file)
               DoubleClick(f.lblExporttoExcel)
               Assert.True(Said("Exported Successfully"))
               Using book As New XLWorkbook(file)
                   Dim sheet = book.Worksheet(1)
                   ' One header row and the one filtered row.
                   Assert.Equal(2, sheet.LastRowUsed().RowNumber())
                   Assert.Equal("ID", sheet.Cell(1, 1).GetString())
                   Assert.Equal("Employee Name", sheet.Cell(1, 2).GetString())
                   For c = 0 To f.DgvList.ColumnCount - 1
                       Assert.NotEqual("", sheet.Cell(1, c + 1).GetString())
                       Dim v = sheet.Cell(2, c + 1).Value
                       ' Excel returns dates as Date values, so they are formatted as dd/MM/yyyy
                       ' before comparing with the grid's text.
                       Assert.Equal(Convert.ToString(f.DgvList(c, 0).Value), If(TypeOf v Is Date, Format(v, "dd/MM/yyyy"), Convert.ToString(v)))
                   Next
               End Using
           End Sub)
    End Sub

    ' Opened from Home's menu the screen shows the last record (whatever record the record
    ' screen shows) and its month summary; the advance pop-up lists the staff's advances; the print
    ' carries the ID card as a barcode; opened from the record screen it shows that record.
    <Fact>
    Public Sub StaffMoreInfoSummaryPopupAndBarcodePrint()
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = "PDF"
               AddStaff("Ali Khan", "ID1001", "P1001")
               AddStaff("Bina Roy", "ID1002", "P1002")
               ' A basic salary of 300 with advances of 500 and -200 gives the expected totals:
               ' 500 taken, 200 paid back, 300 still held.
               Sql("insert into BasicSalaryTable (IdCardNumber,BasicSalary) values (?,?)", "ID1002", 300.0)
               Sql("insert into AdvanceTable (IdCardNumber,AdvanceDate,AdvanceAmount,PaidBy) values (?,?,?,?)", "ID1002", Today.AddDays(-20), 500.0, "Cash")
               Sql("insert into AdvanceTable (IdCardNumber,AdvanceDate,AdvanceAmount,PaidBy) values (?,?,?,?)", "ID1002", Today.AddDays(-5), -200.0, "Salary")
               Attendance("ID1002")
               AdminLogin = True
               Forms.Home.Show()
               Forms.Home.RecordManagerToolStripMenuItem.PerformClick()
               Dim rm = Forms.RecordManager
               ' The record screen opens on the last record; moving it to the first shows the More
               ' Info screen ignores that position.
               Assert.True(WaitUntil(Function() rm.txtIdCardNumber.Text = "ID1002"))
               rm.btnFirst.PerformClick()
               Assert.Equal("ID1001", rm.txtIdCardNumber.Text)
               Forms.Home.StaffMoreInfoToolStripMenuItem.PerformClick()
               Dim f = Forms.StaffMoreInfo
               ' The advance total is the last value filled, so waiting on it waits for the whole
               ' summary.
               Assert.True(WaitUntil(Function() f.lblTotalAdvance.Text = "500.000"))
               Assert.Equal("ID1002", f.lblIdCard.Text)
               ' The second of two records.
               Assert.Equal("2 / 2", f.lblSerialNumbers.Text)
               Assert.Equal("300.000", f.lblBasicSalary.Text)
               Assert.Equal("200.000", f.lblPaidAdvanceAmt.Text)
               Assert.Equal("300.000", f.lblHoldAdvance.Text)
               ' This month's 26 worked days over the month's own length, and the salary spread over it.
               Dim days = Date.DaysInMonth(Today.Year, Today.Month)
               Assert.Equal("26.00 / " & days & " Days", f.lblWorkAndTotalDays.Text)
               ' E.g. in a 30-day month 300 / 30 gives "10.000"; in a 31-day month "9.677".
               Assert.Equal(Format(300 / days, "0.000"), f.lblPerDayCost.Text)

               ' rows stays -1 until the first advance dialog with loaded rows is read, so only
               ' that one is captured.
               Dim rows = -1, total = ""
               OnDialog = Sub(d)
                              Dim a = TryCast(d, BioAdvance)
                              If a IsNot Nothing AndAlso rows < 0 AndAlso a.dgvRecords.RowCount > 0 Then rows = a.dgvRecords.RowCount : total = a.lblAccessAmt.Text : a.Close()
                          End Sub
               f.btnAdvance.PerformClick()
               Assert.Equal(2, rows)
               ' 500 advanced less 200 paid back.
               Assert.Equal("300.000 OMR", total)

               Dim answered = False
               OnDialog = Sub(d)
                              ' The More Info window itself is skipped; answered stays False until
                              ' ClickOk finds a button in some other dialog.
                              If Not answered AndAlso TypeOf d IsNot StaffMoreInfo Then answered = ClickOk(d)
                          End Sub
               ' Taken before printing so only a PDF written by this print is read.
               Dim since = Now
               f.btnPrint.PerformClick()
               Assert.True(answered)
               Dim pages = PrintedPages(since)
               ' The first page carries the ID card number as a Code 93 barcode.
               Assert.Equal("ID1002", Decode(pages(0), ZXing.BarcodeFormat.CODE_93))

               ' The record screen opens it on the record it shows.
               rm.btnStaffMoreInfo.PerformClick()
               ' Opened from the record screen, which shows the first record, it switches to that
               ' record.
               Assert.True(WaitUntil(Function() f.lblIdCard.Text = "ID1001"))
               AdminLogin = False
           End Sub)
    End Sub

    ' One details sheet, with all its sections, is printed per staff the filter lists.
    <Fact>
    Public Sub StaffDetailsPrintsOneSheetPerListedStaff()
        Ui(Sub()
               NewDatabase()
               Cfg.StaffDataPrintOut = True
               AddStaff("Ali Khan", "ID1001", "P1001")
               AddStaff("Bina Roy", "ID1002", "P1002")
               AddStaff("Chen Li", "ID1003", "P1003", "Cleaners")
               AddImages("ID1001") : AddImages("ID1002") : AddImages("ID1003")
               ' Both sub-groups are registered under the staff's group so the filter can offer
               ' them.
               Sql("insert into SubGroupTable (Groups,SubGroup) values (?,?)", "Transport", "Drivers")
               Sql("insert into SubGroupTable (Groups,SubGroup) values (?,?)", "Transport", "Cleaners")
               ' An advance of 100 less a deduction of 30 leaves 70.
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "ID1001", Today.AddMonths(-1), 100.0, "Boss", "CASH")
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "ID1001", Today, -30.0, "Boss", "SALARY")
               Forms.Home.Show()
               Forms.Home.BioStaffDetailsPrintToolStripMenuItem.PerformClick()
               Dim f = Forms.BioStaffDetailsPrint
               ' All three staff are listed before any filter is applied.
               Assert.True(WaitUntil(Function() f.DgvList.RowCount = 3))
               f.ComboBoxSubGroup.SelectedItem = "Drivers"
               ' Only the two staff added with the default "Drivers" sub-group remain.
               Assert.Equal(2, f.DgvList.RowCount)
               f.CheckBoxAdvanceDetails.Checked = True
               Dim since = DateTime.UtcNow, pages = 0
               f.ComboBoxPrinter.SelectedItem = "PDF"
               f.btnPrint.PerformClick()
               ' The confirmation names the page count, one page per listed staff.
               Assert.True(Said("Do you want to 2 Page print Out?"))
               Assert.Contains("100.000 - 30.000 = 70.000 OMR", Printed(since, pages))
               ' pages is filled in by Printed, giving one sheet per listed staff.
               Assert.Equal(2, pages)
               Assert.False(Said("Error"))
           End Sub)
    End Sub

    ' ID card images and passport images print one page per listed staff.
    <Fact>
    Public Sub IdCardAndPassportImagesPrint()
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = "PDF"
               AddStaff("Ali Khan", "ID1001", "P1001")
               AddStaff("Bina Roy", "ID1002", "P1002")
               AddImages("ID1001") : AddImages("ID1002")
               Forms.Home.Show()
               Forms.Home.PrintIdCardImagesToolStripMenuItem.PerformClick()
               Dim idForm = Forms.PrintIdCardImages
               Assert.True(WaitUntil(Function() idForm.DgvList.RowCount = 2))
               Dim since = Now
               idForm.btnPrint.PerformClick()
               ' Two listed staff give two ID card pages.
               Assert.Equal(2, PrintedPages(since).Count)

               Forms.Home.PrintPassportImagesToolStripMenuItem.PerformClick()
               Dim passForm = Forms.PrintPassportImages
               Assert.True(WaitUntil(Function() passForm.DgvList.RowCount = 2))
               since = Now
               passForm.btnPrint.PerformClick()
               ' Two listed staff give two passport pages.
               Assert.Equal(2, PrintedPages(since).Count)
               Assert.False(Said("Error"))
           End Sub)
    End Sub

    ' A staff picked from the record list prints as a Code 39 label; stickers print one
    ' Code 128 page per listed staff. Both decode back to the staff's number.
    <Fact>
    Public Sub BarcodeLabelAndStickersDecodeToStaffNumber()
        Ui(Sub()
               NewDatabase()
               Cfg.TblPrintOut = True
               AddStaff("Ali Khan", "ID1001", "P1001")
               AddStaff("Bina Roy", "ID1002", "P1002")
               Forms.Home.Show()
               Forms.Home.BarcodePrintToolStripMenuItem.PerformClick()
               Dim label = Forms.BarcodePrint
               Assert.True(WaitUntil(Function() label.Visible))
               ' When the record list appears with both rows, it switches to the ID card view and
               ' picks the second row by double-click.
               OnDialog = Sub(d)
                              Dim list = TryCast(d, RecordListForm)
                              If list IsNot Nothing AndAlso list.DataGridViewRecords.RowCount = 2 Then
                                  list.ToolStripButtonIDCard.PerformClick()
                                  CellDoubleClick(list.DataGridViewRecords, 1)
                              End If
                          End Sub
               label.btnLoadList.PerformClick()
               ' The picked staff fills the label's number and name.
               Assert.Equal("ID1002", label.txtBarcodeNumber.Text)
               Assert.Equal("Bina Roy", label.txtBarcodeName.Text)
               label.ComboBoxPrintersName.SelectedItem = "PDF"
               ' With preview off the label goes straight to the printer.
               label.CheckBoxPreview.Checked = False
               Dim since = Now
               label.btnPrintBarcode.PerformClick()
               ' The printed label decodes back to the chosen staff's number as Code 39.
               Assert.Equal("ID1002", Decode(PrintedPages(since)(0), ZXing.BarcodeFormat.CODE_39))

               Forms.Home.PrintStickerToolStripMenuItem.PerformClick()
               Dim sticker = Forms.PrintSticker
               ' Turned off before printing so the sticker print runs without the print dialog.
               Cfg.TblPrintDialog = False
               Assert.True(WaitUntil(Function() sticker.DgvList.RowCount = 2))
               sticker.ComboBoxPrintersName.SelectedItem = "PDF"
               since = Now
               sticker.btnPrint.PerformClick()
               Dim pages = PrintedPages(since)
               Assert.Equal(2, pages.Count)
               ' Sticker pages follow the list order, one Code 128 barcode per staff.
               Assert.Equal("ID1001", Decode(pages(0), ZXing.BarcodeFormat.CODE_128))
               Assert.Equal("ID1002", Decode(pages(1), ZXing.BarcodeFormat.CODE_128))
           End Sub)
    End Sub
End Class

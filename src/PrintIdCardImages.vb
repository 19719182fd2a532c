' Lists ID card records from an OLE DB database in a grid, narrows them with prefix filters, and
' lays out each record's stored card images on a page for preview or printing. On load, a timer
' tick fills the filter combo boxes and the grid, and each filter change re-queries through
' FilterRecordsLoad. btnRefreshPreview attaches printDoc to the preview control, and btnPrint runs
' the same document against the printer; both paths render through BeginPrint and PrintPage.
' PrintOutFail chooses between a one-page preview of the first grid row and a real job with one
' page per grid row, while StartAtFirstRow and a static row counter carry progress between
' PrintPage calls.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar

Public Class PrintIdCardImages
    Dim printLine As Integer = 0
    Dim LineCounter As Integer = 0
    ''' <summary>
    ''' Holds the rows of the last records query; both loaders clear and refill it, and its columns
    ''' 1, 5, 6, 9, 10, 11, 14, 15 and 17 feed grid cells 0 to 8.
    ''' </summary>
    Dim AllRecordsTable As New DataTable
    ''' <summary>
    ''' WithEvents lets the Handles clauses on BeginPrint and PrintPage bind to this one document,
    ''' which the preview and the printer job share.
    ''' </summary>
    Private WithEvents printDoc As New PrintDocument

    ''' <summary>
    ''' If these assignments raise change events, btnRefreshPreview returns at once because the grid
    ''' has no rows yet.
    ''' </summary>
    Private Sub PrintIdCardImages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxSingleDouble.SelectedIndex = 0
        CheckBoxCenterMarging.Checked = True
        NumericUpDownTopMarging.Value = CDec(My.Settings.TopMarging)
        ' Loading is deferred to the timer's first tick so Load returns before the database is
        ' queried.
        TimerLoadForm.Start()
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopping first makes the three loads run only once per Start.
        TimerLoadForm.Stop()
        LoadSubGroup()
        LoadNationalitys()
        LoadRecords()
        If Not Me.Visible Then Show()
    End Sub

    ''' <summary>
    ''' Fills ComboBoxSubGroup with the distinct values of column 1 of the sub-group table, in
    ''' SubGroup order. Duplicates are dropped by comparing each value's text against every item
    ''' already added, so the work can grow with the square of the row count. An empty table leaves
    ''' the existing items in place.
    ''' </summary>
    Sub LoadSubGroup()
        Try
            Dim tblSubGroup As New DataTable, cmd As OleDb.OleDbCommand
            cmd = New OleDb.OleDbCommand("select * from " & DFSubGroup & " order by SubGroup", conDBM)
            tblSubGroup.Clear()
            ConnectOledb()
            tblSubGroup.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If tblSubGroup.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                Dim StrTempSubGroup As String = Nothing
                Dim TempSubGroupCount As Boolean = True
                For i = 0 To tblSubGroup.Rows.Count - 1
                    TempSubGroupCount = True
                    StrTempSubGroup = CStr(tblSubGroup.Rows(i).Item(1))
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For v = 0 To ComboBoxSubGroup.Items.Count - 1
                            If StrTempSubGroup = ComboBoxSubGroup.Items(v).ToString Then TempSubGroupCount = False
                        Next
                        If TempSubGroupCount Then ComboBoxSubGroup.Items.Add(tblSubGroup.Rows(i).Item(1))
                        TempSubGroupCount = True
                    Else
                        ComboBoxSubGroup.Items.Add(tblSubGroup.Rows(i).Item(1))
                        ComboBoxSubGroup.Refresh()
                    End If
                Next
            End If
        Catch ex As Exception
            ' On any failure the list is emptied so no partial set remains, and the error text is
            ' shown.
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ComboBoxCountry with column 0 of every country row in Nationality order, without
    ''' removing duplicates; an empty table leaves the old items.
    ''' </summary>
    Sub LoadNationalitys()
        Try
            Dim tblCountryTable As New DataTable, cmd As OleDb.OleDbCommand
            cmd = New OleDb.OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            tblCountryTable.Clear()
            ConnectOledb()
            tblCountryTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If tblCountryTable.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                Dim i As Integer = 0
                For o = 0 To tblCountryTable.Rows.Count - 1
                    ComboBoxCountry.Items.Add(tblCountryTable.Rows(i).Item(0))
                    i += 1
                Next
            End If
        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every record ordered by ID into AllRecordsTable and copies nine of its columns into
    ''' the grid row by row. Grid cell 0 becomes the name that PrintPage draws in its header, and
    ''' cell 7 the ID card number that PrintPage and the double-click handler read.
    ''' </summary>
    Sub LoadRecords()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            Dim cmd As New OleDb.OleDbCommand("select * from " & DFRecordsTblName & " order by ID", conDBM)
            ConnectOledb()
            AllRecordsTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If AllRecordsTable.Rows.Count > 0 Then
                For i = 0 To AllRecordsTable.Rows.Count - 1
                    ' The grid was cleared above, so Rows(i) addresses the row just added; each
                    ' Add raises RowsAdded, which updates the count label.
                    DgvList.Rows.Add()
                    DgvList.Rows(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString
                    DgvList.Rows(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString
                    DgvList.Rows(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(9).ToString
                    DgvList.Rows(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(10).ToString
                    DgvList.Rows(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(11).ToString
                    DgvList.Rows(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString
                    DgvList.Rows(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                ' An empty table shows a message here, while FilterRecordsLoad leaves an empty
                ' grid silently.
                MsgBox("No Record Found!")
            End If
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
        End Try
        ' Set after the Try block, so even a failed load lets btnRefreshPreview attach the
        ' document; before the first load it stays False.
        PreviewPosition = True
    End Sub


    ''' <summary>
    ''' Runs the records query with five prefix filters taken from the combo boxes' text and fills
    ''' the grid the same way as LoadRecords.
    ''' </summary>
    Sub FilterRecordsLoad()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            ' OleDb binds ? placeholders by position and ignores the parameter names, so the
            ' AddWithValue calls below must stay in this order.
            Dim cmd As New OleDb.OleDbCommand("select * from " & DFRecordsTblName &
                                        " where Nationality like ?" &
                                        " and Gender like ?" &
                                        " and SubGroup like ?" &
                                        " and Grade like ?" &
                                        " and Present like ?" &
                                        " order by ID", conDBM)
            ' Appending % makes each filter a prefix match; a blank combo gives the pattern %
            ' alone, which matches any non-null value, so an empty filter only drops rows whose
            ' column is null.
            cmd.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            cmd.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            cmd.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            cmd.Parameters.AddWithValue("@Grade", ComboBoxGraded.Text & "%")
            cmd.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            ConnectOledb()
            AllRecordsTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If AllRecordsTable.Rows.Count > 0 Then
                For i = 0 To AllRecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    DgvList.Rows(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString
                    DgvList.Rows(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString
                    DgvList.Rows(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(9).ToString
                    DgvList.Rows(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(10).ToString
                    DgvList.Rows(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(11).ToString
                    DgvList.Rows(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString
                    DgvList.Rows(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
            End If
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks all five filters, then reloads the unfiltered list.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        ComboBoxCountry.Text = Nothing
        ComboBoxGender.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing
        ComboBoxGraded.Text = Nothing
        LoadRecords()
    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        FilterRecordsLoad()
    End Sub


    ''' <summary>
    ''' Each filter combo re-queries as soon as its selection changes, through the Retrieve button's
    ''' click handler.
    ''' </summary>
    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        btnRetrieve.PerformClick()
    End Sub

    Private Sub ComboBoxGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGender.SelectedIndexChanged
        btnRetrieve.PerformClick()
    End Sub

    Private Sub ComboBoxSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.SelectedIndexChanged
        btnRetrieve.PerformClick()
    End Sub

    Private Sub ComboBoxPresent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPresent.SelectedIndexChanged
        btnRetrieve.PerformClick()
    End Sub

    Private Sub ComboBoxGraded_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGraded.SelectedIndexChanged
        btnRetrieve.PerformClick()
    End Sub

    ''' <summary>
    ''' Keeps the status bar's row count in step with the grid; any exception is ignored.
    ''' </summary>
    Private Sub DgvList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DgvList.RowsAdded
        Try
            ToolStripStatuslblRowsQty.Text = CStr(DgvList.RowCount)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvList_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DgvList.RowsRemoved
        Try
            ToolStripStatuslblRowsQty.Text = CStr(DgvList.RowCount)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected record's ID card number (cell 7) to the Home form's toolbar box, focuses
    ''' it and sends an Enter key, so whatever Home does on Enter runs for that card. With no
    ''' selected row, SelectedRows(0) throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub DgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvList.CellMouseDoubleClick
        Try
            Home.ToolStriptxtIdCard.Text = DgvList.SelectedRows(0).Cells(7).Value.ToString
            Home.ToolStriptxtIdCard.Focus()
            SendKeys.Send("{Enter}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelPrinterSettings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPrinterSettings.LinkClicked
        If PrintDialogIdCard.ShowDialog() = DialogResult.OK Then
        End If
    End Sub

    ''' <summary>
    ''' Becomes True after LoadRecords; until then btnRefreshPreview saves settings but does not
    ''' attach printDoc to the preview control.
    ''' </summary>
    Private PreviewPosition As Boolean = False
    ''' <summary>
    ''' Prepares a preview: saves the top margin, puts PrintPage into preview mode, and attaches
    ''' printDoc to the preview control once records have been loaded and a printer is installed.
    ''' </summary>
    Private Sub btnRefreshPreview_Click(sender As Object, e As EventArgs) Handles btnRefreshPreview.Click
        If DgvList.RowCount <= 0 Then Exit Sub
        ' Negative values are raised to 0 before being saved as the margin PrintPage reads.
        If NumericUpDownTopMarging.Value <= 0 Then NumericUpDownTopMarging.Value = 0
        My.Settings.TopMarging = CDbl(NumericUpDownTopMarging.Value)
        My.Settings.Save()
        ' True makes PrintPage render only the first grid row on one page; btnPrint sets it to
        ' False only after calling this handler.
        PrintOutFail = True
        Me.Focus()
        If PreviewPosition Then
            If Not Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                MessageBox.Show("No printers found installed!", "Printer not selected!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            PrintPreviewControlPd.Document = printDoc
        End If
    End Sub

    ''' <summary>
    ''' Per-record values set inside the PrintPage loop: the name for the header, the card number
    ''' for the image query, and the decoded front and back images, which are disposed and replaced
    ''' for each record.
    ''' </summary>
    Private StringName As String = Nothing, StringIdCardNumber As String = Nothing
    Private DfIdFrontImg As Image = Nothing, DfIdBackImg As Image = Nothing

    ''' <summary>
    ''' True for preview, one page with the first row; False during a real print job, where
    ''' PrintPage emits one page per grid row. It stays False after a job until btnRefreshPreview
    ''' runs again.
    ''' </summary>
    Private PrintOutFail As Boolean = True
    ''' <summary>
    ''' Set by BeginPrint so the first PrintPage call of each job or preview resets the static row
    ''' counter to 1.
    ''' </summary>
    Private StartAtFirstRow As Boolean = True

    ''' <summary>
    ''' Runs at the start of each preview or print job: rewinds to the first row, sets the copy
    ''' count and selects the printer saved in settings.
    ''' </summary>
    Private Sub printDoc_BeginPrint(ByVal sender As [Object], ByVal e As Printing.PrintEventArgs) Handles printDoc.BeginPrint
        StartAtFirstRow = True
        ' Copies comes from txtPaperQty only when its text is positive; otherwise the document
        ' keeps its current Copies value.
        If txtPaperQty.Text <> "" Then
            If CDbl(txtPaperQty.Text) > 0 Then
                printDoc.PrinterSettings.Copies = CShort(txtPaperQty.Text)
            End If
        End If
        ' With no saved printer name the job is cancelled, so no PrintPage calls follow.
        If My.Settings.PrinterName.Length > 0 Then
            printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Draws one page: it works out how many cards fit per row and per page, loads the current grid
    ''' row's images from the database, writes a header and places up to txtSinglePageQuantity
    ''' copies of the card. In print mode it then moves to the next row and asks for another page
    ''' until the last grid row is done.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As [Object], ByVal e As Printing.PrintPageEventArgs) Handles printDoc.PrintPage
        Try
            ' Positions are in the same hundredths of an inch as PaperSize. ImgueleftRight and
            ' ImgueLinedraw are the draw cursor, starting at LeftMarging and 10 below TopMarging;
            ' being locals, they put every page's first card at the top-left again.
            Dim PrintableWidth As Integer = 0, PrintableHeight As Integer = 0, ImgueWidth As Integer = 0, ImgueHigh As Integer = 0,
            ImgueHighTwo As Integer = 0, ImgueleftRight As Integer = CInt(My.Settings.LeftMarging), ImgueCount As Integer = 0, ImgueLine As Integer = 0, ImgueIndex As Integer = 0,
            OrgPaperWidth As Integer = 0, OrgPaperLine As Integer = 0, BottomMarging As Integer = 0, ImgueRightLeftdraw As Integer = 0,
            ImgueLinedraw As Integer = My.Settings.TopMarging + 10, ImgueCountout As Integer = 0, CountImgueOut As Integer = 0
            ImgueWidth = My.Settings.IdCardImageWidth
            ImgueHigh = My.Settings.IdCardImageHeight
            ImgueHighTwo = 0
            ' ImgueHighTwoNo is the 10-unit gap between cards, both across and down.
            Dim ImgueHighTwoNo As Integer = 10, ImgueLineCount As Integer = 1, MyImgueLineCount As Integer = 1, StringIndex As Integer = 1
            ' PaperSize is in hundredths of an inch. PrintableWidth and PrintableHeight are the
            ' page's extents less its margins; ImgueCount is cards per row and ImgueLine is
            ' rows. Portrait example: 827 wide minus 40 of side margins is 787, and 787 / (340 +
            ' 10) is about 2.25 before RoundDown.
            If printDoc.DefaultPageSettings.Landscape = True Then
                ' Landscape swaps the paper's sides: PaperSize.Height less the side margins
                ' becomes the usable width, and Width less the top and bottom margins the usable
                ' height.
                PrintableWidth = CInt(printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.LeftMarging + My.Settings.RighMarging))
                PrintableHeight = CInt(printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.TopMarging + My.Settings.BottomMarging))
                If ComboBoxSingleDouble.Text = "Single" Then
                    ImgueHighTwo = CInt(Val(ImgueWidth + ImgueHighTwoNo))
                    ImgueCount = CInt(RoundDown(PrintableWidth / Val(ImgueWidth + ImgueHighTwoNo)))
                    ImgueLine = CInt(RoundDown(PrintableHeight / Val(ImgueHigh + ImgueHighTwoNo)))
                Else
                    ' In landscape Double mode each row is a front-and-back pair, so the divisor
                    ' is two card heights plus two gaps; a 220 high card gives 460 per pair.
                    Dim CalImgueHeight As Integer = ImgueHigh * 2 + ImgueHighTwoNo
                    ImgueCount = CInt(RoundDown(PrintableWidth / Val(ImgueWidth + ImgueHighTwoNo)))
                    ImgueLine = CInt(RoundDown(PrintableHeight / Val(CalImgueHeight + ImgueHighTwoNo)))
                    ' The back image is drawn ImgueHighTwo below its front, one card height plus a
                    ' gap.
                    ImgueHighTwo = CInt(Val(ImgueHigh + ImgueHighTwoNo))
                End If
            Else
                PrintableWidth = CInt(printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.LeftMarging + My.Settings.RighMarging))
                PrintableHeight = CInt(printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.TopMarging + My.Settings.BottomMarging))
                If ComboBoxSingleDouble.Text = "Single" Then
                    ImgueHighTwo = CInt(Val(ImgueWidth + ImgueHighTwoNo))
                    ImgueCount = CInt(RoundDown(PrintableWidth / Val(ImgueWidth + ImgueHighTwoNo)))
                    ImgueLine = CInt(RoundDown(PrintableHeight / Val(ImgueHigh + ImgueHighTwoNo)))
                Else
                    ImgueCount = CInt(RoundDown(PrintableWidth / Val(ImgueWidth + ImgueHighTwoNo)))
                    ImgueLine = CInt(RoundDown(PrintableHeight / Val(ImgueHigh + ImgueHighTwoNo)))
                    ImgueHighTwo = CInt(Val(ImgueHigh + ImgueHighTwoNo))
                    ' Integer division rounds down, so 5 rows give 2 front-and-back rows and 3 rows
                    ' give 1.
                    ImgueLine = ImgueLine \ 2
                End If
            End If
            ' Cards that fit on one page; 2 across and 2 rows down give 4.
            CountImgueOut = ImgueCount * ImgueLine
            ' A requested quantity above the page capacity falls back to 1, and the maximum is
            ' then capped at the capacity, never below 1.
            If txtSinglePageQuantity.Value > CountImgueOut Then txtSinglePageQuantity.Value = 1
            If CountImgueOut <= 1 Then txtSinglePageQuantity.Maximum = 1 Else txtSinglePageQuantity.Maximum = CountImgueOut
            Dim printCount As Integer = 0, ImgueTwoCount As Integer = 0
            ' A quantity of 0 is treated as one card.
            If txtSinglePageQuantity.Value = 0 Then
                ImgueTwoCount = 1
            Else
                ImgueTwoCount = CInt(txtSinglePageQuantity.Value)
            End If
            Dim ImgueMarging As Integer = 0
            ' Centring offset: usable width minus the cards' total width, halved, added after
            ' LeftMarging. The width counts one card when the quantity is 1, else a full
            ' row. Example: 787 - 680 = 107, and CInt(53.5) gives 54.
            If CheckBoxCenterMarging.Checked = True Then
                Dim ImguecenterOne As Integer = 0
                If ImgueTwoCount = 1 Then ImguecenterOne = 1 Else ImguecenterOne = ImgueCount
                Dim ImgueDefaultWidth As Integer = CInt(ImgueWidth * ImguecenterOne)
                Dim PaperDefaultWidth As Integer = PrintableWidth
                Dim PaperDefaultHeight As Integer = PrintableHeight
                Dim ImgueCalWidth As Integer = CInt(PaperDefaultWidth - ImgueDefaultWidth)
                ImgueMarging = CInt(ImgueCalWidth / 2)
            End If
            Dim PreviewFont As New Font("Arial Round", 8, FontStyle.Regular)
            Dim MyCenterFormat As New StringFormat()
            ' Far alignment makes the x given to DrawString the right edge of the text, so the
            ' date ends 25 units from the paper's right side.
            MyCenterFormat.Alignment = StringAlignment.Far
            Dim VerticalCenter As Integer = CInt(PrintableHeight / 2)
            Dim HorizontalCenter As Integer = printDoc.DefaultPageSettings.Margins.Right
            ' Static, so it hides the class field of the same name and keeps its value across
            ' PrintPage calls. It is the 1-based grid row for the current page, and it goes back
            ' to 1 after the last row prints and when a job or preview begins.
            Static LineCounter As Integer = 1
            If StartAtFirstRow Then
                LineCounter = 1
                StartAtFirstRow = False
            End If
            Dim TotalPrintPage As Integer = 0
            ' In preview mode the loop covers one row; in print mode it spans every grid row, but
            ' the exit below returns after each row, so each call still draws one page.
            If PrintOutFail = True Then
                TotalPrintPage = 1
            Else
                TotalPrintPage = DgvList.RowCount
                e.HasMorePages = False
            End If
            ' The progress bar counts rows; its maximum is the number of rows this job covers.
            ProgressBarPrintStatus.Minimum = 0
            ProgressBarPrintStatus.Maximum = TotalPrintPage
            ProgressBarPrintStatus.Value = 0
            ' The loop starts at the static LineCounter, so a later PrintPage call resumes at the
            ' next row.
            For iCurrentPage = LineCounter To CInt(TotalPrintPage)

                ' LineCounter is 1-based and grid rows are 0-based.
                Dim CalLinecounter As Integer = CInt(LineCounter) - 1

                StringName = DgvList.Rows(CalLinecounter).Cells(0).Value.ToString
                ' Cell 7 holds the ID card number, column 15 of the records table.
                StringIdCardNumber = DgvList.Rows(CalLinecounter).Cells(7).Value.ToString
                If ComboBoxSingleDouble.Text = "Single" Then
                    Dim cmd As OleDb.OleDbCommand, DbFrontRead As OleDb.OleDbDataReader, MyFrontImageArray As Byte()
                    Try
                        ' The previous record's image is disposed before the field is replaced,
                        ' since these fields persist between calls.
                        If DfIdFrontImg IsNot Nothing Then DfIdFrontImg.Dispose()
                        DfIdFrontImg = Nothing
                        cmd = New OleDb.OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=?", conDBM)
                        cmd.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        Call ConnectOledb()
                        DbFrontRead = cmd.ExecuteReader
                        ' If no image row matches, Read returns False and reading the column
                        ' throws, so the Catch leaves the image Nothing.
                        DbFrontRead.Read()
                        MyFrontImageArray = CType(DbFrontRead("IdCardFrontImg"), Byte())
                        Dim ms As New IO.MemoryStream(MyFrontImageArray)
                        DfIdFrontImg = Image.FromStream(ms, True)
                        ms.Close()
                        Call DisConnectOledb()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        ' A Nothing front image makes New Bitmap throw further down; the outer
                        ' Catch then reports an empty ID card field and ends this page.
                        DfIdFrontImg = Nothing
                    End Try
                Else
                    Dim cmd As OleDb.OleDbCommand, DbFrontRead As OleDb.OleDbDataReader, MyFrontImageArray As Byte(), MyBackImageArray As Byte()
                    Try
                        If DfIdFrontImg IsNot Nothing Then DfIdFrontImg.Dispose()
                        If DfIdBackImg IsNot Nothing Then DfIdBackImg.Dispose()
                        DfIdFrontImg = Nothing
                        DfIdBackImg = Nothing
                        cmd = New OleDb.OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=?", conDBM)
                        cmd.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        Call ConnectOledb()
                        DbFrontRead = cmd.ExecuteReader
                        DbFrontRead.Read()
                        MyFrontImageArray = CType(DbFrontRead("IdCardFrontImg"), Byte())
                        Dim ms1 As New IO.MemoryStream(MyFrontImageArray)
                        DfIdFrontImg = Image.FromStream(ms1, True)
                        DfIdBackImg = Nothing
                        ms1.Close()
                        ' A missing back image throws here after the front has decoded; the Catch
                        ' then clears both images, so the whole record counts as empty.
                        MyBackImageArray = CType(DbFrontRead("IdCardBackImg"), Byte())
                        Dim ms2 As New IO.MemoryStream(MyBackImageArray)
                        DfIdBackImg = Image.FromStream(ms2, True)
                        ms2.Close()
                        DbFrontRead.Close()
                        Call DisConnectOledb()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        DfIdFrontImg = Nothing
                        DfIdBackImg = Nothing
                    End Try
                End If
                ' The header puts the record's name at the top-left and the current date and time
                ' at the top-right; landscape uses the paper height as the right edge.
                If printDoc.DefaultPageSettings.Landscape = True Then
                    e.Graphics.DrawString(StringName, PreviewFont, Brushes.DimGray, 15, 5)
                    e.Graphics.DrawString(Now, PreviewFont, Brushes.DimGray, CSng(Val(printDoc.DefaultPageSettings.PaperSize.Height) - 25), 5, MyCenterFormat)
                Else
                    e.Graphics.DrawString(StringName, PreviewFont, Brushes.DimGray, 15, 5)
                    e.Graphics.DrawString(Now, PreviewFont, Brushes.DimGray, CSng(Val(printDoc.DefaultPageSettings.PaperSize.Width) - 25), 5, MyCenterFormat)
                End If
                ' More copies than one row holds: fill the page row by row until the count is
                ' reached. Example: 2 across, 4 rows and a quantity of 5 draw rows of 2, 2 and 1.
                If ImgueTwoCount > ImgueCount Then
                    For v = 0 To ImgueLine - 1
                        For x = 0 To ImgueCount - 1
                            If ComboBoxSingleDouble.Text = "Single" Then
                                Dim MyTestbitmap1 As New Bitmap(DfIdFrontImg)
                                e.Graphics.DrawImage(MyTestbitmap1, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                                MyTestbitmap1.Dispose()
                            Else
                                Dim MyTestbitmap1 As New Bitmap(DfIdFrontImg)
                                e.Graphics.DrawImage(MyTestbitmap1, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                                MyTestbitmap1.Dispose()
                                ' Without a back image the front is drawn again at its own spot,
                                ' leaving the back slot blank.
                                If DfIdBackImg IsNot Nothing Then
                                    Dim MyTestbitmap2 As New Bitmap(DfIdBackImg)
                                    e.Graphics.DrawImage(MyTestbitmap2, ImgueleftRight + ImgueMarging, ImgueLinedraw + ImgueHighTwo, ImgueWidth, ImgueHigh)
                                    MyTestbitmap2.Dispose()
                                Else
                                    Dim MyTestbitmap3 As New Bitmap(DfIdFrontImg)
                                    e.Graphics.DrawImage(MyTestbitmap3, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                                    MyTestbitmap3.Dispose()
                                End If
                            End If
                            ' Moves the cursor right by one card width plus the gap.
                            ImgueleftRight = ImgueleftRight + ImgueWidth + ImgueHighTwoNo
                            ImgueCountout += 1
                            If ImgueCountout = ImgueTwoCount Then
                                ' Leaving both loops here goes on to the progress, LineCounter
                                ' and HasMorePages updates below.
                                Exit For
                            End If
                        Next
                        If ImgueCountout = ImgueTwoCount Then Exit For
                        ' Every row starts at LeftMarging plus the centring offset.
                        ImgueleftRight = CInt(My.Settings.LeftMarging)
                        ' Single rows advance one card height plus the gap; Double rows also skip
                        ' the back slot, two card heights plus two gaps in all, e.g. 460 for a 220
                        ' high card.
                        If ComboBoxSingleDouble.Text = "Single" Then ImgueLinedraw = ImgueLinedraw + ImgueHigh + ImgueHighTwoNo Else ImgueLinedraw = ImgueLinedraw + ImgueHigh + ImgueHighTwoNo + ImgueHighTwo
                    Next
                Else
                    ' The quantity fits in one row: draw across that row only, stopping at the
                    ' quantity or at the row's capacity. Example: a quantity of 2 with 3 across
                    ' draws 2 cards.
                    For c = 0 To ImgueCount - 1
                        If ComboBoxSingleDouble.Text = "Single" Then
                            Dim MyTestbitmap1 As New Bitmap(DfIdFrontImg)
                            e.Graphics.DrawImage(MyTestbitmap1, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                            MyTestbitmap1.Dispose()
                        Else
                            If DfIdBackImg IsNot Nothing Then
                                Dim MyTestbitmap1 As New Bitmap(DfIdFrontImg)
                                e.Graphics.DrawImage(MyTestbitmap1, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                                MyTestbitmap1.Dispose()
                                Dim MyTestbitmap2 As New Bitmap(DfIdBackImg)
                                e.Graphics.DrawImage(MyTestbitmap2, ImgueleftRight + ImgueMarging, ImgueLinedraw + ImgueHighTwo, ImgueWidth, ImgueHigh)
                                MyTestbitmap2.Dispose()
                            Else
                                Dim MyTestbitmap1 As New Bitmap(DfIdFrontImg)
                                e.Graphics.DrawImage(MyTestbitmap1, ImgueleftRight + ImgueMarging, ImgueLinedraw, ImgueWidth, ImgueHigh)
                                MyTestbitmap1.Dispose()
                            End If

                        End If
                        ImgueleftRight = ImgueleftRight + ImgueWidth + ImgueHighTwoNo
                        ImgueCountout += 1
                        If ImgueCountout = ImgueTwoCount Then Exit For
                    Next
                End If
                ' Progress shows the 1-based row just drawn.
                ProgressBarPrintStatus.Value = CInt(LineCounter)
                If PrintOutFail = False Then
                    If DgvList.RowCount > 0 Then
                        ' After the last row the job ends and the counter rewinds to 1; otherwise
                        ' another page is requested, the counter moves to the next row, and
                        ' returning leaves the rest of the loop to the next PrintPage call.
                        If LineCounter >= DgvList.RowCount Then
                            e.HasMorePages = False
                            LineCounter = 1
                            Exit For
                        Else
                            e.HasMorePages = True
                            LineCounter = iCurrentPage + 1
                            PreviewFont.Dispose()
                            Exit Sub
                        End If
                    End If
                End If
                ' Only reached in preview mode, where the form and progress bar are repainted
                ' after the single row.
                Refresh()
                ProgressBarPrintStatus.Refresh()
            Next
            PreviewFont.Dispose()

        Catch ex As Exception
            ' Any exception in layout, image loading or drawing ends the page here with this
            ' message, including a record whose images could not be loaded.
            MessageBox.Show("ID Card Field Empty Found!", "Print Preview Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' After a printer job the form is shown again; after a preview the progress bar is reset.
        If PrintOutFail = False Then
            Me.Show()
        Else
            ProgressBarPrintStatus.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Sends the job to the printer: refreshes the preview first, asks for confirmation with the
    ''' page total, then switches PrintPage to print mode.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If DgvList.RowCount <= 0 Then Exit Sub
        ' This also sets PrintOutFail back to True, so it must come before the False assignment
        ' below.
        btnRefreshPreview.PerformClick()
        Dim MyMsgBox As New DialogResult
        ' The total is rows times copies: 12 records with 2 copies ask about 24 pages.
        MyMsgBox = MessageBox.Show("Do you want to " & Val(DgvList.RowCount * txtPaperQty.Value) & " Page print Out?", "Printing ID Card", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If MyMsgBox = DialogResult.No Then Exit Sub
        PrintOutFail = False
        ' The preview control leaves its controller on the document; this prints to the printer.
        printDoc.PrintController = New Printing.StandardPrintController
        ' Print runs BeginPrint and then one PrintPage call per grid row, for as long as
        ' HasMorePages is set True.
        printDoc.Print()
    End Sub

    ''' <summary>
    ''' A layout option change redraws the preview straight away.
    ''' </summary>
    Private Sub ComboBoxSingleDouble_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSingleDouble.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub txtSinglePageQuantity_ValueChanged(sender As Object, e As EventArgs) Handles txtSinglePageQuantity.ValueChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub CheckBoxCenterMarging_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCenterMarging.CheckedChanged
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' Saves the margin at once; the preview picks it up only the next time PrintPage runs, since
    ''' it reads the setting there.
    ''' </summary>
    Private Sub NumericUpDownTopMarging_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownTopMarging.ValueChanged
        My.Settings.TopMarging = CDbl(NumericUpDownTopMarging.Value)
        My.Settings.Save()
    End Sub
End Class

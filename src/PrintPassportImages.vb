''' <summary>
''' Lists stored person records in a grid, lets the user narrow them with five combo-box filters,
''' and prints each listed row's passport front image, or front and back side by side, one row per
''' page. Load hands the three database reads to TimerLoadForm, after which LoadRecords or
''' FilterRecordsLoad refill both AllRecordsTable and DgvList. PrintPage takes each row's name and
''' ID card number from the grid. Preview and printing share one PrintDocument: btnRefreshPreview
''' sets PrintOutFail True so PrintPage renders only the first row, while btnPrint sets it False so
''' PrintPage walks every row. BeginPrint runs before the pages and resets the Static row counter
''' through RestartRows.
''' </summary>
Public Class PrintPassportImages

    Dim printLine As Integer = 0
    Dim LineCounter As Integer = 0
    ''' <summary>
    ''' Holds the rows from the last load or filter query; Clear before each Load removes the rows
    ''' but keeps the columns, and the grid is copied from it by column position.
    ''' </summary>
    Dim AllRecordsTable As New DataTable

    Private WithEvents printDoc As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Set True at the end of every load or filter, whether the query succeeded or not;
    ''' btnRefreshPreview renders nothing while it is False.
    ''' </summary>
    Dim PreviewPosition As Boolean = False

    Dim StringName As String = Nothing
    Dim StringIdCardNumber As String = Nothing

    Dim DfPassportFrontImg As Image = Nothing
    Dim DfPassportBackImg As Image = Nothing
    ''' <summary>
    ''' True means preview mode, where PrintPage draws only the first grid row; btnPrint sets it
    ''' False so PrintPage prints every row, and PrintPage itself sets it False after an error.
    ''' </summary>
    Dim PrintOutFail As Boolean = True
    ''' <summary>
    ''' Set by BeginPrint and read once by PrintPage to send its row counter back to the first row.
    ''' </summary>
    Dim RestartRows As Boolean = False

    Private Sub PrintPassportImages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Selecting index 0 raises SelectedIndexChanged, which clicks btnRefreshPreview; with the
        ' grid still empty that handler exits at once.
        ComboBoxSingleDouble.SelectedIndex = 0
        CheckBoxCenterMarging.Checked = True
        NumericUpDownTopMarging.Value = My.Settings.TopMarging
        ' The database reads run on the timer's first tick, after Load has returned, and the form
        ' is then shown if it is not yet visible.
        TimerLoadForm.Start()
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopped first so the loads run only once.
        TimerLoadForm.Stop()
        LoadSubGroup()
        LoadNationalitys()
        LoadRecords()
        If Me.Visible = False Then
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fills ComboBoxSubGroup from the second column of the subgroup table, skipping duplicates by
    ''' comparing each name with every item already added; rows A, A, B give the items A, B. An
    ''' empty table leaves the existing items untouched.
    ''' </summary>
    Sub LoadSubGroup()
        Try
            Dim tbl As New DataTable
            Dim cmd As New OleDb.OleDbCommand("select * from " & ModuleIds.DFSubGroup & " order by SubGroup", conDBM)

            tbl.Clear()
            ConnectOledb()
            tbl.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If tbl.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                Dim ReadName As String = Nothing
                For i As Integer = 0 To tbl.Rows.Count - 1 Step 1
                    Dim IsNotRepeated As Boolean = True
                    ReadName = tbl.Rows(i).Item(1)
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For s As Integer = 0 To ComboBoxSubGroup.Items.Count - 1 Step 1
                            If ReadName = ComboBoxSubGroup.Items.Item(s).ToString Then
                                IsNotRepeated = False
                            End If
                        Next
                        If IsNotRepeated = True Then
                            ComboBoxSubGroup.Items.Add(tbl.Rows(i).Item(1))
                        End If
                        IsNotRepeated = True

                    Else
                        ComboBoxSubGroup.Items.Add(tbl.Rows(i).Item(1))
                        ComboBoxSubGroup.Refresh()
                    End If


                Next
            End If
        Catch ex As Exception
            ' On failure the list is emptied so no partial list stays, and the error text is
            ' shown.
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds column 0 of each country row in Nationality order; counter always equals i, so row i is
    ''' added on pass i. Unlike the subgroup list, repeated values are kept.
    ''' </summary>
    Sub LoadNationalitys()
        Try
            Dim tbl As New DataTable
            Dim cmd As New OleDb.OleDbCommand("select * from " & ModuleIds.DFCountryTable & " order by Nationality", conDBM)
            tbl.Clear()
            ConnectOledb()
            tbl.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If tbl.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                Dim counter As Integer = 0
                For i As Integer = 0 To tbl.Rows.Count - 1
                    ComboBoxCountry.Items.Add(tbl.Rows(counter).Item(0))
                    counter = counter + 1
                Next
            End If

        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try
    End Sub

    Sub LoadRecords()
        Try


            ' The grid and the table are both emptied before the query, so a failure leaves no old
            ' rows behind.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            Dim cmd As New OleDb.OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " order by ID", conDBM)
            ConnectOledb()
            AllRecordsTable.Load(cmd.ExecuteReader)
            DisConnectOledb()


            If AllRecordsTable.Rows.Count > 0 Then

                For i As Integer = 0 To AllRecordsTable.Rows.Count - 1

                    ' Rows are added one at a time, so the grid row index equals the table row
                    ' index i.
                    DgvList.Rows.Add()

                    ' Grid cells 0 to 8 take table columns 1, 5, 6, 9, 10, 11, 14, 15 and 17 by
                    ' position; PrintPage later reads the name from cell 0 and the ID card number
                    ' from cell 7.
                    DgvList.Rows.Item(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString 'Name
                    DgvList.Rows.Item(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString 'Nationality
                    DgvList.Rows.Item(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString 'Gender
                    DgvList.Rows.Item(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(9).ToString 'Groups
                    DgvList.Rows.Item(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(10).ToString 'SubGroup
                    DgvList.Rows.Item(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(11).ToString 'PassportNum
                    DgvList.Rows.Item(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString 'Grade
                    DgvList.Rows.Item(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString 'IdCardNo
                    DgvList.Rows.Item(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString 'Present
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                MsgBox("No Record Found!")
            End If

        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
        End Try
        ' Outside the Try, so it is set even when the query failed.
        PreviewPosition = True
    End Sub

    ''' <summary>
    ''' Same grid filling as LoadRecords, but with a filtered query. Each combo text is used as a
    ''' prefix pattern, so the Nationality text Ind matches every nationality starting with Ind. An
    ''' empty result leaves the grid empty without a message.
    ''' </summary>
    Public Sub FilterRecordsLoad()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            Dim cmd As New OleDb.OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where Nationality like ? and Gender like ? and IIf(SubGroup Is Null, 'NULL', SubGroup) like ? and IIf(Grade Is Null, 'NULL', Grade) like ? and IIf(Present Is Null, 'NULL', Present) like ? order by ID", conDBM)
            ' An empty combo gives the pattern "%", which matches any value. A NULL SubGroup, Grade
            ' or Present is compared as the text NULL, so it matches "%" and the "NULL" items.
            cmd.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            cmd.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            cmd.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            cmd.Parameters.AddWithValue("@Grade", ComboBoxGraded.Text & "%")
            cmd.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            ConnectOledb()
            AllRecordsTable.Load(cmd.ExecuteReader)
            DisConnectOledb()

            If AllRecordsTable.Rows.Count > 0 Then

                For i As Integer = 0 To AllRecordsTable.Rows.Count - 1

                    DgvList.Rows.Add()

                    DgvList.Rows.Item(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString 'Name
                    DgvList.Rows.Item(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString 'Nationality
                    DgvList.Rows.Item(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString 'Gender
                    DgvList.Rows.Item(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(9).ToString 'Groups
                    DgvList.Rows.Item(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(10).ToString 'SubGroup
                    DgvList.Rows.Item(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(11).ToString 'PassportNum
                    DgvList.Rows.Item(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString 'Grade
                    DgvList.Rows.Item(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString 'IdCardNo
                    DgvList.Rows.Item(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString 'Present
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
        PreviewPosition = True
    End Sub

    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        ComboBoxCountry.Text = Nothing
        ComboBoxGender.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing
        ComboBoxGraded.Text = Nothing
        ' All five filter texts are cleared first, then every record is reloaded without a WHERE
        ' clause.
        LoadRecords()
    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        FilterRecordsLoad()
    End Sub

    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        ' Each filter combo reruns the filtered query as soon as its selection changes.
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

    Private Sub DgvList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DgvList.RowsAdded
        Try
            ' The status bar shows the row count after every add, so during a load it counts up
            ' row by row; the empty Catch ignores any failure.
            ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvList_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DgvList.RowsRemoved
        Try
            ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvList.CellMouseDoubleClick
        Try
            ' Passes the ID card number from cell 7 of the first selected row to the Home form,
            ' focuses that box and sends Enter to it. With no row selected, SelectedRows(0) throws
            ' and the empty Catch ignores it.
            Home.ToolStriptxtIdCard.Text = DgvList.SelectedRows(0).Cells(7).Value.ToString
            Home.ToolStriptxtIdCard.Focus()
            SendKeys.Send("{Enter}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelPrinterSettings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPrinterSettings.LinkClicked
        If PrintDialogIdCard.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub btnRefreshPreview_Click(sender As Object, e As EventArgs) Handles btnRefreshPreview.Click
        ' An empty grid has nothing to preview.
        If DgvList.RowCount <= 0 Then Exit Sub


        ' The margins are saved before rendering because PrintPage reads them from My.Settings,
        ' not from the controls.
        My.Settings.TopMarging = NumericUpDownTopMarging.Value
        My.Settings.LeftMarging = NumericUpDownLeftMarging.Value
        My.Settings.Save()
        ' Puts PrintPage into preview mode, drawing only the first grid row.
        PrintOutFail = True
        Me.Focus()

        If PreviewPosition = True Then

            If Not System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                MessageBox.Show("No printers found installed!", "Printer not selected!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Assigning the document and invalidating the preview makes the preview control render
            ' it, running BeginPrint and PrintPage in preview mode.
            PrintPreviewControlPd.Document = printDoc
            PrintPreviewControlPd.InvalidatePreview()
            PrintPreviewControlPd.Show()
        End If
    End Sub

    Private Sub printDoc_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles printDoc.BeginPrint
        ' Makes PrintPage start again from the first grid row for this job or preview.
        RestartRows = True
        If txtPaperQty.Text = "" Then

        Else
            ' An empty box leaves Copies as it was; otherwise a value above zero becomes the copy
            ' count.
            If txtPaperQty.Text > 0 Then
                printDoc.PrinterSettings.Copies = CInt(txtPaperQty.Text)
            End If
        End If

        ' Without a saved printer name the job is cancelled, so PrintPage does not run and nothing
        ' is drawn or printed.
        If My.Settings.PrinterName.Length > 0 Then
            printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

    Private Sub printDoc_Disposed(sender As Object, e As EventArgs) Handles printDoc.Disposed
        printDoc.DocumentName = Nothing
        ProgressBarPrintStatus.Minimum = 0
    End Sub

    ''' <summary>
    ''' Draws one page: the row's name at top left, the current date and time at top right, and the
    ''' passport image or images below. In preview mode the loop covers row 1 only. In print mode it
    ''' draws row h and returns with HasMorePages True until the last row, so each row gets its own
    ''' page. With 3 rows the pages draw rows 1, 2 and 3, and after the third, h goes back to 1.
    ''' </summary>
    Private Sub printDoc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage

        Dim PrintableWidthLimit As Integer = 0
        Dim PrintableHeightLimit As Integer = 0
        Dim PassPortImageWidth As Integer = 0
        Dim PassPortImageHeight As Integer = 0
        Dim f As Font = Nothing
        ' Y position of the images: the saved top margin plus 10, below the name line drawn at y
        ' 5.
        Dim RowsSpacing As Integer = CInt(My.Settings.TopMarging + 10)
        Try


            PassPortImageWidth = My.Settings.PassportImageWidth
            PassPortImageHeight = My.Settings.PassportImageHeight
            ' Gap between the front and back images in Double mode.
            Dim HorizontalDisBetweenImg As Integer = 10

            ' In landscape the paper's height is the printable width and its width the printable
            ' height, so the two are swapped before the margins are subtracted.
            If printDoc.DefaultPageSettings.Landscape = True Then
                PrintableWidthLimit = CInt(printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.LeftMarging + My.Settings.RighMarging))
                PrintableHeightLimit = CInt(printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.TopMarging + My.Settings.BottomMarging))
            Else
                PrintableWidthLimit = CInt(printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.LeftMarging + My.Settings.RighMarging))
                PrintableHeightLimit = CInt(printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.TopMarging + My.Settings.BottomMarging))
            End If
            Dim CenterMargin As Integer = 0
            ' CenterMargin is the x offset of the first image; with the box unchecked it stays 0.
            If CheckBoxCenterMarging.Checked = True Then
                Dim _PrintableWidthLimit = PrintableWidthLimit
                Dim _PrintableHeightLimit = PrintableHeightLimit

                If ComboBoxSingleDouble.Text = "Single" Then
                    ' For example, paper width 850 with left and right margins of 20 gives a width
                    ' limit of 810; a 300-wide image leaves 810 - (300 + 20 + 40) = 450, so
                    ' CenterMargin is 225.
                    Dim GapSize As Integer = CInt(_PrintableWidthLimit - Val(PassPortImageWidth + My.Settings.LeftMarging + (My.Settings.RighMarging * 2)))
                    CenterMargin = CInt(GapSize / 2)

                Else
                    ' Two images plus the 10 gap: with width 300 that is 610, leaving 810 - (610 +
                    ' 20 + 40) = 140 and a CenterMargin of 70.
                    Dim WidthOfImages As Integer = (PassPortImageWidth * 2) + HorizontalDisBetweenImg
                    Dim GapSize As Integer = CInt(_PrintableWidthLimit - Val(WidthOfImages + My.Settings.LeftMarging + (My.Settings.RighMarging * 2)))
                    CenterMargin = CInt(GapSize / 2)
                End If

            End If

            Dim PrintableAreaCenter As Integer
            f = New Font("Arial Round", 8, FontStyle.Regular)
            Dim format As StringFormat = New StringFormat()
            ' Far alignment right-aligns the date text, so it ends at the x given to DrawString.
            format.Alignment = StringAlignment.Far
            PrintableAreaCenter = CInt(PrintableHeightLimit / 2)

            Dim BorderX As Integer = printDoc.DefaultPageSettings.Margins.Right


            'GET FIRST RECORD'S ID NUMBER

            Static h As Integer = 1
            If RestartRows Then h = 1 : RestartRows = False
            ' h is Static, so it keeps its value across PrintPage calls. It is the 1-based grid row
            ' for the current page and goes back to 1 when a job or preview begins and after the
            ' last row has printed.
            Dim SearchLength As Integer
            ' SearchLength is the last row the loop may reach: 1 in preview, the full grid row
            ' count when printing.
            If PrintOutFail = True Then
                SearchLength = 1
            Else
                SearchLength = DgvList.RowCount
                e.HasMorePages = False
            End If

            ProgressBarPrintStatus.Minimum = 0
            ProgressBarPrintStatus.Maximum = SearchLength
            ProgressBarPrintStatus.Value = 0

            For v As Integer = h To SearchLength
                ' RowNum comes from h, which equals v here: in preview the loop makes one pass,
                ' and when printing it leaves after one row.
                Dim RowNum As Integer = Convert.ToInt32(h) - 1
                StringName = Nothing
                StringName = DgvList.Rows(RowNum).Cells(0).Value.ToString
                StringIdCardNumber = Nothing
                StringIdCardNumber = DgvList.Rows(RowNum).Cells(7).Value.ToString

                If ComboBoxSingleDouble.Text = "Single" Then


                    Try
                        DfPassportFrontImg = Nothing
                        DfPassportBackImg = Nothing
                        ' Single mode fetches only the front image. If no row matches or the
                        ' column is empty, the read or the cast to a byte array throws; the Catch
                        ' then closes the connection and leaves the image Nothing, so the row
                        ' prints its text with no picture.
                        Dim cmd3 As New OleDb.OleDbCommand("select IdCardNumber, PassportFrontImg from " & ModuleIds.DFImagesTable & " where IdCardNumber=? ", conDBM)
                        cmd3.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        Dim reader3 As OleDb.OleDbDataReader = cmd3.ExecuteReader
                        reader3.Read()
                        Dim img3() As Byte = CType(reader3.Item("PassportFrontImg"), Byte())
                        Dim ms3 As New System.IO.MemoryStream(img3)
                        DfPassportFrontImg = Image.FromStream(ms3, True)
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        DfPassportFrontImg = Nothing
                        DfPassportBackImg = Nothing
                    End Try

                Else

                    'GET PASSPORT FRONT IMAGE
                    Try
                        DfPassportFrontImg = Nothing
                        ' Double mode fetches the front and back images with two separate queries,
                        ' so a missing back image still lets the front one print.
                        Dim cmd1 As New OleDb.OleDbCommand("select IdCardNumber, PassportFrontImg from " & ModuleIds.DFImagesTable & " where IdCardNumber=? ", conDBM)
                        cmd1.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        Dim reader1 As OleDb.OleDbDataReader = cmd1.ExecuteReader
                        reader1.Read()
                        Dim img1() As Byte = CType(reader1.Item("PassportFrontImg"), Byte())
                        Dim ms1 As New System.IO.MemoryStream(img1)
                        DfPassportFrontImg = Image.FromStream(ms1, True)
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        DfPassportFrontImg = Nothing
                    End Try

                    'GET PASSPORT BACK IMAGE
                    Try
                        DfPassportBackImg = Nothing
                        Dim cmd2 As New OleDb.OleDbCommand("select IdCardNumber, PassportBackImg from " & ModuleIds.DFImagesTable & " where IdCardNumber=? ", conDBM)
                        cmd2.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        Dim reader2 As OleDb.OleDbDataReader = cmd2.ExecuteReader
                        reader2.Read()
                        Dim img2() As Byte = CType(reader2.Item("PassportBackImg"), Byte())
                        Dim ms2 As New System.IO.MemoryStream(img2)
                        DfPassportBackImg = Image.FromStream(ms2, True)
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        DfPassportBackImg = Nothing
                    End Try
                End If

                Dim imgPosSum As Integer = 0

                If printDoc.DefaultPageSettings.Landscape = True Then
                    e.Graphics.DrawString(StringName, f, Brushes.DimGray, 15, 5)
                    ' Now is converted to text and drawn ending 25 units from the paper's right
                    ' edge, using the height as that edge in landscape.
                    e.Graphics.DrawString(Now, f, Brushes.DimGray, Val(printDoc.DefaultPageSettings.PaperSize.Height) - 25, 5, format)
                Else
                    e.Graphics.DrawString(StringName, f, Brushes.DimGray, 15, 5)
                    e.Graphics.DrawString(Now, f, Brushes.DimGray, Val(printDoc.DefaultPageSettings.PaperSize.Width) - 25, 5, format)
                End If
                If ComboBoxSingleDouble.Text = "Single" Then


                    'PRINT FRONT IMAGE
                    If Not DfPassportFrontImg Is Nothing Then
                        ' A Bitmap copy is drawn, scaled to the saved image width and height, and
                        ' disposed at once.
                        Dim bm1 As New Bitmap(DfPassportFrontImg)
                        e.Graphics.DrawImage(bm1, CInt(imgPosSum + CenterMargin), RowsSpacing, PassPortImageWidth, PassPortImageHeight)
                        bm1.Dispose()
                    End If

                Else

                    'PRINT FRONT IMAGE
                    If Not DfPassportFrontImg Is Nothing Then
                        Dim bm1 As New Bitmap(DfPassportFrontImg)
                        e.Graphics.DrawImage(bm1, CInt(imgPosSum + CenterMargin), RowsSpacing, PassPortImageWidth, PassPortImageHeight)
                        bm1.Dispose()
                    End If

                    'PRINT BACK IMAGE
                    If Not DfPassportBackImg Is Nothing Then
                        Dim bm2 As New Bitmap(DfPassportBackImg)
                        ' The back image is moved right by one image width plus the 10 gap; if it
                        ' is missing, nothing is drawn in its place.
                        imgPosSum = imgPosSum + (PassPortImageWidth + HorizontalDisBetweenImg)
                        e.Graphics.DrawImage(bm2, CInt(imgPosSum + CenterMargin), RowsSpacing, PassPortImageWidth, PassPortImageHeight)
                        bm2.Dispose()
                    End If

                End If
                ' Both images are disposed after drawing, so every row loads its own images again.
                If DfPassportFrontImg IsNot Nothing Then DfPassportFrontImg.Dispose() : DfPassportFrontImg = Nothing
                If DfPassportBackImg IsNot Nothing Then DfPassportBackImg.Dispose() : DfPassportBackImg = Nothing


                ProgressBarPrintStatus.Value = h

                'Printing Postion and Length Positioning

                If PrintOutFail = False Then
                    If DgvList.RowCount > 0 Then
                        ' Last row reached: no more pages, and h goes back to 1 for the next job.
                        If h >= DgvList.RowCount Then
                            e.HasMorePages = False
                            h = 1
                            Exit For
                        Else
                            e.HasMorePages = True
                            ' Not the last row: another page is requested and the method returns,
                            ' so the next PrintPage call starts from row v + 1.
                            h = v + 1
                            Exit Sub
                        End If
                    End If
                End If
                ProgressBarPrintStatus.Refresh()
                Me.Refresh()

            Next

        Catch ex As Exception
            MessageBox.Show("Passport Field Empty Found!" & vbCrLf & ex.Message, "Print Preview Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any error shows its message and sets PrintOutFail False; the line after the Try then
            ' shows the form and returns without resetting the progress bar.
            PrintOutFail = False
        Finally
            ' The font is disposed on every path, errors included.
            If f IsNot Nothing Then f.Dispose()
        End Try
        If PrintOutFail = False Then Me.Show() : Exit Sub
        ProgressBarPrintStatus.Value = 0
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        If DgvList.RowCount <= 0 Then Exit Sub
        ' Renders the preview first, which also saves the margins and sets PrintOutFail True
        ' before it is set False below.
        btnRefreshPreview.PerformClick()
        Dim ConfirmMsg As New Windows.Forms.DialogResult
        ' The page count shown is the number of rows times the copy box value; 4 rows and 2 copies
        ' give 8.
        ConfirmMsg = MessageBox.Show("Do you want to " & Val(DgvList.RowCount * txtPaperQty.Value) & " Page print Out?", "Printing ID Card", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ConfirmMsg = DialogResult.No Then
            Exit Sub
        End If
        ' Switches PrintPage to drawing every row, one per page.
        PrintOutFail = False
        ' The preview control leaves its controller on the document; this prints to the printer.
        printDoc.PrintController = New Printing.StandardPrintController
        printDoc.Print()

    End Sub

    Private Sub ComboBoxSingleDouble_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSingleDouble.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub txtSinglePageQuantity_ValueChanged(sender As Object, e As EventArgs)
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub CheckBoxCenterMarging_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCenterMarging.CheckedChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub NumericUpDownTopMarging_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownTopMarging.ValueChanged
        ' The top margin is saved as soon as it changes, while the left margin is saved only when
        ' the preview is refreshed.
        My.Settings.TopMarging = NumericUpDownTopMarging.Value
        My.Settings.Save()
    End Sub

    Private Sub PrintPreviewControlPd_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PrintPreviewControlPd.MouseDoubleClick

    End Sub
End Class

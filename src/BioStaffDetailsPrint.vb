' Lets the user filter staff records into a grid and print one page per staff member, showing a
' branch header, logo, ID card scans and optional staff, salary, advance and other-charge
' summaries looked up by ID card number. Startup is deferred to TimerLoadForm, which fills the
' printer, sub-group and nationality lists and the grid before setting PrintPreview, so events
' raised during loading cannot render a preview. Filter combo boxes rerun a parameterised query
' through btnRetrieve, while printer, layout and refresh actions hand printDoc to the preview
' control. printDoc_PrintPage reads the grid rows, not the database table, and uses PrintOutFail
' to choose between a one-row preview and a full print. A static counter carries the row index
' from one page event to the next.
Imports System.Drawing.Printing
Imports System.IO

Public Class BioStaffDetailsPrint
    Dim printLine As Integer = 0
    Dim LineCounter As Integer = 0
    ''' <summary>
    ''' Holds the rows of the last LoadRecords or FilterRecordsLoad query; the grid is filled from
    ''' it, but printing reads the grid cells, not this table.
    ''' </summary>
    Dim AllRecordsTable As New DataTable
    ''' <summary>
    ''' Declared WithEvents so the BeginPrint and PrintPage handlers below are attached; the same
    ''' document serves both the on-screen preview and the real print.
    ''' </summary>
    Private WithEvents printDoc As New PrintDocument
    ''' <summary>
    ''' Set True at the end of every LoadRecords call, even when loading failed; btnRefreshPreview
    ''' only attaches the document to the preview once it is True.
    ''' </summary>
    Dim PreviewPosition As Boolean = False
    Dim StringName As String = Nothing
    Dim StringIdCardNumber As String = Nothing
    ''' <summary>
    ''' Scratch images for the current page's ID card scans; each is rebuilt from the database per
    ''' page and disposed right after it is drawn.
    ''' </summary>
    Dim DfIdFrontImg As Image = Nothing
    Dim DfIdBackImg As Image = Nothing
    ''' <summary>
    ''' True means preview mode, where PrintPage draws only the counter's row on one page; btnPrint
    ''' sets it False for a full run of one page per grid row, and btnRefreshPreview sets it back to
    ''' True.
    ''' </summary>
    Dim PrintOutFail As Boolean = True
    ''' <summary>
    ''' Stays False until TimerLoadForm_Tick has finished loading, so refresh and print requests
    ''' raised while the lists are being filled return early.
    ''' </summary>
    Dim PrintPreview As Boolean = False

    Private Sub BioStaffDetailsPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Selecting index 1 raises ComboBoxSingleDouble_SelectedIndexChanged, which asks for a
        ' preview refresh; that request returns early because PrintPreview is still False here.
        ComboBoxSingleDouble.SelectedIndex = 1

        ' The remaining setup runs from the timer tick after Load returns; the tick shows the form
        ' itself if it is still hidden.
        TimerLoadForm.Start()

    End Sub

    Sub ControlSwitches()

        ' With the StaffDataPrintOut setting off, all four section check boxes are unchecked and
        ' hidden, so PrintPage draws only the header, logo, ID card images and footer; with it on,
        ' they start checked and visible.
        If Not My.Settings.StaffDataPrintOut Then

            CheckBoxStaffDetails.Checked = False
            CheckBoxSalaryDetails.Checked = False
            CheckBoxAdvanceDetails.Checked = False
            CheckBoxOtherCharges.Checked = False

            CheckBoxStaffDetails.Visible = False
            CheckBoxSalaryDetails.Visible = False
            CheckBoxAdvanceDetails.Visible = False
            CheckBoxOtherCharges.Visible = False

        Else

            CheckBoxStaffDetails.Checked = True
            CheckBoxSalaryDetails.Checked = True
            CheckBoxAdvanceDetails.Checked = True
            CheckBoxOtherCharges.Checked = True

            CheckBoxStaffDetails.Visible = True
            CheckBoxSalaryDetails.Visible = True
            CheckBoxAdvanceDetails.Visible = True
            CheckBoxOtherCharges.Visible = True

        End If

    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick

        ' Stopped first so the loading sequence below runs once per timer start.
        TimerLoadForm.Stop()

        ControlSwitches()

        ' The grid is filled last, and LoadRecords sets PreviewPosition; LoadPrinters selecting
        ' index 0 raises a preview refresh that is ignored because PrintPreview is set only at the
        ' end of this handler.
        LoadPrinters()
        LoadSubGroup()
        LoadNationalitys()
        LoadRecords()

        If Me.Visible = False Then
            Me.Show()
        End If

        ' From here on, filter and printer changes may render the preview and btnPrint may run.
        PrintPreview = True

    End Sub

    Sub LoadPrinters()
        ComboBoxPrinter.Items.Clear()
        Try

            ' Every installed printer name is listed; selecting index 0 throws when the list is
            ' empty, which lands in the catch and reports that no printer was found.
            For Each PrinterName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                ComboBoxPrinter.Items.Add(PrinterName)
            Next

            ComboBoxPrinter.SelectedIndex = 0

        Catch ex As Exception
            MsgBox("Printer Not Found!")
        End Try
    End Sub

    Sub LoadSubGroup()

        Try

            Dim TbData As New DataTable
            ' The table name comes from DFSubGroup; the second column of each row supplies the
            ' names, and the rows are sorted by SubGroup.
            Dim TbCommand As New OleDb.OleDbCommand("select * from " & DFSubGroup & " order by SubGroup", conDBM)
            TbData.Clear()
            ConnectOledb()
            TbData.Load(TbCommand.ExecuteReader)
            DisConnectOledb()

            ' When the query returns no rows, the existing list is left as it was.
            If TbData.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()

                Dim Dt As String = Nothing
                Dim B As Boolean
                ' Duplicate names are skipped by comparing each new name with every item already
                ' in the list; the first name is added directly because the list is empty. For
                ' rows A, B, A the list ends as A, B.
                For x = 0 To TbData.Rows.Count - 1 Step 1
                    B = True
                    Dt = TbData.Rows(x).Item(1)

                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For v = 0 To ComboBoxSubGroup.Items.Count - 1 Step 1
                            If Dt = ComboBoxSubGroup.Items(v).ToString Then
                                B = False
                            End If
                        Next
                        If B Then
                            ComboBoxSubGroup.Items.Add(TbData.Rows(x).Item(1))
                        End If
                        B = True
                    Else
                        ComboBoxSubGroup.Items.Add(TbData.Rows(x).Item(1))
                        ComboBoxSubGroup.Refresh()
                    End If
                Next

            End If

        Catch ex As Exception
            ' On any failure the list is emptied so no partial set remains.
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try

    End Sub

    Sub LoadNationalitys()

        Try

            Dim TbData As New DataTable
            Dim TbCommand As New OleDb.OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            TbData.Clear()
            ConnectOledb()
            TbData.Load(TbCommand.ExecuteReader)
            DisConnectOledb()

            If TbData.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()

                ' q advances with x, so row x's first column is added; the list follows the
                ' query's Nationality order.
                Dim q As Integer = 0
                For x = 0 To TbData.Rows.Count - 1 Step 1
                    ComboBoxCountry.Items.Add(TbData.Rows(q).Item(0))
                    q = q + 1
                Next

            End If

        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try

    End Sub

    Sub LoadRecords()

        Try

            ' The grid and the shared table are cleared before loading so rows do not stack up
            ' across reloads; Rows.Add below then places each record at index x.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing

            AllRecordsTable.Clear()

            ' Loads every record, sorted by ID, with no filter applied.
            Dim command As New OleDb.OleDbCommand("select * from " & DFRecordsTblName & " order by ID", conDBM)

            ConnectOledb()
            AllRecordsTable.Load(command.ExecuteReader)
            DisConnectOledb()

            If AllRecordsTable.Rows.Count > 0 Then
                ' Grid columns 0 to 8 take table columns 1, 5, 6, 9, 10, 11, 14, 15 and 17.
                ' Printing depends on this mapping: cell 7 is the ID card number used as the key
                ' for every lookup and by the double-click handler, and cell 6 is never printed.
                For x = 0 To AllRecordsTable.Rows.Count - 1 Step 1
                    DgvList.Rows.Add()
                    DgvList.Rows(x).Cells(0).Value = AllRecordsTable.Rows(x).Item(1).ToString
                    DgvList.Rows(x).Cells(1).Value = AllRecordsTable.Rows(x).Item(5).ToString
                    DgvList.Rows(x).Cells(2).Value = AllRecordsTable.Rows(x).Item(6).ToString
                    DgvList.Rows(x).Cells(3).Value = AllRecordsTable.Rows(x).Item(9).ToString
                    DgvList.Rows(x).Cells(4).Value = AllRecordsTable.Rows(x).Item(10).ToString
                    DgvList.Rows(x).Cells(5).Value = AllRecordsTable.Rows(x).Item(11).ToString
                    DgvList.Rows(x).Cells(6).Value = AllRecordsTable.Rows(x).Item(14).ToString
                    DgvList.Rows(x).Cells(7).Value = AllRecordsTable.Rows(x).Item(15).ToString
                    DgvList.Rows(x).Cells(8).Value = AllRecordsTable.Rows(x).Item(17).ToString
                Next
            Else
                ' An empty table leaves an empty grid and tells the user; FilterRecordsLoad omits
                ' this message.
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                MsgBox("No Record Found!")
            End If

        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
        End Try

        ' Reached after success, an empty result or an error alike, so the preview gate opens
        ' whenever a load has been attempted.
        PreviewPosition = True

    End Sub

    Sub FilterRecordsLoad()

        Try

            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing

            AllRecordsTable.Clear()

            ' OleDb binds the ? markers by position, so the five AddWithValue calls must stay in
            ' the same order as the WHERE clause; the @ names are not used for matching. Each
            ' value is the combo text plus %, giving a prefix match: 'Ind' matches any value
            ' starting with Ind. An empty box yields just %, which matches any value but not NULL,
            ' so records with NULL in any of these five columns drop out even when all filters are
            ' blank.
            Dim command As New OleDb.OleDbCommand("select * from " & DFRecordsTblName & " where Nationality like ? and Gender like ? and SubGroup like ? and Grade like ? and Present like ? order by ID", conDBM)
            command.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            command.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            command.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            command.Parameters.AddWithValue("@Grade", ComboBoxGraded.Text & "%")
            command.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")

            ConnectOledb()
            AllRecordsTable.Load(command.ExecuteReader)
            DisConnectOledb()

            ' Unlike LoadRecords, no message is shown for an empty result; this method runs on
            ' every filter combo change.
            If AllRecordsTable.Rows.Count > 0 Then
                For x = 0 To AllRecordsTable.Rows.Count - 1 Step 1
                    DgvList.Rows.Add()
                    DgvList.Rows(x).Cells(0).Value = AllRecordsTable.Rows(x).Item(1).ToString
                    DgvList.Rows(x).Cells(1).Value = AllRecordsTable.Rows(x).Item(5).ToString
                    DgvList.Rows(x).Cells(2).Value = AllRecordsTable.Rows(x).Item(6).ToString
                    DgvList.Rows(x).Cells(3).Value = AllRecordsTable.Rows(x).Item(9).ToString
                    DgvList.Rows(x).Cells(4).Value = AllRecordsTable.Rows(x).Item(10).ToString
                    DgvList.Rows(x).Cells(5).Value = AllRecordsTable.Rows(x).Item(11).ToString
                    DgvList.Rows(x).Cells(6).Value = AllRecordsTable.Rows(x).Item(14).ToString
                    DgvList.Rows(x).Cells(7).Value = AllRecordsTable.Rows(x).Item(15).ToString
                    DgvList.Rows(x).Cells(8).Value = AllRecordsTable.Rows(x).Item(17).ToString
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

    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        ' Blanking all five filters and calling LoadRecords reloads every record, including rows
        ' whose filter columns are NULL, which FilterRecordsLoad with blank filters would leave
        ' out.
        ComboBoxCountry.Text = Nothing
        ComboBoxGender.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing
        ComboBoxGraded.Text = Nothing

        LoadRecords()
    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        ' Each filter combo routes through this button via PerformClick, so a single change reruns
        ' the full five-way filter with the current text of every box.
        FilterRecordsLoad()
    End Sub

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

    Private Sub DgvList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DgvList.RowsAdded
        Try
            ' RowCount is written on every added row, so during a reload the label follows each
            ' count; any error is ignored.
            ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvList_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DgvList.RowsRemoved
        Try
            ' Mirrors the RowsAdded handler so that clearing the grid also updates the count.
            ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvList.CellMouseDoubleClick
        Try
            ' Cell 7 holds the ID card number; it is placed in the Home form's tool strip box, and
            ' an Enter keystroke is sent to the focused control. With no selected row,
            ' SelectedRows(0) throws and the double click does nothing.
            Home.ToolStriptxtIdCard.Text = DgvList.SelectedRows(0).Cells(7).Value.ToString
            Home.ToolStriptxtIdCard.Focus()
            SendKeys.Send("{Enter}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelPrinterSettings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPrinterSettings.LinkClicked
        If PrintDialogIdCard.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub btnRefreshPreview_Click(sender As Object, e As EventArgs) Handles btnRefreshPreview.Click

        ' Nothing is rendered for an empty grid, because PrintPage reads grid row cells by index.
        If DgvList.RowCount <= 0 Then
            Exit Sub
        End If

        If PrintPreview = False Then
            Exit Sub
        End If

        ' Forces preview mode so the rendered preview holds a single page for the row at the
        ' static counter, not the whole list.
        PrintOutFail = True

        Me.Focus()

        If PreviewPosition = True Then

            ' Checked again here because the printer list may have been empty at startup; without
            ' a printer the preview is not attached.
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                MessageBox.Show("No printers found installed!", "Printer not selected!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The preview control renders printDoc through its BeginPrint and PrintPage handlers.
            PrintPreviewControlPd.Document = printDoc

        End If

    End Sub

    Private Sub printDoc_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        ' Runs before any page, for the preview as well as a real print, and takes the printer
        ' from the combo text; an empty selection cancels the job, preview included.
        If ComboBoxPrinter.Text.Length > 0 Then

            printDoc.PrinterSettings.PrinterName = ComboBoxPrinter.Text

        Else
            MessageBox.Show("Please select a Printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' Draws one staff page per call. In preview mode the loop runs from the static PrintCounter to
    ''' 1, so with the counter at 1 it draws grid row 0 and ends. In print mode each call draws the
    ''' row at PrintCounter and returns with HasMorePages True until the last row. With 3 rows, the
    ''' calls draw rows 0, 1 and 2, and the third call resets the counter to 1.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage

        '--------ID CARD Data--------
        Dim ImgWidth As Integer = My.Settings.IdCardImageWidth
        ' Image size and top margin come from user settings; the same width and height are used
        ' for the front and back scans, whatever their own size.
        Dim ImgHeight As Integer = My.Settings.IdCardImageHeight

        ' Vertical cursor for the whole page; each block below draws at it and then advances it.
        Dim DrawPositionY As Integer = My.Settings.TopMarging

        Try

            Dim DrawString As Drawing.StringFormat
            Dim DrawStringBig As Drawing.StringFormat
            Dim centerX As Integer = 0
            Dim FontName As Drawing.Font
            Dim myImage As Image
            Dim Font10 As Drawing.Font
            Dim pen As Pen
            Dim Font8 As Drawing.Font
            Dim FontHeading As Drawing.Font
            Dim X1 As Integer = 0
            Dim X2 As Integer = 0
            Dim X3 As Integer = 0
            Dim Y1 As Integer = 0
            Dim Y2 As Integer = 0

            Font8 = New Font("Arial Round", 8, FontStyle.Regular)

            DrawStringBig = New System.Drawing.StringFormat()
            ' Far alignment makes text end at the given x and is used for the right-hand header
            ' items and the field labels; Center alignment centres the ' : ' separators and the
            ' footer timestamp on their x.
            DrawStringBig.Alignment = StringAlignment.Far

            DrawString = New Drawing.StringFormat()
            DrawString.Alignment = StringAlignment.Center

            ' Half the paper width in hundredths of an inch; the logo and ID card images are
            ' placed around it. A width of 850 gives 425.
            centerX = printDoc.DefaultPageSettings.PaperSize.Width / 2

            ' Static, so the value survives between PrintPage calls and carries the 1-based row
            ' number from one page event to the next; it is reset to 1 only after the last page of
            ' a full print.
            Static PrintCounter As Integer = 1

            Dim PrintQuantity As Integer = 0
            ' A preview draws one row; a full print sizes the loop and progress bar to every grid
            ' row, and HasMorePages starts False until the end-of-page logic decides otherwise.
            If Me.PrintOutFail = True Then
                PrintQuantity = 1
            Else
                PrintQuantity = DgvList.RowCount
                e.HasMorePages = False
            End If

            pen = New Pen(Brushes.Red)
            pen.Width = 1.0F
            pen.LineJoin = Drawing2D.LineJoin.Round

            ' Progress runs from 0 to the page count; it is reset at the start of each PrintPage
            ' call and set to the counter once the page is drawn.
            ProgressBarPrintStatus.Minimum = 0
            ProgressBarPrintStatus.Maximum = PrintQuantity
            ProgressBarPrintStatus.Value = 0

            ' In print mode, with rows in the grid, each call makes only one pass: the end-of-page
            ' logic returns or exits after the first row.
            For PageLine = PrintCounter To PrintQuantity

                ' Grid rows are zero-based, so counter 1 reads row 0; the counter, not PageLine,
                ' picks the row.
                Dim Stg As Integer = Convert.ToInt32(PrintCounter) - 1

                ' This ID card number is the key for the image, record, salary, increment, advance
                ' and other-charge lookups below.
                StringIdCardNumber = DgvList.Rows(Stg).Cells(7).Value.ToString

                ' Current date and time in the top-right corner, ending 25 units in from the right
                ' edge at y 10.
                e.Graphics.DrawString(Now, Font8, Brushes.DimGray, Val(printDoc.DefaultPageSettings.PaperSize.Width) - 25, 10, DrawStringBig)

                FontHeading = New Drawing.Font("Arial", 12, FontStyle.Regular)

                ' Header lines: with a top margin of 20, the company line sits at 32 (20 + 12) and
                ' the address line at 54 (32 + 12 + 10); the logo then starts at 84.
                DrawPositionY = DrawPositionY + FontHeading.Size
                e.Graphics.DrawString(My.Settings.TblCompanyNameTitle & " " & My.Settings.TblBranchName, FontHeading, Brushes.Black, 50, DrawPositionY)

                ' Right-hand header items end 50 units from the paper's right edge, matching the
                ' 50-unit left indent.
                e.Graphics.DrawString(My.Settings.TblBranchMobileNumber, FontHeading, Brushes.Black, Val(printDoc.DefaultPageSettings.PaperSize.Width) - 50, DrawPositionY, DrawStringBig)

                DrawPositionY = DrawPositionY + (FontHeading.Size + 10)
                e.Graphics.DrawString(My.Settings.TblBranchAddress, FontHeading, Brushes.Black, 50, DrawPositionY)

                e.Graphics.DrawString(My.Settings.TblBranchGmail, FontHeading, Brushes.Black, Val(printDoc.DefaultPageSettings.PaperSize.Width) - 50, DrawPositionY, DrawStringBig)

                DrawPositionY = DrawPositionY + 30

                ' The logo table is read in full only to test for rows, then queried again with a
                ' reader for the first row's CompanyLogo bytes. Any error here is swallowed, so
                ' the page still prints without a logo.
                Try
                    Dim LogoDT As New DataTable
                    Dim reader As OleDb.OleDbDataReader = Nothing
                    ConnectOledb()
                    Dim command As New OleDb.OleDbCommand("SELECT * FROM CompanyLogo", conDBM)
                    Dim Adapter As New OleDb.OleDbDataAdapter(command)
                    LogoDT.Clear()
                    Adapter.Fill(LogoDT)

                    If LogoDT.Rows.Count > 0 Then
                        reader = command.ExecuteReader
                        reader.Read()
                        Dim bytes As Byte() = DirectCast(reader("CompanyLogo"), Byte())
                        Dim ms As New MemoryStream(bytes)
                        Using (ms)
                            myImage = Image.FromStream(ms)

                            ' Drawn 450 wide by 60 high and centred by starting 225 left of
                            ' centerX; with centerX 425 it spans 200 to 650.
                            e.Graphics.DrawImage(myImage, centerX - 225, DrawPositionY, 450, 60)
                            myImage.Dispose()
                        End Using
                    Else
                        myImage = Nothing
                    End If

                    DisConnectOledb()
                Catch ex As Exception

                End Try
                ' A red separator 2 units high across the full paper width, just below the 60-high
                ' logo band; the image block starts 80 below the logo's top.
                e.Graphics.DrawRectangle(pen, New Rectangle(0, DrawPositionY + 60, printDoc.DefaultPageSettings.PaperSize.Width, 2))

                DrawPositionY = DrawPositionY + 80

                ' The combo text chooses the layout: 'Single' centres the front scan alone, and
                ' any other text draws the front and back side by side.
                If ComboBoxSingleDouble.Text = "Single" Then

                    Try

                        DfIdFrontImg = Nothing

                        Dim command As New OleDb.OleDbCommand("select IdCardNumber, IdCardFrontImg from " & DFImagesTable & " where IdCardNumber=?", conDBM)
                        command.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()

                        Dim reader As OleDb.OleDbDataReader = command.ExecuteReader

                        ' When no image row matches, Read returns False and reading the column
                        ' throws, so the catch leaves DfIdFrontImg as Nothing and no image is
                        ' drawn.
                        reader.Read()

                        Dim bytes As Byte() = DirectCast(reader("IdCardFrontImg"), Byte())

                        Dim ms As New MemoryStream(bytes)

                        Using StreamImg As Image = Image.FromStream(ms, True)
                            ' Copying into a new Bitmap gives an image that does not depend on the
                            ' MemoryStream, which GDI+ needs kept open for the life of an image
                            ' loaded from a stream.
                            DfIdFrontImg = New Bitmap(StreamImg)
                        End Using

                        ms.Close()

                        DisConnectOledb()

                    Catch ex As Exception
                        DisConnectOledb()
                        DfIdFrontImg = Nothing
                    End Try

                    If Not DfIdFrontImg Is Nothing Then
                        Using myResizedBitmapFirst As New Bitmap(DfIdFrontImg)
                            ' Centred: with ImgWidth 300 and centerX 425, the front scan starts at
                            ' 275 and ends at 575.
                            Dim FrontFacePageX As Integer = Val(ImgWidth / 2)
                            e.Graphics.DrawImage(myResizedBitmapFirst, centerX - FrontFacePageX, DrawPositionY, ImgWidth, ImgHeight)
                        End Using
                        DfIdFrontImg.Dispose()
                    End If
                Else
                    Try

                        DfIdFrontImg = Nothing
                        DfIdBackImg = Nothing

                        Dim command As New OleDb.OleDbCommand("select IdCardNumber, IdCardFrontImg, IdCardBackImg from " & DFImagesTable & " where IdCardNumber=?", conDBM)
                        command.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()

                        Dim reader As OleDb.OleDbDataReader = command.ExecuteReader

                        ' Both scans come from one row; if either column cannot be read, the catch
                        ' clears both images, so neither face is drawn.
                        reader.Read()

                        Dim bytes As Byte() = DirectCast(reader("IdCardFrontImg"), Byte())

                        Dim ms As New MemoryStream(bytes)

                        Using StreamImgFirst As Image = Image.FromStream(ms, True)
                            DfIdFrontImg = New Bitmap(StreamImgFirst)
                        End Using

                        DfIdBackImg = Nothing

                        ms.Close()

                        Dim bytesSecond As Byte() = DirectCast(reader("IdCardBackImg"), Byte())

                        Dim msSecond As New MemoryStream(bytesSecond)

                        Using StreamImgSecond As Image = Image.FromStream(msSecond, True)
                            DfIdBackImg = New Bitmap(StreamImgSecond)
                        End Using

                        msSecond.Close()

                        reader.Close()

                        DisConnectOledb()

                    Catch ex As Exception

                        DisConnectOledb()

                        DfIdFrontImg = Nothing
                        DfIdBackImg = Nothing

                    End Try

                    If Not DfIdFrontImg Is Nothing Then
                        Using myResizedBitmapFirst As New Bitmap(DfIdFrontImg)
                            ' The front face ends 5 units left of centre and the back face starts
                            ' 5 right of it, leaving a 10-unit gap; with ImgWidth 300 and centerX
                            ' 425 they span 120–420 and 430–730.
                            Dim FrontFacePageX As Integer = Val(ImgWidth) + 5
                            e.Graphics.DrawImage(myResizedBitmapFirst, centerX - FrontFacePageX, DrawPositionY, ImgWidth, ImgHeight)
                        End Using
                        DfIdFrontImg.Dispose()
                    End If

                    If Not DfIdBackImg Is Nothing Then
                        Using myResizedBitmapSecond As New Bitmap(DfIdBackImg)
                            Dim BackFacePageX As Integer = 5
                            e.Graphics.DrawImage(myResizedBitmapSecond, centerX + BackFacePageX, DrawPositionY, ImgWidth, ImgHeight)
                        End Using
                        DfIdBackImg.Dispose()
                    End If

                End If

                ' The step past the images is a fixed 210 units and does not follow ImgHeight.
                DrawPositionY = DrawPositionY + 210

                ' Each field row has a label right-aligned to end at X1 = 270, a ' : ' centred on
                ' 270 and a value starting at X2 = 280. Font10 is created at 14 points, so each
                ' row advances 14 + X3 = 32 units.
                X1 = 270
                X2 = 280
                X3 = 18

                Font10 = New Drawing.Font("Arial Round", 14, FontStyle.Regular)

                ' Each section adds 20 units of spacing before its first row and is drawn only
                ' when its check box is ticked.
                If CheckBoxStaffDetails.Checked = True Then

                    DrawPositionY = DrawPositionY + 20
                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)

                    e.Graphics.DrawString("EMPLOYEE NAME", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    ' The name row combines grid cell 0 with cell 2 in brackets; cells 1, 3 to 5,
                    ' 7 and 8 fill the rows that follow.
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(0).Value.ToString & " , ( " & DgvList.Rows(Stg).Cells(2).Value.ToString & " )", Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("NATIONALITY", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(1).Value.ToString, Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("WORK OF", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(3).Value.ToString & " , " & DgvList.Rows(Stg).Cells(4).Value.ToString, Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("PASSPORT NUMBER", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(5).Value.ToString, Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("ID-CARD NUMBER", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(7).Value.ToString, Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("STATUS", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(DgvList.Rows(Stg).Cells(8).Value.ToString, Font10, Brushes.Black, X2, DrawPositionY)
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("WORK EXPERIENCE", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)

                    ' Filled by the record lookup below and printed on the MOBILE NUMBER row after
                    ' the experience row.
                    Dim MobileNumber As String = Nothing

                    Try

                        Dim MobileNumberColumn As String = Nothing
                        Dim JoinDate As Date

                        Dim TbCommand As New OleDb.OleDbCommand("select MobileNumber, JoinDate, IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=?", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        Dim T_Data As New DataTable
                        T_Data.Clear()
                        ConnectOledb()
                        T_Data.Load(TbCommand.ExecuteReader)
                        DisConnectOledb()

                        If T_Data.Rows.Count > 0 Then

                            MobileNumber = T_Data.Rows(0).Item(0).ToString

                            ' A NULL or non-date JoinDate fails this assignment and sends the row
                            ' to the placeholder text in the catch.
                            JoinDate = T_Data.Rows(0).Item(1)

                            ' DateDiff with months counts calendar-month boundaries and ignores
                            ' the day; years are RoundDown of months / 12, and months are the
                            ' remainder. For 27 months, if RoundDown gives 2, the text is '2 Years
                            ' , 3 Months '. A zero years value prints months only, and a zero
                            ' remainder prints years only.
                            Dim TotalYearsCount As Integer = RoundDown(DateDiff(DateInterval.Month, JoinDate, Now) / 12)

                            Dim TotalMonthsCount As Integer = DateDiff(DateInterval.Month, JoinDate, Now) - (TotalYearsCount * 12)

                            If TotalYearsCount <= 0 Then
                                MobileNumberColumn = TotalMonthsCount & " Months Only"
                            Else
                                If TotalMonthsCount <= 0 Then
                                    MobileNumberColumn = TotalYearsCount & " Years "
                                Else
                                    MobileNumberColumn = TotalYearsCount & " Years , " & TotalMonthsCount & " Months "
                                End If
                            End If

                        End If

                        ' With no matching record, JoinDate keeps the default Date value and the
                        ' bracketed part is empty.
                        e.Graphics.DrawString(JoinDate & " , ( " & MobileNumberColumn & " )", Font10, Brushes.Black, X2, DrawPositionY)

                    Catch ex As Exception
                        e.Graphics.DrawString("00/00/0000 , NULL", Font10, Brushes.Black, X2, DrawPositionY)
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("MOBILE NUMBER", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(MobileNumber, Font10, Brushes.Black, X2, DrawPositionY)

                End If

                If CheckBoxSalaryDetails.Checked = True Then

                    DrawPositionY = DrawPositionY + 20

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("BASIC SALARY", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim BasicSalary As Double = 0.0

                    Try

                        Dim TbCommand As New OleDb.OleDbCommand("select IdCardNumber, BasicSalary from " & DFBasicSalaryTableName & " where IdCardNumber=?", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()

                        Dim reader As OleDb.OleDbDataReader = TbCommand.ExecuteReader

                        reader.Read()

                        ' With no salary row, Read returns False, HasRows is False and 0.000 OMR
                        ' is printed; if the query throws, nothing is drawn on this row.
                        If reader.HasRows Then
                            BasicSalary = reader("BasicSalary")
                        End If

                        DisConnectOledb()

                        ' Amounts print with three decimals and the OMR suffix, so 250 becomes
                        ' '250.000 OMR'.
                        e.Graphics.DrawString(Format(Val(BasicSalary), "0.000") & " OMR", Font10, Brushes.Black, X2, DrawPositionY)

                    Catch ex As Exception
                        BasicSalary = 0
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("TOTAL INCREASE", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim TotalIncreaseAmount As Double = 0.0

                    Try

                        Dim T_Data As New DataTable
                        Dim TbCommand As New OleDb.OleDbCommand("select IdCardNumber, IncrementAmount from " & DFIncrementSalaryTableName & " where IdCardNumber=?", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()
                        T_Data.Load(TbCommand.ExecuteReader)
                        DisConnectOledb()

                        ' Every increment row for the card is summed; any failure sets the total
                        ' to 0 and leaves this row blank.
                        If T_Data.Rows.Count > 0 Then
                            For x = 0 To T_Data.Rows.Count - 1 Step 1
                                TotalIncreaseAmount = TotalIncreaseAmount + T_Data.Rows(x).Item(1)
                            Next
                        End If

                        e.Graphics.DrawString(Format(Val(TotalIncreaseAmount), "0.000") & " OMR", Font10, Brushes.Black, X2, DrawPositionY)

                    Catch ex As Exception
                        TotalIncreaseAmount = 0.0
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("LAST INCREASE", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim StaffLastDedectAmoutn As Double = 0

                    Try

                        Dim LastIncreaseDate As Date

                        Dim T_Data As New DataTable
                        ' Sorted by IncrementDate ascending, so the last row is the most recent
                        ' increase; rows with equal dates come in the order the database returns
                        ' them.
                        Dim TbCommand As New OleDb.OleDbCommand("select IdCardNumber, IncrementDate, IncrementAmount from " & DFIncrementSalaryTableName & " where IdCardNumber=? order by IncrementDate ASC", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        T_Data.Load(TbCommand.ExecuteReader)
                        DisConnectOledb()

                        If T_Data.Rows.Count > 0 Then
                            StaffLastDedectAmoutn = T_Data.Rows(T_Data.Rows.Count - 1).Item(2)
                            LastIncreaseDate = T_Data.Rows(T_Data.Rows.Count - 1).Item(1)
                            e.Graphics.DrawString(Format(Val(StaffLastDedectAmoutn), "0.000") & " OMR , " & LastIncreaseDate, Font10, Brushes.Black, X2, DrawPositionY)
                        Else

                            ' With no increments, the row shows 0.000 OMR and a zero-date
                            ' placeholder.
                            e.Graphics.DrawString(Format(Val(StaffLastDedectAmoutn), "0.000") & " OMR , " & "00/00/0000", Font10, Brushes.Black, X2, DrawPositionY)

                        End If

                    Catch ex As Exception
                        StaffLastDedectAmoutn = 0
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("NET SALARY", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    ' Drawn outside any Try, so NET SALARY always appears. It is basic plus total
                    ' increase, with each part 0 when its lookup failed; basic 250 with increases
                    ' 20 and 15 prints '285.000 OMR'.
                    e.Graphics.DrawString(Format(Val(TotalIncreaseAmount + BasicSalary), "0.000") & " OMR", Font10, Brushes.Black, X2, DrawPositionY)

                End If

                If CheckBoxAdvanceDetails.Checked = True Then

                    DrawPositionY = DrawPositionY + 20

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)
                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("TOTAL ADVANCE", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim StaffTotalAdvncAmout As Double = 0
                    Dim StaffLastDeductAmount As Double = 0

                    Try

                        Dim AdvanceData As New DataTable

                        Dim TbCommand As New OleDb.OleDbCommand("select IdCardNumber, AdvanceAmount from " & DFAdvanceTableName & " where IdCardNumber=?", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()
                        AdvanceData.Load(TbCommand.ExecuteReader)
                        DisConnectOledb()

                        ' Positive amounts count as advances given, and zero and negative amounts
                        ' count as deductions. Rows +100, +50 and -30 print '150.000 - 30.000 =
                        ' 120.000 OMR'.
                        If AdvanceData.Rows.Count > 0 Then
                            For x = 0 To AdvanceData.Rows.Count - 1 Step 1
                                If AdvanceData.Rows(x).Item(1) > 0 Then
                                    StaffTotalAdvncAmout = StaffTotalAdvncAmout + AdvanceData.Rows(x).Item(1)
                                Else
                                    StaffLastDeductAmount = StaffLastDeductAmount + AdvanceData.Rows(x).Item(1)
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        StaffTotalAdvncAmout = 0
                        StaffLastDeductAmount = 0
                    End Try

                    ' The subtraction shown uses the absolute deduction total, while the result
                    ' adds the signed total, so both forms give the same outstanding balance.
                    e.Graphics.DrawString(Format(Val(StaffTotalAdvncAmout), "0.000") & " - " & Format(Val(Math.Abs(StaffLastDeductAmount)), "0.000") & " = " & Format(Val(StaffTotalAdvncAmout + StaffLastDeductAmount), "0.000") & " OMR", Font10, Brushes.Black, X2, DrawPositionY)

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)
                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("LAST DEDUCTION", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim StaffTotalAdvnc As Double = 0.0
                    Dim StaffaDvcDedectAmoutn As String = Nothing

                    Try

                        Dim LastAdvanceDate As Date

                        Dim Adv_Data As New DataTable
                        Dim command As New OleDb.OleDbCommand("select IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy from " & DFAdvanceTableName & " where IdCardNumber=? order by AdvanceDate ASC", conDBM)
                        command.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        Adv_Data.Load(command.ExecuteReader)
                        DisConnectOledb()

                        If Adv_Data.Rows.Count > 0 Then

                            ' Walks the rows in date order and keeps the last negative one, giving
                            ' the latest deduction, its date and its ApprovedBy value; the amount
                            ' prints with its minus sign, e.g. '-30.000 OMR'. If rows exist but
                            ' none is negative, 0.000 is printed with the default Date value.
                            For xy = 0 To Adv_Data.Rows.Count - 1 Step 1

                                If Val(Adv_Data.Rows(xy).Item(2)) < 0 Then
                                    LastAdvanceDate = Adv_Data.Rows(xy).Item(1)
                                    StaffTotalAdvnc = Adv_Data.Rows(xy).Item(2)
                                    StaffaDvcDedectAmoutn = Adv_Data.Rows(xy).Item(3)
                                End If

                            Next

                            e.Graphics.DrawString(Format(Val(StaffTotalAdvnc), "0.000") & " OMR , " & LastAdvanceDate, Font10, Brushes.Black, X2, DrawPositionY)
                        Else

                            e.Graphics.DrawString("0.000 OMR , 00/00/0000", Font10, Brushes.Black, X2, DrawPositionY)

                        End If

                    Catch ex As Exception
                        StaffTotalAdvnc = 0.0
                        e.Graphics.DrawString("0.000 OMR , 00/00/0000", Font10, Brushes.Black, X2, DrawPositionY)
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("DEDUCTED BY", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    ' Shows the ApprovedBy value of the latest deduction, held in
                    ' StaffaDvcDedectAmoutn; it stays Nothing when no deduction was found.
                    e.Graphics.DrawString(StaffaDvcDedectAmoutn, Font10, Brushes.Black, X2, DrawPositionY)

                End If

                If CheckBoxOtherCharges.Checked = True Then

                    DrawPositionY = DrawPositionY + 20
                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("TOTAL OTHER CHARGE", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim StaffTotalOtherChargeCredit As Double = 0
                    Dim StaffTotalOtherChargeDebit As Double = 0

                    Try

                        Dim OtherChargeData As New DataTable

                        Dim TbCommand As New OleDb.OleDbCommand("select IdCardNumber, DeductionAmount from " & DFOtherChargeTableName & " where IdCardNumber=?", conDBM)
                        TbCommand.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)

                        ConnectOledb()
                        OtherChargeData.Load(TbCommand.ExecuteReader)
                        DisConnectOledb()

                        ' Same split as the advance section: positive DeductionAmount values sum
                        ' as charges and zero or negative values as deductions, printed as charges
                        ' minus absolute deductions equals their signed sum.
                        If OtherChargeData.Rows.Count > 0 Then
                            For x = 0 To OtherChargeData.Rows.Count - 1 Step 1
                                If OtherChargeData.Rows(x).Item(1) > 0 Then
                                    StaffTotalOtherChargeCredit = StaffTotalOtherChargeCredit + OtherChargeData.Rows(x).Item(1)
                                Else
                                    StaffTotalOtherChargeDebit = StaffTotalOtherChargeDebit + OtherChargeData.Rows(x).Item(1)
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        StaffTotalOtherChargeCredit = 0
                        StaffTotalOtherChargeDebit = 0
                    End Try

                    e.Graphics.DrawString(Format(Val(StaffTotalOtherChargeCredit), "0.000") & " - " & Format(Val(Math.Abs(StaffTotalOtherChargeDebit)), "0.000") & " = " & Format(Val(StaffTotalOtherChargeCredit + StaffTotalOtherChargeDebit), "0.000") & " OMR", Font10, Brushes.Black, X2, DrawPositionY)

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)
                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("LAST DEDUCTION", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    Dim OtherChargeLastAmount As Double = 0.0
                    Dim OtherChargeLastApprovedBy As String = Nothing

                    Try

                        Dim LastOtherChargeDate As Date
                        Dim OtherCharge_Data As New DataTable
                        Dim command As New OleDb.OleDbCommand("select IdCardNumber, DeductionDate, DeductionAmount, ApprovedBy from " & DFOtherChargeTableName & " where IdCardNumber=? order by DeductionDate ASC", conDBM)
                        command.Parameters.AddWithValue("@IdCardNumber", StringIdCardNumber)
                        ConnectOledb()
                        OtherCharge_Data.Load(command.ExecuteReader)
                        DisConnectOledb()

                        If OtherCharge_Data.Rows.Count > 0 Then

                            ' Keeps the last negative DeductionAmount in date order, along with
                            ' its date and ApprovedBy, as the advance section does.
                            For xy = 0 To OtherCharge_Data.Rows.Count - 1 Step 1

                                If Val(OtherCharge_Data.Rows(xy).Item(2)) < 0 Then
                                    LastOtherChargeDate = OtherCharge_Data.Rows(xy).Item(1)
                                    OtherChargeLastAmount = OtherCharge_Data.Rows(xy).Item(2)
                                    OtherChargeLastApprovedBy = OtherCharge_Data.Rows(xy).Item(3)
                                End If

                            Next

                            e.Graphics.DrawString(Format(Val(OtherChargeLastAmount), "0.000") & " OMR , " & LastOtherChargeDate, Font10, Brushes.Black, X2, DrawPositionY)
                        Else

                            e.Graphics.DrawString("0.000 OMR , 00/00/0000", Font10, Brushes.Black, X2, DrawPositionY)

                        End If

                    Catch ex As Exception
                        OtherChargeLastAmount = 0
                        e.Graphics.DrawString("0.000 OMR , 00/00/0000", Font10, Brushes.Black, X2, DrawPositionY)
                    End Try

                    DrawPositionY = DrawPositionY + (Font10.Size + X3)

                    e.Graphics.DrawString(" : ", Font10, Brushes.Black, X1, DrawPositionY, DrawString)
                    e.Graphics.DrawString("DEDUCTED BY", Font10, Brushes.Black, X1, DrawPositionY, DrawStringBig)
                    e.Graphics.DrawString(OtherChargeLastApprovedBy, Font10, Brushes.Black, X2, DrawPositionY)
                End If

                ' The closing red line sits 60 units below the last drawn row, and the centred
                ' timestamp 70 below it.
                e.Graphics.DrawRectangle(pen, New Rectangle(0, DrawPositionY + 60, printDoc.DefaultPageSettings.PaperSize.Width, 2))

                DrawPositionY = DrawPositionY + 70

                e.Graphics.DrawString(Now, Font10, Brushes.Gray, centerX, DrawPositionY, DrawString)
                ' Per-page fonts are disposed here; Font8 and the pen are shared by the loop and
                ' disposed only when the call ends, on either exit path.
                FontHeading.Dispose()
                Font10.Dispose()

                ProgressBarPrintStatus.Value = PrintCounter

                ' Full-print paging: once the counter reaches the row count this is the last page,
                ' so HasMorePages stays False and the counter resets to 1 for the next job.
                ' Otherwise the next call draws row PageLine + 1, and this handler returns at
                ' once, skipping the progress refresh and the Me.Show below.
                If PrintOutFail = False Then

                    If DgvList.RowCount > 0 Then

                        If PrintCounter >= DgvList.RowCount Then
                            e.HasMorePages = False
                            PrintCounter = 1
                            Exit For
                        Else

                            e.HasMorePages = True
                            PrintCounter = PageLine + 1
                            Font8.Dispose()
                            pen.Dispose()
                            Return
                        End If

                    End If

                End If

                Me.Refresh()
                ProgressBarPrintStatus.Refresh()

            Next

            Font8.Dispose()
            pen.Dispose()

        Catch ex As Exception

            ' Any error not caught by a section ends the page with this message; the static
            ' counter keeps its value in that case.
            MessageBox.Show("Staff Bio Printing Error Found!", "Print Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        ' Reached on the last page of a full print or after an error; a preview call resets the
        ' progress bar to 0 instead.
        If PrintOutFail = False Then

            Me.Show()

        Else
            ProgressBarPrintStatus.Value = 0
        End If

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        If DgvList.RowCount <= 0 Then
            Exit Sub
        End If

        If PrintPreview = False Then
            Exit Sub
        End If

        ' Refreshing first puts the document back in preview mode and re-attaches it to the
        ' preview control before the confirmation appears. PrintOutFail is switched to False only
        ' after the user agrees, so declining leaves preview mode in place.
        btnRefreshPreview.PerformClick()

        Dim dig As New DialogResult

        ' The page count shown equals the grid row count, because a full print draws one page per
        ' row.
        dig = MessageBox.Show("Do you want to " & DgvList.RowCount & " Page print Out?", "Printing ID Card", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If dig = vbNo Then
            Exit Sub
        End If
        Me.PrintOutFail = False

        ' The preview control leaves its controller on the document; this prints to the printer.
        printDoc.PrintController = New Printing.StandardPrintController
        ' Print raises BeginPrint, which applies the chosen printer or cancels, then raises
        ' PrintPage once per row.
        printDoc.Print()

    End Sub

    Private Sub ComboBoxSingleDouble_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSingleDouble.SelectedIndexChanged
        ' Layout changes re-render the preview so the Single or side-by-side image layout can be
        ' checked.
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub txtSinglePageQuantity_ValueChanged(sender As Object, e As EventArgs)
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub CheckBoxCenterMarging_CheckedChanged(sender As Object, e As EventArgs)
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub ComboBoxPrinter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPrinter.SelectedIndexChanged
        ' A new printer choice refreshes the preview; BeginPrint applies ComboBoxPrinter's text to
        ' printDoc.
        btnRefreshPreview.PerformClick()
    End Sub
End Class

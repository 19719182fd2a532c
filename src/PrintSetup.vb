' Lets the user pick a printer, paper size, orientation, margins and copy count, then lays out
' copies of one staff document image on a single page and shows it in a preview control before
' printing. A load timer fills the printer and paper lists and opens the form as a dialog, and a
' second timer turns centering on and draws the first preview. Preview redraws only happen once
' the PreviewPosition flag is set. Every change of a list, check box or margin ends in a click on
' the refresh button, which re-renders through the shared printDoc, whose BeginPrint applies page
' settings and whose PrintPage computes the grid and draws.
Imports System.Drawing.Printing
Public Class PrintSetup
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub PrintSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Fills the printer list from the installed printers, reselects the printer saved in settings,
    ''' then reloads paper sizes for it. Any exception is swallowed by the empty Catch, leaving the
    ''' lists as far as they got.
    ''' </summary>
    Public Sub LoadPrintersName()
        Try
            Dim printDoc As New PrintDocument
            Dim intial As String

            ComboBoxPrintersNameS.Items.Clear()            ' Loads the list of printers available on the System

            For Each intial In PrinterSettings.InstalledPrinters
                ComboBoxPrintersNameS.Items.Add(intial)
            Next

            ' An empty saved name keeps the list's current selection; otherwise the list text is
            ' set to the saved name, which LoadPaperSize then reads back as the printer to query.
            If My.Settings.PrinterName.Length > 0 Then
                ComboBoxPrintersNameS.Text = My.Settings.PrinterName
            End If
            LoadPaperSize()

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Points the shared printDoc at the printer named in the list and copies its paper size names
    ''' into the paper list in the collection's own order. BeginPrint later indexes PaperSizes by
    ''' the list's SelectedIndex, so keeping this order, and rerunning this after every printer
    ''' change, keeps the list and the collection matched.
    ''' </summary>
    Public Sub LoadPaperSize()
        Dim s As Object
        ComboBoxPaperSize.Items.Clear()
        printDoc.PrinterSettings.PrinterName = ComboBoxPrintersNameS.Text

        For Each s In printDoc.PrinterSettings.PaperSizes

            ComboBoxPaperSize.Items.Add(s.PaperName)
        Next
        SelectPaperSizeAuto()
    End Sub

    ''' <summary>
    ''' Selects the entry named exactly A4 if the printer offers one, otherwise leaves the selection
    ''' as it is, then shows the saved margins and asks for a fresh preview. That refresh does
    ''' nothing until PreviewPosition is set, so during the first load this only fills the fields.
    ''' </summary>
    Public Sub SelectPaperSizeAuto()
        Dim SelectPaperSize As String
        Dim Item As String
        Dim Count As Integer

        If ComboBoxPaperSize.Items.Count > 0 Then

            SelectPaperSize = "A4"
            Item = Nothing

            For Count = 0 To ComboBoxPaperSize.Items.Count - 1

                Item = ComboBoxPaperSize.Items(Count)
                Item.Trim()

                If Item = SelectPaperSize Then
                    ComboBoxPaperSize.Text = "A4"
                    Exit For
                End If

            Next
        End If
        txtRight.Text = My.Settings.RighMarging
        txtLeft.Text = My.Settings.LeftMarging
        txtTop.Text = My.Settings.TopMarging
        txtBottom.Text = My.Settings.BottomMarging

        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' Saves the four margins from their text boxes. An empty box compares equal to Nothing in
    ''' Visual Basic, so it is first set to 0 and stored as 0. After saving, the boxes are refilled
    ''' from settings so they show the stored numbers, and the preview is redrawn, since PrintPage
    ''' reads margins straight from settings.
    ''' </summary>
    Private Sub btnSaveMarging_Click(sender As Object, e As EventArgs) Handles btnSaveMarging.Click
        If txtRight.Text = Nothing Then
            txtRight.Text = 0
        End If
        My.Settings.RighMarging = CDbl(txtRight.Text)

        If txtLeft.Text = Nothing Then
            txtLeft.Text = 0
        End If
        My.Settings.LeftMarging = CDbl(txtLeft.Text)

        If txtTop.Text = Nothing Then
            txtTop.Text = 0
        End If
        My.Settings.TopMarging = CDbl(txtTop.Text)

        If txtBottom.Text = Nothing Then
            txtBottom.Text = 0
        End If
        My.Settings.BottomMarging = CDbl(txtBottom.Text)

        My.Settings.Save()
        txtRight.Text = My.Settings.RighMarging
        txtLeft.Text = My.Settings.LeftMarging
        txtTop.Text = My.Settings.TopMarging
        txtBottom.Text = My.Settings.BottomMarging
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' Re-renders the preview once PreviewPosition is set. Giving the preview control the shared
    ''' printDoc and invalidating it makes the control run the document again, raising BeginPrint
    ''' and PrintPage, so every setting is read fresh from the form. Before the load timer sets the
    ''' flag this does nothing, which keeps the refresh calls made while the lists fill from drawing
    ''' early.
    ''' </summary>
    Private Sub btnRefreshPreview_Click(sender As Object, e As EventArgs) Handles btnRefreshPreview.Click
        Me.Focus()

        If PreviewPosition = True Then
            If ComboBoxPrintersNameS.Text = Nothing Then
                MsgBox("Printer Not Selected!")
                Exit Sub
            End If

            ' The printer is reassigned here because the list text may have changed since
            ' LoadPaperSize last ran.
            printDoc.PrinterSettings.PrinterName = ComboBoxPrintersNameS.Text

            PrintPreviewControlPd.Document = printDoc
            PrintPreviewControlPd.InvalidatePreview()
        End If
    End Sub
    ''' <summary>
    ''' The one document shared by preview and real printing; WithEvents wires its BeginPrint and
    ''' PrintPage handlers below, which hold all page logic.
    ''' </summary>
    Private WithEvents printDoc As New PrintDocument
    Private pSelectedSize As PaperSize
    ''' <summary>
    ''' Copies the form's choices into the document's settings before each render or print run. The
    ''' paper size is looked up by the list's SelectedIndex in the printer's own PaperSizes, so it
    ''' matches only while the list was filled from that printer; with nothing selected the index is
    ''' -1, the lookup throws, and the Catch shows the message with the later settings left
    ''' unapplied.
    ''' </summary>
    Private Sub printDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        Try
            printDoc.DefaultPageSettings.PaperSize = printDoc.PrinterSettings.PaperSizes(ComboBoxPaperSize.SelectedIndex)
            If ComboBoxOrientation.Text = "Landscape Orientation" Then
                printDoc.DefaultPageSettings.Landscape = True
            Else
                printDoc.DefaultPageSettings.Landscape = False
            End If
            ' An empty quantity leaves Copies unchanged. Otherwise text such as 2.5 passes the
            ' CDbl test and CInt rounds it to 2; zero or a negative value leaves Copies unchanged,
            ' and text that is not a number throws into the Catch.
            If txtPaperQty.Text = "" Then
            Else
                If CDbl(txtPaperQty.Text) > 0 Then
                    printDoc.PrinterSettings.Copies = CInt(txtPaperQty.Text)
                End If
            End If

            ' Color is set on the document and on the preview's document; after a refresh has run
            ' these are the same printDoc object.
            If CheckBoxBlack.Checked = True Then
                printDoc.DefaultPageSettings.Color = False
                PrintPreviewControlPd.Document.DefaultPageSettings.Color = False
            Else
                printDoc.DefaultPageSettings.Color = True
                PrintPreviewControlPd.Document.DefaultPageSettings.Color = True
            End If
        Catch eme As System.Exception
            MsgBox("Printing Error Found!" + vbCrLf + eme.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the only page of each run; HasMorePages is never set, so the run ends after this page.
    ''' It picks the image size from settings by document name, works out how many copies fit across
    ''' and down, limits the copy spinner to that count, draws a header with the record's name, card
    ''' number and the current time, then draws copies left to right and row by row until the
    ''' requested number is reached.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage
        Dim PrintableWidth As Integer = 0
        Dim PrintableHeight As Integer = 0
        Dim ImgWidth As Integer = 0
        Dim ImgHeight As Integer = 0
        ' The first row starts 10 below the top margin; the Double sum is converted to Integer
        ' with banker's rounding, so a top margin of 20.5 gives 30.
        Dim RowTop As Integer = (My.Settings.TopMarging + 10)
        Dim ColumnLeft As Integer = CInt(My.Settings.LeftMarging)
        Dim NumberColumns As Integer = 0
        Dim NumberRows As Integer = 0
        Try

            ' Front and back variants of passports and ID cards share one size setting. Any other
            ' document name beeps, asks for a choice and leaves the page blank, without even the
            ' header.
            If ComboBoxDocumentName.Text = "Staff Image" Then
                ImgWidth = My.Settings.StaffImageWidth
                ImgHeight = My.Settings.StaffImageHeight
            ElseIf ComboBoxDocumentName.Text = "Other Image" Then
                ImgWidth = My.Settings.OtherImageWidth
                ImgHeight = My.Settings.OtherImageHeight
            ElseIf ComboBoxDocumentName.Text = "Passport Front Image" Then
                ImgWidth = My.Settings.PassportImageWidth
                ImgHeight = My.Settings.PassportImageHeight
            ElseIf ComboBoxDocumentName.Text = "Passport Back Image" Then
                ImgWidth = My.Settings.PassportImageWidth
                ImgHeight = My.Settings.PassportImageHeight
            ElseIf ComboBoxDocumentName.Text = "ID Card Front Image" Then
                ImgWidth = My.Settings.IdCardImageWidth
                ImgHeight = My.Settings.IdCardImageHeight
            ElseIf ComboBoxDocumentName.Text = "ID Card Back Image" Then
                ImgWidth = My.Settings.IdCardImageWidth
                ImgHeight = My.Settings.IdCardImageHeight
            Else
                Media.SystemSounds.Beep.Play()
                MsgBox("Please Select First Which Document Print?")
                Exit Sub
            End If

            ' HorizontalSpace is the 10-unit gap used both between columns and between rows. In
            ' double mode VerticalSpace is the offset from a front copy down to its back copy.
            Dim VerticalSpace As Integer = 0
            Dim HorizontalSpace As Integer = 10
            Dim CopyQty As Integer = 1

            If printDoc.DefaultPageSettings.Landscape = True Then
                ' PaperSize always reports portrait width and height, so in landscape Height is
                ' the distance across the page. Sizes and margins are in hundredths of an inch: A4
                ' is 827 wide, so with left and right margins of 20 PrintableWidth is 787.
                PrintableWidth = printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.LeftMarging + My.Settings.RighMarging)
                PrintableHeight = printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.TopMarging + My.Settings.BottomMarging)

                ' Single mode fits one image per slot. Landscape double mode reserves two image
                ' heights and a gap per slot so a back copy fits under each front copy: with
                ' ImgHeight 200 each row needs 410 plus the 10 row gap, 420 in all.
                If ComboBoxSingleDouble.Text = "Single" Then

                    VerticalSpace = Val(ImgWidth + HorizontalSpace)

                    NumberColumns = RoundDown(PrintableWidth / Val(ImgWidth + HorizontalSpace))

                    NumberRows = RoundDown(PrintableHeight / Val(ImgHeight + HorizontalSpace))
                Else
                    Dim setImgHeight As Integer = ImgHeight * 2 + HorizontalSpace
                    NumberColumns = RoundDown(PrintableWidth / Val(ImgWidth + HorizontalSpace))

                    NumberRows = RoundDown(PrintableHeight / Val(setImgHeight + HorizontalSpace))

                    VerticalSpace = Val(ImgHeight + HorizontalSpace)
                End If
            Else
                ' Portrait uses the paper's width and height as they are.
                PrintableWidth = printDoc.DefaultPageSettings.PaperSize.Width - Val(My.Settings.LeftMarging + My.Settings.RighMarging)
                PrintableHeight = printDoc.DefaultPageSettings.PaperSize.Height - Val(My.Settings.TopMarging + My.Settings.BottomMarging)

                If ComboBoxSingleDouble.Text = "Single" Then

                    VerticalSpace = Val(ImgWidth + HorizontalSpace)

                    NumberColumns = RoundDown(PrintableWidth / Val(ImgWidth + HorizontalSpace))

                    NumberRows = RoundDown(PrintableHeight / Val(ImgHeight + HorizontalSpace))
                Else
                    ' Portrait double mode counts single-height rows and then halves them with
                    ' integer division so each front-and-back pair takes two rows: 7 rows that fit
                    ' give 3 pairs, and 1 gives 0.
                    NumberColumns = RoundDown(PrintableWidth / Val(ImgWidth + HorizontalSpace))

                    NumberRows = RoundDown(PrintableHeight / Val(ImgHeight + HorizontalSpace))

                    VerticalSpace = Val(ImgHeight + HorizontalSpace)

                    NumberRows = NumberRows \ 2
                End If
            End If

            ' CopyQty is how many slots fit on the page. A spinner value above it is reset to 1
            ' before the maximum is lowered, and the maximum never drops below 1, so with no room
            ' at all one copy can still be requested.
            CopyQty = NumberColumns * NumberRows
            If CDec(txtSinglePageQuantity.Value) > CopyQty Then
                txtSinglePageQuantity.Value = 1
            End If
            If CopyQty <= 1 Then
                txtSinglePageQuantity.Maximum = 1
            Else
                txtSinglePageQuantity.Maximum = CopyQty
            End If
            Dim StopFlag As Integer = 0
            Dim TotalColumn As Integer = 0

            ' TotalColumn is the total number of copies to draw, not a column count; a spinner at
            ' 0 still draws one. StopFlag counts slots drawn so far and ends drawing when it
            ' reaches this number.
            If txtSinglePageQuantity.Value = 0 Then
                TotalColumn = 1
            Else
                TotalColumn = CInt(txtSinglePageQuantity.Value)
            End If

            Dim HorizontalMove As Integer = 0

            ' When centering is on, HorizontalMove is added to every x position. A single copy is
            ' centered on one image width; more copies are centered as a whole row of
            ' NumberColumns images.
            If CheckBoxCenterMarging.Checked = True Then
                ' Example: PrintableWidth 787 and ImgWidth 250 with 3 columns give a row width of
                ' 3 times 250 plus 2 gaps of 10, which is 770, so the leftover 17 is halved to 8.5
                ' and CInt rounds it to 8. A single copy leaves 537, which gives 268.
                Dim realWs As Integer = 0

                If TotalColumn = 1 Then
                    realWs = 1
                Else
                    realWs = NumberColumns
                End If

                Dim TotalWidthSheet As Integer = ImgWidth * realWs
                Dim PaperWidth1 As Integer = PrintableWidth
                Dim PaperHeigth1 As Integer = PrintableHeight

                If ComboBoxSingleDouble.Text = "Single" Then
                    Dim TotalTaperMove As Integer = PaperWidth1 - Val(TotalWidthSheet + (realWs - 1) * HorizontalSpace)
                    HorizontalMove = CInt(TotalTaperMove / 2)

                Else
                    If printDoc.DefaultPageSettings.Landscape = True Then
                        ' In landscape double mode a passport's back copy sits under its front,
                        ' so the row width is the same as for the other images.
                        If ComboBoxDocumentName.Text = "Passport Front Image" Or ComboBoxDocumentName.Text = "Passport Back Image" Then
                            Dim TotalTaperMove As Integer = PaperWidth1 - Val(TotalWidthSheet + (realWs - 1) * HorizontalSpace)
                            HorizontalMove = CInt(TotalTaperMove / 2)
                        Else
                            Dim TotalTaperMove As Integer = PaperWidth1 - Val(TotalWidthSheet + (realWs - 1) * HorizontalSpace)
                            HorizontalMove = CInt(TotalTaperMove / 2)
                        End If
                    Else
                        Dim TotalTaperMove As Integer = PaperWidth1 - Val(TotalWidthSheet + (realWs - 1) * HorizontalSpace)
                        HorizontalMove = CInt(TotalTaperMove / 2)
                    End If


                End If
            End If
            ' Images come from the staff form or the all-records form, depending on which of the
            ' two flags is set; if neither or both are set every image stays Nothing and the page
            ' shows only the header.
            Dim ImgStaff As Image = Nothing
            Dim ImgFrontCard As Image = Nothing
            Dim ImgBackCard As Image = Nothing
            Dim ImgPassportFront As Image = Nothing
            Dim ImgPassportBack As Image = Nothing
            Dim ImgOther As Image = Nothing
            If AllRecordsPrintSend = False And StaffRecordsPrintSend = True Then
                ImgStaff = My.Forms.StaffImagesForm.PictureBoxEmployee.Image
                ImgFrontCard = My.Forms.StaffImagesForm.PictureBoxIdCardFront.Image
                ImgBackCard = My.Forms.StaffImagesForm.PictureBoxIdCardBack.Image
                ImgPassportFront = My.Forms.StaffImagesForm.PictureBoxPassportFront.Image
                ImgPassportBack = My.Forms.StaffImagesForm.PictureBoxPassportBack.Image
                ImgOther = My.Forms.StaffImagesForm.PictureBoxOther.Image
            ElseIf AllRecordsPrintSend = True And StaffRecordsPrintSend = False Then
                ImgStaff = My.Forms.AllImagesRecords.PictureBoxEmployee.Image
                ImgFrontCard = My.Forms.AllImagesRecords.PictureBoxIdCardFront.Image
                ImgBackCard = My.Forms.AllImagesRecords.PictureBoxIdCardBack.Image
                ImgPassportFront = My.Forms.AllImagesRecords.PictureBoxPassportFront.Image
                ImgPassportBack = My.Forms.AllImagesRecords.PictureBoxPassportBack.Image
                ImgOther = My.Forms.AllImagesRecords.PictureBoxOther.Image
            Else

            End If

            ' The header font is created per page and disposed after the two header strings are
            ' drawn; sf right-aligns the time string so it ends at its x position.
            Dim font As Font = New Font("Arial Round", 8, FontStyle.Regular)
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Far
            Dim halfpagex As Integer = PrintableHeight / 2
            Dim marginRight As Integer
            marginRight = printDoc.DefaultPageSettings.Margins.Right
            Dim ContentText As String = Nothing
            ' The header text is the staff name and ID card number of the record whose card number
            ' equals LiveIdCardNo, joined as name | number. No match gives Empty and any database
            ' error gives Null, so a failed lookup never stops the images from drawing.
            Try 'Try To load Content data from Database
                Dim tbl As New DataTable
                Dim cmd As OleDb.OleDbCommand
                ConnectOledb()

                cmd = New OleDb.OleDbCommand("select ID, StaffName,IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=? ", conDBM)
                ' OleDb placeholders are positional, so this single parameter fills the one ?; a
                ' Nothing card number is sent as an empty string.
                cmd.Parameters.AddWithValue("?", If(LiveIdCardNo, ""))
                tbl.Clear()
                tbl.Load(cmd.ExecuteReader)
                DisConnectOledb()
                If tbl.Rows.Count > 0 Then
                    ContentText = tbl.Rows(0).Item(1) & " | " & tbl.Rows(0).Item(2)
                Else
                    ContentText = "Empty"
                End If
            Catch ex As Exception
                ContentText = "Null"
            End Try

            ' The x position of the time is the page width across (PaperSize.Height in landscape)
            ' minus the document's right margin plus 10. With the default margin of 100 on
            ' portrait A4, width 827, the string ends at x 737. The header uses the document's
            ' Margins, not the margin settings that place the images.
            If printDoc.DefaultPageSettings.Landscape = True Then
                e.Graphics.DrawString(ContentText, font, Brushes.DimGray, 15, 7)
                e.Graphics.DrawString(Now, font, Brushes.DimGray, CSng(Val(printDoc.DefaultPageSettings.PaperSize.Height) - marginRight + 10), 7, sf)
            Else
                e.Graphics.DrawString(ContentText, font, Brushes.DimGray, 15, 7)
                e.Graphics.DrawString(Now, font, Brushes.DimGray, CSng(Val(printDoc.DefaultPageSettings.PaperSize.Width) - marginRight + 10), 7, sf)
            End If
            font.Dispose()


            ' A request larger than one row uses the grid loop, which fills rows left to right and
            ' leaves the whole handler as soon as StopFlag reaches TotalColumn. With 3 columns and
            ' 5 copies the first row draws 3, the second draws 2 and then exits, skipping the
            ' final Me.Focus. Smaller requests use the one-row loop further down.
            If TotalColumn > NumberColumns Then
                For i = 0 To NumberRows - 1
                    For j = 0 To NumberColumns - 1
                        If ComboBoxDocumentName.Text = "Staff Image" Then
                            If ImgStaff Is Nothing = False Then
                                ' Each draw copies the form's image into a new Bitmap that the
                                ' Using block disposes after drawing, so the picture box keeps its
                                ' own image.
                                Using bmp As New Bitmap(ImgStaff)
                                    e.Graphics.DrawImage(bmp, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If

                        ElseIf ComboBoxDocumentName.Text = "Other Image" Then
                            If ImgOther Is Nothing = False Then
                                Using bmpOther As New Bitmap(ImgOther)
                                    e.Graphics.DrawImage(bmpOther, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                        ElseIf ComboBoxDocumentName.Text = "ID Card Front Image" Then                     'ID Card front Image
                            ' In double mode both ID card choices draw the front at the slot's top
                            ' and the back VerticalSpace below, so Front versus Back only matters
                            ' in single mode.
                            If ComboBoxSingleDouble.Text = "Single" Then
                                If ImgFrontCard Is Nothing = False Then
                                    Using bmpF As New Bitmap(ImgFrontCard)
                                        e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else
                                If ImgFrontCard Is Nothing = False Then
                                    Using bmpF As New Bitmap(ImgFrontCard)
                                        e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If

                                If ImgBackCard Is Nothing = False Then
                                    Using bmpB As New Bitmap(ImgBackCard)
                                        e.Graphics.DrawImage(bmpB, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            End If
                        ElseIf ComboBoxDocumentName.Text = "ID Card Back Image" Then                     'ID Card back Image
                            If ComboBoxSingleDouble.Text = "Single" Then
                                If ImgBackCard Is Nothing = False Then
                                    Using bmpBc As New Bitmap(ImgBackCard)
                                        e.Graphics.DrawImage(bmpBc, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else

                                If ImgFrontCard Is Nothing = False Then
                                    Using bmpF As New Bitmap(ImgFrontCard)
                                        e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If

                                If ImgBackCard Is Nothing = False Then
                                    Using bmpB As New Bitmap(ImgBackCard)
                                        e.Graphics.DrawImage(bmpB, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            End If

                        ElseIf ComboBoxDocumentName.Text = "Passport Front Image" Then                     'Passport front Image
                            ' As with ID cards, double mode draws the front copy on top and the
                            ' back copy under it for both passport choices, and both orientation
                            ' branches use the same offset.
                            If ComboBoxSingleDouble.Text = "Single" Then
                                If ImgPassportFront Is Nothing = False Then
                                    Using bmppf As New Bitmap(ImgPassportFront)
                                        e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else
                                If ImgPassportFront Is Nothing = False Then
                                    Using bmppf As New Bitmap(ImgPassportFront)
                                        e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                                If printDoc.DefaultPageSettings.Landscape = True Then
                                    If ImgPassportBack Is Nothing = False Then
                                        Using bmppb As New Bitmap(ImgPassportBack)
                                            ' VerticalSpace here equals ImgHeight plus spacing, so
                                            ' the landscape back copy is drawn under the front copy
                                            ' in the same slot. With ImgHeight 200 it is drawn 210
                                            ' below the front copy.
                                            e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                        End Using
                                    End If
                                Else
                                    If ImgPassportBack Is Nothing = False Then
                                        Using bmppb As New Bitmap(ImgPassportBack)
                                            e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                        End Using
                                    End If
                                End If

                            End If
                        ElseIf ComboBoxDocumentName.Text = "Passport Back Image" Then                     'Passport back Image

                            If ComboBoxSingleDouble.Text = "Single" Then
                                If ImgPassportBack Is Nothing = False Then
                                    Using bmppb As New Bitmap(ImgPassportBack)
                                        e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else
                                If ImgPassportFront Is Nothing = False Then
                                    Using bmppf As New Bitmap(ImgPassportFront)
                                        e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                    End Using
                                End If
                                If printDoc.DefaultPageSettings.Landscape = True Then
                                    If ImgPassportBack Is Nothing = False Then
                                        Using bmppb As New Bitmap(ImgPassportBack)
                                            ' Same placement as the Passport Front case: in landscape
                                            ' the back copy sits under the front copy in the same
                                            ' slot.
                                            e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                        End Using
                                    End If
                                Else
                                    If ImgPassportBack Is Nothing = False Then
                                        Using bmppb As New Bitmap(ImgPassportBack)
                                            e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                        End Using
                                    End If
                                End If

                            End If
                        End If
                        ' After each slot the x position moves one image width plus the 10 gap,
                        ' for example from 20 to 280 with ImgWidth 250.
                        ColumnLeft = ColumnLeft + (ImgWidth + HorizontalSpace)
                        StopFlag = StopFlag + 1

                        If StopFlag = TotalColumn Then
                            Exit Sub
                        End If
                    Next
                    ' Each new row starts again at the left margin, with HorizontalMove added when
                    ' drawing. In single mode the next row is ImgHeight plus 10 lower; in double
                    ' mode VerticalSpace is added too, so with ImgHeight 200 rows are 420 apart,
                    ' room for a front and back pair.
                    ColumnLeft = CInt(My.Settings.LeftMarging)
                    If ComboBoxSingleDouble.Text = "Single" Then
                        RowTop = RowTop + ImgHeight + HorizontalSpace
                    Else
                        RowTop = RowTop + ImgHeight + HorizontalSpace + VerticalSpace
                    End If

                Next
            Else
                ' One-row case: draws up to NumberColumns copies and stops early with Exit For
                ' when TotalColumn is reached, for example after 2 of 3 slots.
                For j = 0 To NumberColumns - 1
                    If ComboBoxDocumentName.Text = "Staff Image" Then
                        If ImgStaff Is Nothing = False Then
                            Using bmp As New Bitmap(ImgStaff)
                                e.Graphics.DrawImage(bmp, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                            End Using
                        End If

                    ElseIf ComboBoxDocumentName.Text = "Other Image" Then
                        If ImgOther Is Nothing = False Then
                            Using bmpOther As New Bitmap(ImgOther)
                                e.Graphics.DrawImage(bmpOther, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                            End Using
                        End If
                    ElseIf ComboBoxDocumentName.Text = "ID Card Front Image" Then                     'ID Card front Image
                        If ComboBoxSingleDouble.Text = "Single" Then
                            If ImgFrontCard Is Nothing = False Then
                                Using bmpF As New Bitmap(ImgFrontCard)
                                    e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                        Else
                            If ImgFrontCard Is Nothing = False Then
                                Using bmpF As New Bitmap(ImgFrontCard)
                                    e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If

                            If ImgBackCard Is Nothing = False Then
                                Using bmpB As New Bitmap(ImgBackCard)
                                    e.Graphics.DrawImage(bmpB, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                End Using
                            End If
                        End If
                    ElseIf ComboBoxDocumentName.Text = "ID Card Back Image" Then                     'ID Card back Image
                        If ComboBoxSingleDouble.Text = "Single" Then
                            If ImgBackCard Is Nothing = False Then
                                Using bmpBc As New Bitmap(ImgBackCard)
                                    e.Graphics.DrawImage(bmpBc, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                        Else

                            If ImgFrontCard Is Nothing = False Then
                                Using bmpF As New Bitmap(ImgFrontCard)
                                    e.Graphics.DrawImage(bmpF, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If

                            If ImgBackCard Is Nothing = False Then
                                Using bmpB As New Bitmap(ImgBackCard)
                                    e.Graphics.DrawImage(bmpB, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                End Using
                            End If
                        End If

                    ElseIf ComboBoxDocumentName.Text = "Passport Front Image" Then                     'Passport front Image
                        If ComboBoxSingleDouble.Text = "Single" Then
                            If ImgPassportFront Is Nothing = False Then
                                Using bmppf As New Bitmap(ImgPassportFront)
                                    e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                        Else
                            If ImgPassportFront Is Nothing = False Then
                                Using bmppf As New Bitmap(ImgPassportFront)
                                    e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                            If printDoc.DefaultPageSettings.Landscape = True Then
                                If ImgPassportBack Is Nothing = False Then
                                    Using bmppb As New Bitmap(ImgPassportBack)
                                        ' As in the multi-row branch, the landscape back copy goes
                                        ' under the front copy in the same slot.
                                        e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else
                                If ImgPassportBack Is Nothing = False Then
                                    Using bmppb As New Bitmap(ImgPassportBack)
                                        e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            End If
                        End If
                    ElseIf ComboBoxDocumentName.Text = "Passport Back Image" Then                     'Passport back Image

                        If ComboBoxSingleDouble.Text = "Single" Then
                            If ImgPassportBack Is Nothing = False Then
                                Using bmppb As New Bitmap(ImgPassportBack)
                                    e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                        Else
                            If ImgPassportFront Is Nothing = False Then
                                Using bmppf As New Bitmap(ImgPassportFront)
                                    e.Graphics.DrawImage(bmppf, ColumnLeft + HorizontalMove, RowTop, ImgWidth, ImgHeight)
                                End Using
                            End If
                            If printDoc.DefaultPageSettings.Landscape = True Then
                                If ImgPassportBack Is Nothing = False Then
                                    Using bmppb As New Bitmap(ImgPassportBack)
                                        e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            Else
                                If ImgPassportBack Is Nothing = False Then
                                    Using bmppb As New Bitmap(ImgPassportBack)
                                        e.Graphics.DrawImage(bmppb, ColumnLeft + HorizontalMove, RowTop + VerticalSpace, ImgWidth, ImgHeight)
                                    End Using
                                End If
                            End If
                        End If
                    End If

                    ColumnLeft = ColumnLeft + (ImgWidth + HorizontalSpace)
                    StopFlag = StopFlag + 1

                    If StopFlag = TotalColumn Then
                        Exit For
                    End If
                Next
            End If
            Me.Focus()
        Catch ex1 As System.Exception
            MsgBox("Print Error Found ! " + vbCrLf + ex1.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Paper size, orientation, document, single or double mode, centering and colour changes all
    ''' just redraw the preview, because BeginPrint and PrintPage read these controls on every run.
    ''' </summary>
    Private Sub ComboBoxPaperSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPaperSize.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub ComboBoxOrientation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxOrientation.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' A new printer has its own paper sizes, so the list is rebuilt, which also reselects A4 and
    ''' redraws the preview.
    ''' </summary>
    Private Sub ComboBoxPrintersNameS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPrintersNameS.SelectedIndexChanged
        LoadPaperSize()
    End Sub

    ''' <summary>
    ''' Runs once after the form is created; the timer stops itself first so the setup is not
    ''' repeated. The lists are filled while PreviewPosition is still False, so those fills do not
    ''' redraw; the flag is then set and the document name from PrintStringName is shown. Staff and
    ''' Other images have no back side, so single mode is forced and the mode list is locked for
    ''' them. With no document name the staff images form gets focus and this form is not shown.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        LoadPrintersName()
        ComboBoxOrientation.SelectedIndex = 0
        PreviewPosition = True
        If PrintStringName.Length > 0 Then
            ComboBoxDocumentName.Text = PrintStringName
            If PrintStringName = "Other Image" Or PrintStringName = "Staff Image" Then
                ComboBoxSingleDouble.SelectedIndex = 0
                ComboBoxSingleDouble.Enabled = False
            Else
                ComboBoxSingleDouble.SelectedIndex = 0
                ComboBoxSingleDouble.Enabled = True
            End If

            ' The refresh timer is started before ShowDialog blocks, so its tick arrives while the
            ' modal dialog is running and gives the first centered preview after the form is up.
            TimerRefreshShowTime.Start()
            ShowDialog()
        Else
            My.Forms.StaffImagesForm.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Gate for btnRefreshPreview_Click; False until TimerLoadForm_Tick has filled the lists.
    ''' </summary>
    Dim PreviewPosition As Boolean = False
    ''' <summary>
    ''' One-shot tick: turning centering on raises its own refresh when the box was off, and the
    ''' explicit click refreshes in either case.
    ''' </summary>
    Private Sub TimerRefreshShowTime_Tick(sender As Object, e As EventArgs) Handles TimerRefreshShowTime.Tick
        TimerRefreshShowTime.Stop()
        CheckBoxCenterMarging.Checked = True
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace, and the culture's decimal separator only while the box has
    ''' none yet, so 12.5 can be typed but a second separator cannot; in a culture whose separator
    ''' is a comma, a full stop is rejected. The same filter is repeated for the other three margin
    ''' boxes.
    ''' </summary>
    Private Sub txtLeft_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLeft.KeyPress
        Dim sptr As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back _
          Or (e.KeyChar = sptr And sender.Text.IndexOf(sptr) = -1))
    End Sub
    Private Sub txtBottom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBottom.KeyPress
        Dim sptr As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back _
          Or (e.KeyChar = sptr And sender.Text.IndexOf(sptr) = -1))
    End Sub
    Private Sub txtTop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTop.KeyPress
        Dim sptr As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back _
          Or (e.KeyChar = sptr And sender.Text.IndexOf(sptr) = -1))
    End Sub
    Private Sub txtRight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRight.KeyPress
        Dim sptr As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back _
          Or (e.KeyChar = sptr And sender.Text.IndexOf(sptr) = -1))
    End Sub

    ''' <summary>
    ''' Refreshes first so the shared document carries the current printer and settings, then Print
    ''' raises BeginPrint and PrintPage again for the real output.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        btnRefreshPreview.PerformClick()
        Me.Focus()
        ' Mono's preview control leaves its preview controller on the document, so the standard
        ' one is put back for the page to reach the printer.
        printDoc.PrintController = New Printing.StandardPrintController
        ' StandardPrintController sends the page without showing a progress dialog.
        printDoc.Print()
    End Sub

    Private Sub ComboBoxDocumentName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDocumentName.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the image size manager as a child of the Home window, or focuses it if already open,
    ''' closes this dialog, then reloads its size settings. Sizes changed there reach the page on
    ''' the next preview, since PrintPage reads them from settings each time.
    ''' </summary>
    Private Sub LinkLabelChangeSize_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelChangeSize.LinkClicked
        My.Forms.ImagesSizeManager.MdiParent = Home
        If My.Forms.ImagesSizeManager.Visible = True Then
            My.Forms.ImagesSizeManager.Focus()
        Else
            My.Forms.ImagesSizeManager.Show()
        End If
        Me.Close()
        My.Forms.ImagesSizeManager.LoadImagesSettings()
        My.Forms.ImagesSizeManager.Focus()
    End Sub

    Private Sub PrintPreviewControlPd_Click(sender As Object, e As EventArgs) Handles PrintPreviewControlPd.Click
        PrintPreviewControlPd.Focus()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter
        Me.Focus()
    End Sub

    Private Sub LinkLabelPrinterProperty_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPrinterProperty.LinkClicked
        PrintDialogSetup.ShowDialog()
    End Sub

    Private Sub ComboBoxSingleDouble_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSingleDouble.SelectedIndexChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub CheckBoxCenterMarging_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCenterMarging.CheckedChanged
        btnRefreshPreview.PerformClick()
    End Sub

    Private Sub CheckBoxBlack_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxBlack.CheckedChanged
        btnRefreshPreview.PerformClick()
    End Sub

    ''' <summary>
    ''' A Zoom of 1 shows the page at full size, so the track bar value is a whole-number scale
    ''' factor; a double click on the preview returns to the small 0.3 view.
    ''' </summary>
    Private Sub TrackBarZoom_Scroll(sender As Object, e As EventArgs) Handles TrackBarZoom.Scroll
        PrintPreviewControlPd.Zoom = CDbl(TrackBarZoom.Value)
    End Sub

    Private Sub PrintPreviewControlPd_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PrintPreviewControlPd.MouseDoubleClick
        PrintPreviewControlPd.Zoom = 0.3
    End Sub

End Class

' Lists staff records from an OLE DB database in a grid with a tick box on each row, and prints
' one A4 attendance sheet for each ticked employee over the date range in the two pickers.
' LoadAllRecords and FilterRecords fill DgvList from the records table, and the buttons, the group
' box and a typing timer call them after clearing any shown preview. btnPreview hands printDoc to
' the preview control, which renders only the first grid row, while btnPrint sends every ticked
' row to the printer. BeginPrint picks the configured printer and A4 paper, then PrintPage draws
' one employee per page, walking the grid through a static counter and HasMorePages. A one-shot
' timer sets the month range and loads the groups when the form opens.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.ComponentModel


Public Class SecondAttendance

#Region " Printing "
    ''' <summary>
    ''' Set True at the end of every load or filter, even one that failed, and checked together with
    ''' the grid's row count before a preview or print may start.
    ''' </summary>
    Private PreviewPosition As Boolean = False
    ''' <summary>
    ''' Read by PrintPage to choose how many grid rows to walk: True stops after row 1 for the
    ''' on-screen preview, and False covers every row for real printing.
    ''' </summary>
    Private PreviewOnly As Boolean = True
    Private WithEvents printDoc As New System.Drawing.Printing.PrintDocument
    Private pSelectedSize As PaperSize

    ''' <summary>
    ''' Fills the group drop-down from the first column of the group table, sorted by Groups, then
    ''' restores the saved default group. If the text matches an item, the selection can change and
    ''' raise SelectedIndexChanged, which runs FilterRecords.
    ''' </summary>
    Public Sub LoadGroup()
        Try
            Dim GroupTable As New DataTable
            Dim Groupcmd As New OleDbCommand("select * from " & ModuleIds.DFGroup & " order by Groups", ModuleConnection.conDBM)
            GroupTable.Clear()
            Call ModuleConnection.ConnectOledb()
            GroupTable.Load(Groupcmd.ExecuteReader)
            Call ModuleConnection.DisConnectOledb()
            ' With no group rows the existing items are kept, and the saved default can still be
            ' typed into the box below.
            If GroupTable.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For i As Integer = 0 To GroupTable.Rows.Count - 1
                    ComboBoxGroup.Items.Add(GroupTable.Rows(i).Item(0))
                Next
            End If
            If My.Settings.AttendanceSecondDefaultSelection.Length > 0 Then
                ComboBoxGroup.Text = My.Settings.AttendanceSecondDefaultSelection
            End If
        Catch ex As Exception
            ' On any failure the drop-down is left empty, so the group filter matches whatever the
            ' user types.
            Me.ComboBoxGroup.Items.Clear()
            MsgBox("Group Name Loading Error  : " & vbNewLine &
                   "" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both loaders and cleared before each reload, so it only ever holds the most recent
    ''' query result.
    ''' </summary>
    Private RecordsTable As New DataTable
    Private PagePreivewNo As Integer = 1
    ''' <summary>
    ''' Loads every staff record sorted by name and rebuilds the grid by hand rather than binding
    ''' it, so the tick column can be set for each row.
    ''' </summary>
    Public Sub LoadAllRecords()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            RecordsTable.Clear()
            Dim Cmd As New OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " order by StaffName", ModuleConnection.conDBM)
            Call ModuleConnection.ConnectOledb()
            RecordsTable.Load(Cmd.ExecuteReader)
            Call ModuleConnection.DisConnectOledb()
            If RecordsTable.Rows.Count > 0 Then
                For i As Integer = 0 To RecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    ' Each row starts ticked, so a print covers everyone unless rows are unticked
                    ' by double-click.
                    DgvList.Rows(i).Cells(0).Value = True
                    DgvList.Rows(i).Cells(1).Value = i + 1
                    ' Grid columns come from fixed table column positions: cell 2 holds column 15,
                    ' which PrintPage uses as the IdCardNumber key for the gender and photo
                    ' lookups; cell 3 holds column 1, printed as the full name; cell 4 holds
                    ' column 8, printed after the finger print label.
                    DgvList.Rows(i).Cells(2).Value = RecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(3).Value = RecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(4).Value = RecordsTable.Rows(i).Item(8).ToString
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                MsgBox("No Record Found!")
            End If
            GroupBoxRowsNo.Text = RecordsTable.Rows.Count & " Rows"
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
            GroupBoxRowsNo.Text = 0 & " Rows"
        End Try
        PreviewPosition = True
    End Sub
    ''' <summary>
    ''' Same grid rebuild as LoadAllRecords, but it keeps only staff whose name and group begin with
    ''' the typed text, and sorts by ID instead of name.
    ''' </summary>
    Public Sub FilterRecords()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            RecordsTable.Clear()
            ' OLE DB binds ? placeholders by position, not by name, so the two AddWithValue calls
            ' must stay in the same order as the placeholders.
            Dim Cmd As New OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where StaffName like ? And Groups like ? order by ID", ModuleConnection.conDBM)
            ' A trailing % makes this a prefix match. Empty text becomes "%" alone, which matches
            ' every non-null value, so a blank box does not filter.
            Cmd.Parameters.AddWithValue("@StaffName", txtEmployeeName.Text & "%")
            Cmd.Parameters.AddWithValue("@Groups", ComboBoxGroup.Text & "%")
            Call ModuleConnection.ConnectOledb()
            RecordsTable.Load(Cmd.ExecuteReader)
            Call ModuleConnection.DisConnectOledb()
            If RecordsTable.Rows.Count > 0 Then
                For i As Integer = 0 To RecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    DgvList.Rows(i).Cells(0).Value = True
                    DgvList.Rows(i).Cells(1).Value = i + 1
                    DgvList.Rows(i).Cells(2).Value = RecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(3).Value = RecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(4).Value = RecordsTable.Rows(i).Item(8).ToString
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                MsgBox("No Record Found!")
            End If
            GroupBoxRowsNo.Text = RecordsTable.Rows.Count & " Rows"
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            MsgBox(ex.Message)
            GroupBoxRowsNo.Text = 0 & " Rows"
        End Try
        PreviewPosition = True
    End Sub

    ''' <summary>
    ''' Clearing the group text and the name text both count as control changes, but the full reload
    ''' below replaces whatever they trigger.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        ComboBoxGroup.Text = Nothing
        txtEmployeeName.Text = Nothing

        btnPrint.Visible = False
        ' Detaching the document drops the stale preview, so pages are only ever shown for the
        ' list and dates currently on screen.
        PrintPreviewPage.Document = Nothing
        LoadAllRecords()
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        FilterRecords()

        btnPrint.Visible = False
        PrintPreviewPage.Document = Nothing
    End Sub

    ''' <summary>
    ''' Selecting a group filters straight away, unlike the name box, which waits on TimerFilter.
    ''' </summary>
    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged
        btnPrint.Visible = False
        PrintPreviewPage.Document = Nothing
        FilterRecords()
    End Sub

    ''' <summary>
    ''' Both dates move back a month before ModuleIds.FirstDayOfMonth and LastDayOfMonth are
    ''' applied. AddMonths clamps to the shorter month, so 31 March becomes the last day of
    ''' February, not an error.
    ''' </summary>
    Private Sub btnPreviousMonth_Click(sender As Object, e As EventArgs) Handles btnPreviousMonth.Click
        Dim Mdate = dtpStartDate.Value.Date
        Dim MTDate = dtpEndDate.Value.Date

        Mdate = Mdate.AddMonths(-1)
        MTDate = MTDate.AddMonths(-1)

        dtpStartDate.Value = ModuleIds.FirstDayOfMonth(Mdate)
        dtpEndDate.Value = ModuleIds.LastDayOfMonth(MTDate)
        btnPrint.Visible = False
        PrintPreviewPage.Document = Nothing
    End Sub

    Private Sub btnNextMonth_Click(sender As Object, e As EventArgs) Handles btnNextMonth.Click
        Dim Mdate = dtpStartDate.Value.Date
        Dim MTDate = dtpEndDate.Value.Date
        Mdate = Mdate.AddMonths(1)
        MTDate = MTDate.AddMonths(1)

        dtpStartDate.Value = ModuleIds.FirstDayOfMonth(Mdate)
        dtpEndDate.Value = ModuleIds.LastDayOfMonth(MTDate)
        btnPrint.Visible = False
        PrintPreviewPage.Document = Nothing
    End Sub

    ''' <summary>
    ''' The 0 to 31 day check runs only when date editing is allowed; otherwise the pickers are
    ''' disabled and hold the range set on load or by the month buttons.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        If My.Settings.AttendanceDateEdit = True Then
            ' DateDiff counts whole days from start to end. For example, 1 March to 31 March gives
            ' 30 and passes, while an end date before the start gives a negative value and is
            ' rejected.
            Dim dayDiff As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)
            If dayDiff < 0 Or dayDiff > 31 Then
                MessageBox.Show("You have selected " & dayDiff & ", please select a maximum distance of 31 days." & vbNewLine &
                                " Example: 01/01/2024 to 31/01/2024 (Distance 31 days)")
                Return
            End If

            PreviewOnly = True
            btnPrint.Visible = False
            If PreviewPosition And DgvList.RowCount > 0 Then
                ' Assigning the document makes the preview control render it through BeginPrint
                ' and PrintPage, with PreviewOnly True, so only grid row 1 is laid out.
                PrintPreviewPage.Document = printDoc
                btnPrint.Visible = True
            Else
                ' The error sound is the only feedback when nothing has been loaded yet or the
                ' grid is empty.
                System.Media.SystemSounds.Hand.Play()
            End If
        Else
            PreviewOnly = True
            btnPrint.Visible = False
            If PreviewPosition And DgvList.RowCount > 0 Then
                PrintPreviewPage.Document = printDoc
                btnPrint.Visible = True
            Else
                System.Media.SystemSounds.Hand.Play()
            End If
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Mono's preview control leaves its preview controller on the document, so the standard
        ' one is put back for the pages to reach the printer.
        printDoc.PrintController = New StandardPrintController
        If My.Settings.AttendanceDateEdit = True Then
            Dim dayDiff As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)
            If dayDiff < 0 Or dayDiff > 31 Then
                MessageBox.Show("You have selected " & dayDiff & ", please select a maximum distance of 31 days." & vbNewLine &
                                " Example: 01/01/2024 to 31/01/2024 (Distance 31 days)")
                Return
            End If

            ' PreviewOnly False makes PrintPage walk every grid row and print a page for each
            ' ticked one.
            PreviewOnly = False
            If PreviewPosition And DgvList.RowCount > 0 Then
                printDoc.Print()
            Else
                System.Media.SystemSounds.Hand.Play()
            End If
        Else
            PreviewOnly = False
            If PreviewPosition And DgvList.RowCount > 0 Then
                printDoc.Print()
            Else
                System.Media.SystemSounds.Hand.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once before the first page of both a preview and a print. Cancelling here stops the job
    ''' before any PrintPage call when no printer is saved in settings.
    ''' </summary>
    Private Sub printDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        If My.Settings.PrinterName.Length > 0 Then
            printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Return
        End If
        Try
            ' Takes the first A4 entry the printer reports. If none is A4, the printer's default
            ' paper stays in place, and PrintPage then lays out on that size.
            For i As Integer = 0 To printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1
                If printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Item(i).Kind = PaperKind.A4 Then
                    printDoc.DefaultPageSettings.PaperSize = printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Item(i)
                    Exit For
                End If
            Next
            printDoc.DefaultPageSettings.Landscape = False
            printDoc.PrinterSettings.Copies = 1
        Catch ex As Exception
            MsgBox("BeginPrint Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one employee's sheet per call. The layout uses fixed coordinates in hundredths of an
    ''' inch, sized for portrait A4.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage
        ' Static, so the value survives between the framework's page calls and marks the 1-based
        ' grid row to start from on the next page.
        Static RecordsNo As Integer = 1
        Try
            Dim fontCompany As New Font("Arial", 10, FontStyle.Bold)
            Dim fontTitle As New Font("Arial Rounded MT Bold", 16, FontStyle.Underline)
            Dim fontName As New Font("Arial Black", 20, FontStyle.Bold)
            Dim fontLarge As New Font("Arial Black", 14, FontStyle.Regular)
            Dim fontHeader As New Font("Calibri", 12, FontStyle.Bold)
            Dim fontNarrowBold As New Font("Arial Narrow", 10, FontStyle.Bold)
            Dim fontInfo As New Font("Calibri", 10, FontStyle.Underline)
            Dim fontLine As New Font("Arial", 4, FontStyle.Regular)
            Dim fontDate As New Font("Arial Narrow", 11, FontStyle.Regular)
            Dim fontBreak As New Font("Calibri", 10, FontStyle.Bold)
            Dim fontSmall As New Font("Arial Narrow", 6, FontStyle.Regular)

            Dim sfNear As New StringFormat
            Dim sfFar As New StringFormat
            Dim sfCenter As New StringFormat
            sfNear.Alignment = StringAlignment.Near
            sfFar.Alignment = StringAlignment.Far
            sfCenter.Alignment = StringAlignment.Center
            ' The page size is read from the default settings that BeginPrint set, not from
            ' e.PageBounds.
            Dim pageWidth As Integer = printDoc.DefaultPageSettings.PaperSize.Width
            Dim pageHeight As Integer = printDoc.DefaultPageSettings.PaperSize.Height
            Dim marginLeft As Integer = printDoc.DefaultPageSettings.Margins.Left
            Dim leftX As Integer = 10
            ' For example, a width of 827 gives cenx 414, because CInt rounds 413.5 to the even
            ' number, and rightX 787.
            Dim cenx As Integer = CInt(pageWidth / 2)
            Dim rightX As Integer = pageWidth - 40
            Dim pen1 As New Pen(Brushes.Red)
            pen1.Width = 1
            pen1.LineJoin = Drawing2D.LineJoin.Round
            Dim pen0 As New Pen(Brushes.Black)
            pen0.Width = 1
            pen0.LineJoin = Drawing2D.LineJoin.Miter
            Dim lastRecord As Integer = 1
            ' In preview, lastRecord 1 means the loop sees only row 1. If that row is unticked,
            ' the preview page is blank.
            If PreviewOnly = True Then
                lastRecord = 1
            Else
                lastRecord = DgvList.RowCount
            End If
            ' The grid is zero-based, so each use below reads row r - 1.
            For r As Integer = RecordsNo To lastRecord
                Dim RecordsPrint As Boolean = CBool(DgvList.Rows(r - 1).Cells(0).Value)
                If RecordsPrint = True Then
                    Dim rowLine As String = "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"
                    Dim colLine As String = "--------------"
                    Dim posY As Integer = 5
                    e.Graphics.DrawString(Now, New Font("Calibri", 10, FontStyle.Bold), Brushes.Gray, 20, posY)
                    ' The logo is read again for every page. Any failure, such as a missing table
                    ' or an empty image, is swallowed so the sheet prints without it.
                    Try
                        Dim ImageTable As New DataTable
                        Dim rsimg As OleDbDataReader = Nothing
                        Call ModuleConnection.ConnectOledb()
                        Dim Imgcmd As New OleDbCommand("SELECT * FROM CompanyLogo", ModuleConnection.conDBM)
                        Dim IMGda As New OleDbDataAdapter(Imgcmd)
                        ImageTable.Clear()
                        IMGda.Fill(ImageTable)
                        rsimg = Imgcmd.ExecuteReader()
                        rsimg.Read()

                        ' Only the first row of CompanyLogo is read. The adapter fill above loads
                        ' the same rows into ImageTable, which is not used afterward.
                        Dim fs As Byte() = rsimg("CompanyLogo")
                        Using MyImgStream As New System.IO.MemoryStream(fs)
                            Dim MyImage As Image = Image.FromStream(MyImgStream)

                            ' With cenx 414, j2 is 138, so the 300 by 60 logo spans x 276 to 576,
                            ' which is near the middle of the page.
                            Dim j2 As Integer = CInt(cenx / 3)
                            e.Graphics.DrawImage(MyImage, cenx - j2, posY, 300, 60)
                        End Using
                        Call ModuleConnection.DisConnectOledb()
                    Catch ex As Exception

                    End Try
                    posY = posY + 50
                    e.Graphics.DrawString(My.Settings.TblCompanyNameTitle & " " & My.Settings.TblBranchName, fontCompany, Brushes.Black, cenx, posY, sfCenter)
                    posY = CInt(posY + fontCompany.Size + 10)
                    e.Graphics.DrawString(dtpStartDate.Value.Date.ToString("MMMMM") & " Attendace Detail", fontTitle, Brushes.Black, cenx, posY, sfCenter)
                    posY = CInt(posY + fontTitle.Size + 10)
                    ' Names longer than 18 characters are cut to their first 18 characters in the
                    ' large heading, so the 20-point text stays on one line. The full name still
                    ' appears in the info line below.
                    Dim nmlen As Integer = DgvList.Rows(r - 1).Cells(3).Value.ToString.Length
                    If nmlen > 18 Then
                        Dim rnme As String = DgvList.Rows(r - 1).Cells(3).Value.ToString
                        rnme = rnme.Substring(0, 18)
                        ' The group shown is the drop-down's current text, not the employee's
                        ' stored group, so it matches the active filter.
                        If ComboBoxGroup.Text.Length > 0 Then
                            e.Graphics.DrawString(rnme & " , " & ComboBoxGroup.Text, fontName, Brushes.Green, cenx, posY, sfCenter)
                        Else
                            e.Graphics.DrawString(rnme, fontName, Brushes.Green, cenx, posY, sfCenter)
                        End If
                    Else
                        If ComboBoxGroup.Text.Length > 0 Then
                            e.Graphics.DrawString(DgvList.Rows(r - 1).Cells(3).Value.ToString & " , " & ComboBoxGroup.Text, fontName, Brushes.Green, cenx, posY, sfCenter)
                        Else
                            e.Graphics.DrawString(DgvList.Rows(r - 1).Cells(3).Value.ToString, fontName, Brushes.Green, cenx, posY, sfCenter)
                        End If
                    End If
                    posY = CInt(posY + 40)
                    Dim AL As String = "Employee Full Name : " & DgvList.Rows(r - 1).Cells(3).Value.ToString & " || Id Card Number : " & DgvList.Rows(r - 1).Cells(2).Value.ToString & " || Finger Print Number : " & DgvList.Rows(r - 1).Cells(4).Value.ToString & ""
                    e.Graphics.DrawString(AL, fontInfo, Brushes.Blue, cenx, posY, sfCenter)

                    ' Gender is looked up by ID card number. Only the exact text "FEMALE" counts,
                    ' and a failed lookup leaves the value False.
                    Dim IsFemal As Boolean = False
                    Try
                        Dim RecTable As New DataTable
                        Dim cmdRec As OleDbCommand
                        RecTable.Clear()
                        cmdRec = New OleDbCommand("select [IdCardNumber],[Gender] from " & ModuleIds.DFRecordsTblName & " where IdCardNumber=?", ModuleConnection.conDBM)
                        cmdRec.Parameters.AddWithValue("@IdCardNumber", DgvList.Rows(r - 1).Cells(2).Value.ToString)
                        ModuleConnection.ConnectOledb()
                        RecTable.Load(cmdRec.ExecuteReader)
                        ModuleConnection.DisConnectOledb()

                        If RecTable.Rows.Count > 0 Then
                            If RecTable.Rows(0).Item(1).ToString = "FEMALE" Then
                                IsFemal = True
                            End If
                        End If
                    Catch ex As Exception
                        ModuleConnection.DisConnectOledb()
                    End Try

                    ' A female employee's photo is printed only when the FemaleLogoPrint setting
                    ' is on. Everyone else's photo is always attempted.
                    If IsFemal = True Then
                        If My.Settings.FemaleLogoPrint = True Then
                            Try
                                Dim rsRec As OleDbDataReader
                                Dim cmdRec As OleDbCommand
                                cmdRec = New OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=?", ModuleConnection.conDBM)
                                cmdRec.Parameters.AddWithValue("@IdCardNumber", DgvList.Rows(r - 1).Cells(2).Value.ToString)
                                ModuleConnection.ConnectOledb()
                                rsRec = cmdRec.ExecuteReader
                                rsRec.Read()

                                ' Rows with an empty image draw nothing. A missing row or a null
                                ' value fails the read or the cast, and the catch then only closes
                                ' the connection.
                                Dim fs As Byte() = rsRec("StaffImg")
                                If fs.Length = 0 Then
                                Else
                                    Dim MyImgStream As New System.IO.MemoryStream(fs)
                                    Dim MyImage As Image = Image.FromStream(MyImgStream, True)
                                    ' The photo is copied onto a same-size bitmap clipped to an
                                    ' ellipse offset 10 down, which gives a round crop. It is then
                                    ' scaled into a 90 by 90 box near the top right.
                                    Dim newBitMap = New Bitmap(MyImage.Width, MyImage.Height)
                                    Using g = Graphics.FromImage(newBitMap)
                                        Dim circlePath = New GraphicsPath()
                                        circlePath.AddEllipse(0, 10, newBitMap.Width, newBitMap.Height)
                                        Dim circleRegion = New Region(circlePath)
                                        g.Clip = circleRegion
                                        g.DrawImage(MyImage, Point.Empty)
                                    End Using
                                    e.Graphics.DrawImage(newBitMap, rightX - 120, 8, 90, 90)
                                End If
                                ModuleConnection.DisConnectOledb()
                            Catch ex As Exception
                                ModuleConnection.DisConnectOledb()
                            End Try
                        End If
                    Else
                        Try
                            Dim rsRec As OleDbDataReader
                            Dim cmdRec As OleDbCommand
                            cmdRec = New OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=?", ModuleConnection.conDBM)
                            cmdRec.Parameters.AddWithValue("@IdCardNumber", DgvList.Rows(r - 1).Cells(2).Value.ToString)
                            ModuleConnection.ConnectOledb()
                            rsRec = cmdRec.ExecuteReader
                            rsRec.Read()

                            Dim fs As Byte() = rsRec("StaffImg")
                            If fs.Length = 0 Then
                            Else
                                Dim MyImgStream As New System.IO.MemoryStream(fs)
                                Dim MyImage As Image = Image.FromStream(MyImgStream, True)
                                Dim newBitMap = New Bitmap(MyImage.Width, MyImage.Height)
                                Using g = Graphics.FromImage(newBitMap)
                                    Dim circlePath = New GraphicsPath()
                                    circlePath.AddEllipse(0, 10, newBitMap.Width, newBitMap.Height)
                                    Dim circleRegion = New Region(circlePath)
                                    g.Clip = circleRegion
                                    g.DrawImage(MyImage, Point.Empty)
                                End Using
                                e.Graphics.DrawImage(newBitMap, rightX - 120, 8, 90, 90)
                            End If
                            ModuleConnection.DisConnectOledb()
                        Catch ex As Exception
                            ModuleConnection.DisConnectOledb()
                        End Try
                    End If


                    ' Column headers sit at fixed offsets left of rightX. The break-time header is
                    ' split into out, in and signature sub-columns under a thin dashed line.
                    posY = CInt(posY + 28)
                    e.Graphics.DrawString("DATE", fontHeader, Brushes.Black, leftX + 60, posY, sfCenter)
                    e.Graphics.DrawString("IN-TIME", fontHeader, Brushes.Black, rightX - 635, posY, sfCenter)
                    e.Graphics.DrawString("SIGNATURE", fontHeader, Brushes.Black, rightX - 532, posY, sfCenter)
                    e.Graphics.DrawString("OUT-TIME", fontHeader, Brushes.Black, rightX - 415, posY, sfCenter)
                    e.Graphics.DrawString("SIGNATURE", fontHeader, Brushes.Black, rightX - 305, posY, sfCenter)
                    e.Graphics.DrawString("BREACK-TIME", fontBreak, Brushes.Black, rightX - 120, posY - 7, sfCenter)
                    e.Graphics.DrawString("----------------------------------------------------------------------------------------------------------------------", fontLine, Brushes.Black, rightX - 225, posY + 5)

                    e.Graphics.DrawString("OUT-TIME", fontSmall, Brushes.Black, rightX - 205, posY + 9, sfCenter)
                    e.Graphics.DrawString("IN-TIME", fontSmall, Brushes.Black, rightX - 150, posY + 9, sfCenter)
                    e.Graphics.DrawString("SIGNATURE", fontSmall, Brushes.Black, rightX - 50, posY + 9, sfCenter)


                    ' The width equals rightX, so with leftX 10 the bar runs from 10 to rightX +
                    ' 10.
                    e.Graphics.DrawRectangle(pen1, New Rectangle(leftX, posY + 22, pageWidth - (pageWidth - rightX), 2))
                    ' The date rows always start at y 195, whatever height the heading above took.
                    posY = 195

                    Dim xds As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)
                    ' Each day takes 27 units. A 31-day month gives xds 30: the last row starts at
                    ' 195 + 30 × 27 = 1005, the closing bar sits near 1030, and the total line at
                    ' 1038, above the fixed approval line at 1120.
                    Dim ttlrw As Integer = 27
                    For i3 As Integer = 0 To xds
                        Dim xdate As Date = Nothing
                        xdate = dtpStartDate.Value.Date
                        If i3 > 0 Then
                            xdate = xdate.AddDays(i3)
                            ' Every row after the first gets a dashed separator just above it,
                            ' drawn in the 4-point font so the dashes sit close together.
                            e.Graphics.DrawString(rowLine, fontLine, Brushes.Black, leftX - 1, posY - 5)
                        End If
                        e.Graphics.DrawString(xdate.ToString("ddd dd-MM-yyyy"), fontDate, Brushes.Black, leftX + 5, posY, sfNear)


                        ' After a 90-degree rotation, a point (x, y) lands on the page at (-y, x).
                        ' The dash strings therefore run downward as column dividers at page x 14,
                        ' 115, 200, 325, 430, 550 and 801, starting at posY - 2. The rotation must
                        ' be undone before the next row.
                        e.Graphics.RotateTransform(90)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -14)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -115)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -200)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -325)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -430)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -550)
                        e.Graphics.DrawString(colLine, fontLine, Brushes.Black, posY - 2, -801)
                        e.Graphics.RotateTransform(-90)

                        posY = posY + ttlrw
                        ' The closing red bar and the total line follow only the last date row.
                        If i3 = xds Then
                            e.Graphics.DrawRectangle(pen1, New Rectangle(leftX, posY - 2, pageWidth - (pageWidth - rightX), 2))

                            posY = posY + 6
                            e.Graphics.DrawString("Net Working Days Of :       Days", New Font("Arial Round", 10, FontStyle.Regular), Brushes.Black, cenx, posY, sfCenter)
                        End If

                    Next

                    ' The fixed y of 1120 assumes the A4 height chosen in BeginPrint.
                    e.Graphics.DrawString("Approval Signature", fontInfo, Brushes.Green, cenx, 1120, sfCenter)
                End If
                ' Setting HasMorePages to True and returning makes the framework call this handler
                ' again for the next page, with RecordsNo pointing at row r + 1. An unticked row
                ' takes no page, so the page ends only when a later row is ticked. The reset at the
                ' end is reached only on the last page or after an error.
                If Not RecordsPrint Then Continue For
                ' Range(r, lastRecord - r) yields zero-based indexes r to lastRecord - 1, which
                ' are 1-based rows r + 1 to lastRecord. For example, lastRecord 5 and r 2 checks
                ' rows 3, 4 and 5. If none of them is ticked, this page is the last one.
                If r >= lastRecord OrElse Not Enumerable.Range(r, lastRecord - r).Any(Function(x) CBool(DgvList.Rows(x).Cells(0).Value)) Then
                    e.HasMorePages = False
                    Exit For
                Else
                    e.HasMorePages = True
                    RecordsNo = r + 1
                    Return
                End If

            Next
        Catch ex As Exception
            MsgBox("Printing Error Found!" & vbNewLine & ex.Message)
        End Try
        ' Resetting here lets the next preview or print start again from row 1.
        RecordsNo = 1
    End Sub

#End Region

    ''' <summary>
    ''' Double-click switches between a 2.2 close-up and a 0.8 overview. Any zoom at or below 1
    ''' counts as zoomed out.
    ''' </summary>
    Private Sub PrintPreviewPage_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PrintPreviewPage.MouseDoubleClick
        If PrintPreviewPage.Zoom <= 1 Then
            PrintPreviewPage.Zoom = 2.2
        Else
            PrintPreviewPage.Zoom = 0.8
        End If
    End Sub

    ''' <summary>
    ''' Toggles the print tick of the first selected row, but only while the grid is read-only. An
    ''' exception, such as no row being selected, is ignored.
    ''' </summary>
    Private Sub DgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvList.CellMouseDoubleClick
        If DgvList.RowCount > 0 Then
            If DgvList.ReadOnly Then
                Try
                    If DgvList.SelectedRows(0).Cells(0).Value = False Then
                        DgvList.SelectedRows(0).Cells(0).Value = True
                    Else
                        DgvList.SelectedRows(0).Cells(0).Value = False
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops itself on the first tick, so this setup runs once. It sets the pickers to the current
    ''' month, locks them unless date editing is allowed, loads the groups and then shows the form.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        dtpStartDate.Value = ModuleIds.FirstDayOfMonth(Today.Date)
        dtpEndDate.Value = ModuleIds.LastDayOfMonth(Today.Date)

        If My.Settings.AttendanceDateEdit = False Then
            dtpStartDate.Enabled = False
            dtpEndDate.Enabled = False
        Else
            dtpStartDate.Enabled = True
            dtpEndDate.Enabled = True
        End If
        LoadGroup()
        Me.Show()
    End Sub

    Private Sub SecondAttendance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' The countdown in ticks before a typed name is applied. It is reset to 10 on each keystroke
    ''' and after each filter run.
    ''' </summary>
    Private Ftime As Integer = 10
    ''' <summary>
    ''' Counts 10 down to 0 over ten ticks and filters on the eleventh tick after the last
    ''' keystroke, so fast typing causes a single query.
    ''' </summary>
    Private Sub TimerFilter_Tick(sender As Object, e As EventArgs) Handles TimerFilter.Tick
        If Ftime > 0 Then
            Ftime = Ftime - 1
        Else
            TimerFilter.Stop()
            Ftime = 10
            btnFilter.PerformClick()
        End If
    End Sub

    Private Sub txtEmployeeName_TextChanged(sender As Object, e As EventArgs) Handles txtEmployeeName.TextChanged
        Ftime = 10
        TimerFilter.Start()
    End Sub
End Class

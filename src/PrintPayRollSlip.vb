' Prints one payroll slip per page, one page for each row of PayRolls.dgvSlipShow, through a
' shared PrintDocument. BeginPrint runs first on every print or preview: it rewinds SlipRow, takes
' the printer from PayRolls.ComboBoxPrinterList, and asks for A4 portrait with one copy. PrintPage
' then draws the current row's slip and advances SlipRow. SlipRow is the only state the two
' handlers share, so the print system's call order is what walks the grid.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Module PrintPayRollSlip

    Dim PreviewPosition As Boolean = False
    Public WithEvents SalaryprintDoc As New PrintDocument
    ''' <summary>
    ''' The row of PayRolls.dgvSlipShow that the next page prints, one slip a page.
    ''' </summary>
    Dim SlipRow As Integer = 0
    ''' <summary>
    ''' Runs before the first PrintPage of each job, so settings chosen here apply to every page of
    ''' that job.
    ''' </summary>
    Private Sub SalaryprintDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SalaryprintDoc.BeginPrint
        ' Every print and preview starts again at the first row the screen shows.
        SlipRow = 0
        If PayRolls.ComboBoxPrinterList.Text.Length > 0 Then
            SalaryprintDoc.PrinterSettings.PrinterName = PayRolls.ComboBoxPrinterList.Text
        Else
            ' With no printer name chosen, the whole job is cancelled and PrintPage is never
            ' called.
            e.Cancel = True
            Exit Sub
        End If
        Try
            Dim i As Integer
            ' Takes the first A4 size the printer offers; if it offers none, the printer's default
            ' paper size stays in place.
            For i = 0 To SalaryprintDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1
                If SalaryprintDoc.DefaultPageSettings.PrinterSettings.PaperSizes(i).Kind = PaperKind.A4 Then
                    SalaryprintDoc.DefaultPageSettings.PaperSize = SalaryprintDoc.DefaultPageSettings.PrinterSettings.PaperSizes(i)
                    Exit For
                End If
            Next
            SalaryprintDoc.DefaultPageSettings.Landscape = False
            SalaryprintDoc.PrinterSettings.Copies = 1
        Catch ex As Exception
            ' On failure only a message is shown, and the job goes on with whatever settings were
            ' already applied.
            MsgBox("BeginPrint Error Found!" + vbNewLine + ex.Message)
        End Try
    End Sub

    Private Sub SalaryprintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles SalaryprintDoc.PrintPage
        Try
            Dim FontFaceTopic As New Font("Arial Round", 16, FontStyle.Bold)
            Dim FontFaceTitle As New Font("Arial", 14, FontStyle.Regular)
            Dim FontFaceTitleBold As New Font("Arial", 14, FontStyle.Bold)
            Dim FontFaceDescription As New Font("Arial", 7, FontStyle.Regular)
            Dim FontFacePrintDateTime As New Font("Arial", 8, FontStyle.Regular)
            Dim FontFaceSign As New Font("Arial", 8, FontStyle.Underline)
            Dim TextAling As New StringFormat()
            Dim TextAlingRight As New StringFormat()
            Dim TextAlingCenter As New StringFormat()
            TextAling.Alignment = StringAlignment.Near
            TextAlingRight.Alignment = StringAlignment.Far
            TextAlingCenter.Alignment = StringAlignment.Center
            ' Paper sizes are in hundredths of an inch, which matches the page Graphics' default
            ' unit, so these values serve directly as drawing coordinates; A4 gives 827 by 1169.
            Dim PageWidth As Integer = SalaryprintDoc.DefaultPageSettings.PaperSize.Width
            Dim PageHeight As Integer = SalaryprintDoc.DefaultPageSettings.PaperSize.Height
            Dim LabelMarginLeft As Integer = SalaryprintDoc.DefaultPageSettings.Margins.Left
            Dim LabelMarginRight As Integer = 25
            Dim LabelMiddleX As Integer = PageWidth / 2
            Dim ColunMargenX As Integer = LabelMiddleX / 1.7
            Dim BilColunMargenX As Integer = 25
            Dim LabelMarginTop As Integer = SalaryprintDoc.DefaultPageSettings.Margins.Top
            Dim BarcodeFontSize As Integer = 2
            Dim BarcodeMarginTop As Integer = 60
            Dim LinePen As New Pen(Brushes.Red)
            LinePen.Width = 1.0F
            LinePen.LineJoin = LineJoin.Round

            ' A dashed rule longer than any page width; drawing clips it at the paper edge.
            Dim LineStyle As String = "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"

            Dim CompanyTitleFont As New System.Drawing.Font("Arial Round", 16, System.Drawing.FontStyle.Bold)
            Dim CompanyLocationFontFace As New Font("Arial", 12, FontStyle.Regular)
            ' Despite its name this holds a vertical position, starting at the top margin and
            ' stepping down one line per branch detail.
            Dim CompanyTopX As Integer = SalaryprintDoc.DefaultPageSettings.Margins.Top

            'Draw company name title to paper
            e.Graphics.DrawString(My.Settings.TblCompanyNameTitle, CompanyTitleFont, Brushes.Blue, LabelMiddleX, 25, TextAlingCenter)
            'Draw compnay address,contact infor
            CompanyTopX += 25
            ' Branch details sit left-aligned in the right half; for A4 they start at x = 414 + 25
            ' + 25 = 464.
            e.Graphics.DrawString(My.Settings.TblBranchName, CompanyLocationFontFace, Brushes.Black, LabelMiddleX + LabelMarginRight + BilColunMargenX, CompanyTopX, TextAling)
            ' Font.Size is in points, so each detail line moves down 12 + 12 = 24 units.
            CompanyTopX += CompanyLocationFontFace.Size + 12
            e.Graphics.DrawString(My.Settings.TblBranchAddress, CompanyLocationFontFace, Brushes.Black, LabelMiddleX + LabelMarginRight + BilColunMargenX, CompanyTopX, TextAling)
            CompanyTopX += CompanyLocationFontFace.Size + 12
            e.Graphics.DrawString(My.Settings.TblBranchMobileNumber, CompanyLocationFontFace, Brushes.Black, LabelMiddleX + LabelMarginRight + BilColunMargenX, CompanyTopX, TextAling)
            CompanyTopX += CompanyLocationFontFace.Size + 12
            e.Graphics.DrawString(My.Settings.TblBranchGmail, CompanyLocationFontFace, Brushes.Black, LabelMiddleX + LabelMarginRight + BilColunMargenX, CompanyTopX, TextAling)
            'Draw Print date and time to paper
            e.Graphics.DrawString(Now, FontFacePrintDateTime, Brushes.DimGray, PageWidth - Val(LabelMarginRight + BilColunMargenX), 5, TextAlingRight)
            LabelMarginTop += 25
            ' Together with the next line, this moves the body down by the StaffImageHeight
            ' setting; the font-height term cancels out.
            LabelMarginTop += Val(My.Settings.StaffImageHeight - Val(FontFaceTopic.Height))
            LabelMarginTop += Val(FontFaceTopic.Height)
            'draw the line from body and title 
            e.Graphics.DrawRectangle(LinePen, New Rectangle(0, LabelMarginTop, PageWidth, 1))

            Dim ColunTitle As Integer
            ColunTitle = 15

            Dim ColumSetap As Integer = 18
            Dim Age As String
            ' Date of birth and age come from the staff record of the slip's ID card number.
            Dim Slip As DataGridViewRow = PayRolls.dgvSlipShow.Rows(SlipRow)
            Dim DateOfBirth As String = Nothing
            Age = Nothing
            ' OleDb placeholders are positional, so only the order of added parameters matters,
            ' not the "@IdCardNumber" name.
            Dim StaffCommand As New OleDb.OleDbCommand("select DateOfBirth from " & DFRecordsTblName & " where IdCardNumber=?", conDBM)
            StaffCommand.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(Slip.Cells("IdCard").Value))
            Dim StaffTable As New DataTable
            ConnectOledb()
            ' The reader is loaded in full into the table before the connection is closed on the
            ' next line.
            StaffTable.Load(StaffCommand.ExecuteReader)
            DisConnectOledb()
            ' With no matching staff record or a null birth date, both Date of Birth and Age print
            ' with no value.
            If StaffTable.Rows.Count > 0 AndAlso Not IsDBNull(StaffTable.Rows(0).Item(0)) Then
                DateOfBirth = Format(StaffTable.Rows(0).Item(0), "dd/MM/yyyy")
                Age = AgeText(StaffTable.Rows(0).Item(0))
            End If
            LabelMarginTop += 5
            e.Graphics.DrawString("Date of Birth ", FontFaceTitleBold, Brushes.Black, LabelMarginRight, LabelMarginTop)
            e.Graphics.DrawString(" : ", FontFaceTitleBold, Brushes.Black, ColunMargenX, LabelMarginTop, TextAlingCenter)
            e.Graphics.DrawString(DateOfBirth, FontFaceTitle, Brushes.Black, ColunMargenX + ColunTitle, LabelMarginTop, TextAling)

            ' The dashed rule falls 18 units below each label line and works as a row separator.
            e.Graphics.DrawString(LineStyle, FontFaceDescription, Brushes.Green, 0, LabelMarginTop + ColumSetap)
            LabelMarginTop += Val(FontFaceTitle.Height) + 10
            e.Graphics.DrawString("Age ", FontFaceTitleBold, Brushes.Black, LabelMarginRight, LabelMarginTop)
            e.Graphics.DrawString(" : ", FontFaceTitleBold, Brushes.Black, ColunMargenX, LabelMarginTop, TextAlingCenter)
            e.Graphics.DrawString(Age, FontFaceTitle, Brushes.Black, ColunMargenX + ColunTitle, LabelMarginTop, TextAling)

            e.Graphics.DrawString(LineStyle, FontFaceDescription, Brushes.Green, 0, LabelMarginTop + ColumSetap)
            ' The row's cells follow two to a line, left and right half, each under its column's
            ' header text as the screen shows it; the photo is left out.
            Dim CellX As Integer = LabelMiddleX
            ' CellX starts at the middle, so the first cell flips to the left and opens a new
            ' line. With cells A, B and C, A goes left on a new line, B goes right on the same
            ' line, and C goes left on the next line.
            For Each Cell As DataGridViewCell In Slip.Cells
                ' Photo cells are skipped and do not take a half-line slot.
                If TypeOf Cell Is DataGridViewImageCell Then Continue For
                If CellX = LabelMiddleX Then
                    CellX = 0
                    LabelMarginTop += Val(FontFaceTitle.Height) + 10
                    e.Graphics.DrawString(LineStyle, FontFaceDescription, Brushes.Green, 0, LabelMarginTop + ColumSetap)
                Else
                    CellX = LabelMiddleX
                End If
                e.Graphics.DrawString(Cell.OwningColumn.HeaderText & " ", FontFaceTitleBold, Brushes.Black, CellX + LabelMarginRight, LabelMarginTop)
                e.Graphics.DrawString(" : ", FontFaceTitleBold, Brushes.Black, CellX + ColunMargenX, LabelMarginTop, TextAlingCenter)
                ' FormattedValue prints the value as the grid displays it, so grid formatting
                ' carries over to paper.
                e.Graphics.DrawString(Convert.ToString(Cell.FormattedValue), FontFaceTitle, Brushes.Black, CellX + ColunMargenX + ColunTitle, LabelMarginTop, TextAling)
            Next
            ' Steps below the last line of cells before the red divider.
            LabelMarginTop += ColumSetap + 6
            'Draw the line from detail infomation and bank detatil
            e.Graphics.DrawRectangle(LinePen, New Rectangle(0, LabelMarginTop, PageWidth, 1))
            ' Leaves 50 units of blank space above the three signature captions.
            LabelMarginTop += 50
            'Print Part
            e.Graphics.DrawString("Employee Signature", FontFaceSign, Brushes.Black, LabelMarginRight, LabelMarginTop, TextAling)
            ' The three captions are aligned left, centre and right, at the left margin, the page
            ' middle and 50 units from the right edge.
            e.Graphics.DrawString("Account Signature", FontFaceSign, Brushes.Black, LabelMiddleX, LabelMarginTop, TextAlingCenter)
            e.Graphics.DrawString("Manager Signature", FontFaceSign, Brushes.Black, PageWidth - Val(LabelMarginRight + BilColunMargenX), LabelMarginTop, TextAlingRight)
            ' The page number is the slip's row position plus one, counted against all rows of the
            ' grid.
            e.Graphics.DrawString("Pages: " & SlipRow + 1 & " of " & PayRolls.dgvSlipShow.RowCount, FontFacePrintDateTime, Brushes.DimGray, LabelMarginRight, PageHeight - 50)
            ' Advances to the next row only after this page is drawn; BeginPrint resets it to zero
            ' for the next job.
            SlipRow += 1
            ' Asks for another page while rows remain, so a grid with 3 rows prints pages for rows
            ' 0, 1 and 2, then stops.
            e.HasMorePages = SlipRow < PayRolls.dgvSlipShow.RowCount
        Catch ex As Exception
            MsgBox("PrintPage Error Found!" + vbNewLine + ex.Message)
        End Try
    End Sub


End Module

' Lists records from the database in a grid and prints one barcode sticker per grid row. After the
' form loads, a one-shot timer fills the printer, sub-group and nationality lists and loads every
' record. Each filter combo box reloads the grid through a parameterised LIKE query, and Retrieve
' clears the filters and reloads everything. AllRecordsTable holds the last query result and
' drives the page count, while printing reads only the grid: BeginPrint applies the chosen printer
' and copy count, and PrintPage draws one row per page, keeping its place in a static counter
' between pages.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports Microsoft.Office.Interop
Public Class PrintSticker


    ''' <summary>
    ''' Declared WithEvents so the BeginPrint and PrintPage handlers below can bind to it with
    ''' Handles; the same document is reused for every print or preview.
    ''' </summary>
    Private WithEvents PD As New PrintDocument
    Dim PPD As New PrintPreviewDialog
    Dim pagesetup As New PageSettings
    ''' <summary>
    ''' Shared by LoadRecords, FilterRecordsLoad and txtPaperQty_ValueChanged; its row count, not
    ''' the grid's, is used for the page total.
    ''' </summary>
    Dim AllRecordsTable As New DataTable
    Private Sub PrintSticker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lists are filled on the first timer tick, so this handler returns at once.
        TimerLoadForm.Start()
    End Sub
    Private Sub TimerLoadForm_Tick_1(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopped first so the four loads run once for each Start.
        TimerLoadForm.Stop()
        LoadPrintersName()
        LoadSectionNames()
        LoadNationalitys()
        LoadRecords()
        If Me.Visible = False Then
            Me.Show()
        End If
    End Sub
    Public Sub LoadPrintersName()
        Try
            Dim printerDocument As New PrintDocument

            ComboBoxPrintersName.Items.Clear()

            For Each InstalledPrinters As String In PrinterSettings.InstalledPrinters()
                ComboBoxPrintersName.Items.Add(InstalledPrinters)

            Next
            ' With no printers installed this throws, and the Catch leaves the list empty, which
            ' btnPrint then rejects as no printer selected.
            ComboBoxPrintersName.SelectedIndex = 0
        Catch ex As Exception
            ComboBoxPrintersName.Items.Clear()
        End Try
    End Sub
    Public Sub LoadSectionNames()

        Try
            Dim Cmd As OleDbCommand
            Dim Dt As New DataTable

            ' Column 1 of each row is the sub-group name; the rows are sorted, but duplicates are
            ' dropped by the scan below rather than by the query.
            Cmd = New OleDbCommand("select * from " & ModuleIds.DFSubGroup & " order by SubGroup", conDBM)

            Dt.Clear()
            ConnectOledb()
            Dt.Load(Cmd.ExecuteReader)
            DisConnectOledb()

            If Dt.Rows.Count > 0 Then
                Dim ItemsExist As Boolean
                Dim TempSG As String

                ComboBoxSubGroup.Items.Clear()
                TempSG = Nothing
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ' ItemsExist stays True only when no existing item equals this name, so e.g.
                    ' rows A, A, B add A once and then B.
                    ItemsExist = True
                    TempSG = Dt.Rows(i).Item(1)
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For SG As Integer = 0 To ComboBoxSubGroup.Items.Count - 1
                            If TempSG = ComboBoxSubGroup.Items(SG).ToString Then
                                ItemsExist = False
                            End If
                        Next
                        If ItemsExist = True Then
                            ComboBoxSubGroup.Items.Add(Dt.Rows(i).Item(1))
                        End If
                        ItemsExist = True
                    Else
                        ComboBoxSubGroup.Items.Add(Dt.Rows(i).Item(1))
                        ComboBoxSubGroup.Refresh()
                    End If

                Next
            End If

        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub
    Public Sub LoadNationalitys()

        Try
            Dim Cmd As OleDbCommand
            Dim Dt As New DataTable
            ' Column 0 of each row is taken as the nationality shown in the list; every row is
            ' added, with no duplicate check.
            Cmd = New OleDbCommand("select * from " & ModuleIds.DFCountryTable & " order by Nationality", conDBM)

            Dt.Clear()
            ConnectOledb()
            Dt.Load(Cmd.ExecuteReader)
            DisConnectOledb()
            If Dt.Rows.Count > 0 Then
                Dim j As Integer
                ComboBoxCountry.Items.Clear()
                j = 0
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ComboBoxCountry.Items.Add(Dt.Rows(i).Item(0))
                    j += 1
                Next
            End If

        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbNewLine & ex.Message)
        End Try


    End Sub
    Public Sub LoadRecords()
        Try
            Dim qryLoadRecords As OleDbCommand
            ' The grid is cleared and AllRecordsTable emptied before loading, so a repeated call
            ' replaces the rows instead of appending to them.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            qryLoadRecords = New OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " order by ID", conDBM)
            ConnectOledb()
            AllRecordsTable.Load(qryLoadRecords.ExecuteReader)
            DisConnectOledb()
            If AllRecordsTable.Rows.Count > 0 Then
                For i As Integer = 0 To AllRecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    ' Grid columns 0 to 8 take table columns 1, 5, 6, 8, 9, 10, 14, 15 and 17;
                    ' PD_PrintPage reads grid columns 0, 3 and 7, so this mapping decides what a
                    ' sticker shows.
                    DgvList.Rows(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString
                    DgvList.Rows(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString
                    DgvList.Rows(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(8).ToString
                    DgvList.Rows(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(9).ToString
                    DgvList.Rows(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(10).ToString
                    DgvList.Rows(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString
                    DgvList.Rows(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString


                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing

                MsgBox("No Record Found!")
            End If
            GroupBoxRecords.Text = DgvList.RowCount & " Rows"
            ' One sticker per page times the copy count: 12 rows with a quantity of 3 gives "36
            ' Page".
            lblTotalPage.Text = Val(AllRecordsTable.Rows.Count) * Convert.ToDouble(txtPaperQty.Value) & " Page"
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            lblTotalPage.Text = "0 Page"
            GroupBoxRecords.Text = "0 Rows"
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub FilterRecordsLoad()

        Try
            Dim qryLoadRecords As OleDbCommand
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            ' OleDb matches the ? markers by position, so the AddWithValue calls must stay in the
            ' same order as the markers; the @ names are not used for matching.
            qryLoadRecords = New OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where Nationality like ? and Gender like ? and SubGroup like ? and Grade like ? and Present like ? order by ID", conDBM)
            ' Each filter is a prefix match: "Ind" matches any value starting with Ind, and an
            ' empty box becomes "%", which matches every non-null value in that column.
            qryLoadRecords.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            qryLoadRecords.Parameters.AddWithValue("@Gender", ComboBoxGender.Text & "%")
            qryLoadRecords.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            qryLoadRecords.Parameters.AddWithValue("@Grade", ComboBoxGraded.Text & "%")
            qryLoadRecords.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            ConnectOledb()
            AllRecordsTable.Load(qryLoadRecords.ExecuteReader)
            DisConnectOledb()
            If AllRecordsTable.Rows.Count > 0 Then
                For i As Integer = 0 To AllRecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    DgvList.Rows(i).Cells(0).Value = AllRecordsTable.Rows(i).Item(1).ToString
                    DgvList.Rows(i).Cells(1).Value = AllRecordsTable.Rows(i).Item(5).ToString
                    DgvList.Rows(i).Cells(2).Value = AllRecordsTable.Rows(i).Item(6).ToString
                    DgvList.Rows(i).Cells(3).Value = AllRecordsTable.Rows(i).Item(8).ToString
                    DgvList.Rows(i).Cells(4).Value = AllRecordsTable.Rows(i).Item(9).ToString
                    DgvList.Rows(i).Cells(5).Value = AllRecordsTable.Rows(i).Item(10).ToString
                    DgvList.Rows(i).Cells(6).Value = AllRecordsTable.Rows(i).Item(14).ToString
                    DgvList.Rows(i).Cells(7).Value = AllRecordsTable.Rows(i).Item(15).ToString
                    DgvList.Rows(i).Cells(8).Value = AllRecordsTable.Rows(i).Item(17).ToString
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
            End If
            ' Uses the same count and page formula as LoadRecords, but an empty result shows no
            ' message box, so changing filters stays quiet.
            GroupBoxRecords.Text = DgvList.RowCount & " Rows"
            lblTotalPage.Text = Val(AllRecordsTable.Rows.Count) * Convert.ToDouble(txtPaperQty.Value) & " Page"
        Catch ex As Exception
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            lblTotalPage.Text = "0 Page"
            GroupBoxRecords.Text = "0 Rows"
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        FilterRecordsLoad()
    End Sub

    Private Sub ComboBoxSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.SelectedIndexChanged
        FilterRecordsLoad()
    End Sub

    Private Sub ComboBoxPresent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPresent.SelectedIndexChanged
        FilterRecordsLoad()
    End Sub

    Private Sub ComboBoxGraded_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGraded.SelectedIndexChanged
        FilterRecordsLoad()

    End Sub

    Private Sub ComboBoxGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGender.SelectedIndexChanged
        FilterRecordsLoad()

    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        ComboBoxCountry.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxPresent.Text = Nothing
        ComboBoxGraded.Text = Nothing
        ComboBoxGender.Text = Nothing
        LoadRecords()
    End Sub

    Private Sub txtPaperQty_ValueChanged(sender As Object, e As EventArgs) Handles txtPaperQty.ValueChanged
        lblTotalPage.Text = Val(AllRecordsTable.Rows.Count) * Convert.ToDouble(txtPaperQty.Value) & " Page"
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Printing walks the grid rows, so an empty grid has nothing to print.
        If DgvList.RowCount <= 0 Then
            Exit Sub
        End If
        If ComboBoxPrintersName.Text = Nothing Then
            MsgBox("Printer Not Selected")
            Exit Sub
        End If

        ' Nothing is printed unless TblPrintOut is on. With TblPrintDialog on, the preview
        ' dialog is shown; otherwise the job prints directly.
        If My.Settings.TblPrintOut = True Then
            If My.Settings.TblPrintDialog = True Then
                ' The document is attached to the preview dialog on both paths, but only this path
                ' shows it; the other sends the job straight to the printer.
                PPD.Document = PD
                PPD.ShowDialog()
            Else
                PPD.Document = PD
                PD.Print()
            End If
        End If

    End Sub
    Private Sub PD_BeginPrint(sender As Object, e As PrintEventArgs) Handles PD.BeginPrint

        PD.DefaultPageSettings.Landscape = False
        ' Applied at the start of every job, so a change of printer in the combo box takes effect
        ' on the next print or preview.
        PD.PrinterSettings.PrinterName = ComboBoxPrintersName.Text

        ' A quantity of zero cancels the job before any page is drawn.
        If txtPaperQty.Value = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        If txtPaperQty.Value > 0 Then
            ' Copies repeats the whole run of stickers, which is why the page total is rows times
            ' quantity.
            PD.PrinterSettings.Copies = Convert.ToInt32(txtPaperQty.Value)
        End If


    End Sub
    Private Sub PD_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PD.PrintPage
        Dim f As New Drawing.Font("Arial", 8, FontStyle.Bold)

        Dim f3 As New Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim ytopspaces As Integer = 0

        Dim format As New StringFormat()
        Dim format1 As New StringFormat()
        format.Alignment = StringAlignment.Far
        format1.Alignment = StringAlignment.Center

        ' Static, so it keeps the next grid row (1-based) between PrintPage calls; it returns to 1
        ' only after the last page, so the next job starts at the first row.
        Static j As Integer = 1
        For i As Integer = j To DgvList.RowCount
            ' Only the row at j is drawn; i is used just to advance j, so each call draws exactly
            ' one sticker.
            Dim CtlQty As Integer = Convert.ToInt32(j) - 1
            Try
                ' Layout traced for BarcodeTop 20: the barcode fills 38 to 73, the column 0 text
                ' is drawn at 28, and the line below starts at 74, all in page units.
                ytopspaces += My.Settings.BarcodeTop + 18
                Dim encoder As New MessagingToolkit.Barcode.BarcodeEncoder

                Dim format12 As MessagingToolkit.Barcode.BarcodeFormat
                format12 = CType(30, MessagingToolkit.Barcode.BarcodeFormat)
                ' Grid column 7 is both the encoded value and the text after the bar on the bottom
                ' line.
                Dim txtval As String = DgvList.Rows(CtlQty).Cells(7).Value
                Dim encoded As Image = encoder.Encode(format12, txtval)
                Dim bm As Image = New Bitmap(encoded)
                ' The encoded image is copied into a new Bitmap before drawing, and both are
                ' disposed on each page.
                encoded.Dispose()
                e.Graphics.DrawImage(bm, My.Settings.BarcodeLeft - 10, ytopspaces, My.Settings.BarcodeWidth - 25, 35)
                bm.Dispose()
                ytopspaces -= 10
                e.Graphics.DrawString(DgvList.Rows(CtlQty).Cells(0).Value, f, Brushes.Black, My.Settings.BarcodeLeft, ytopspaces)
                ytopspaces += 46
                e.Graphics.DrawString(DgvList.Rows(CtlQty).Cells(3).Value & " | " & DgvList.Rows(CtlQty).Cells(7).Value, f3, Brushes.Black, My.Settings.BarcodeLeft, ytopspaces)


            Catch ex As Exception
                ' A failing row still counts as printed; the page-flow check below runs anyway, so
                ' the job goes on to the next row.
                MsgBox("Barcode Printing Error Found!" & vbNewLine & ex.Message)
            End Try

            If DgvList.RowCount > 0 Then
                ' With 3 rows: page 1 draws row 0 and sets j to 2, page 2 draws row 1 and sets j
                ' to 3, and page 3 sees j >= 3, ends the job and falls through to the reset below.
                If j >= DgvList.RowCount Then
                    e.HasMorePages = False
                    Exit For
                Else
                    e.HasMorePages = True
                    j = i + 1
                    f.Dispose()
                    f3.Dispose()
                    format.Dispose()
                    format1.Dispose()
                    Exit Sub
                End If
            End If

        Next
        ' Also reached when the grid is empty, since the loop then never runs.
        j = 1
        f.Dispose()
        f3.Dispose()
        format.Dispose()
        format1.Dispose()

    End Sub
End Class

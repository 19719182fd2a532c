' Looks up a staff record from a typed barcode value and prints a Code 39 label showing the
' matched name and the number. Pressing Enter in the number box runs a LIKE search, and a single
' match fills the name box. Preview and direct printing share one PrintDocument. Its BeginPrint
' handler sets the printer and copy count, and its PrintPage handler draws the label at offsets
' taken from application settings. A timer tick makes the form an MDI child, sets up the preview
' checkbox and loads the printer list before the form is shown.
Imports System.Data.OleDb
Imports MessagingToolkit.Barcode
Imports System.Drawing.Printing
Public Class BarcodePrint
    ''' <summary>
    ''' WithEvents lets the BeginPrint and PrintPage handlers below run for both preview and direct
    ''' printing.
    ''' </summary>
    Private WithEvents PD As New PrintDocument
    Dim PPD As New PrintPreviewDialog
    Dim pagesetup As New PageSettings
    Sub LoadPrintersName()
        Try
            Dim P As New PrintDocument
            Dim Pr As String
            ComboBoxPrintersName.Items.Clear()
            For Each Pr In PrinterSettings.InstalledPrinters
                ComboBoxPrintersName.Items.Add(Pr)
            Next
            ' With no printers installed this index throws, and the catch leaves the list empty so
            ' the print click reports that no printer is selected.
            ComboBoxPrintersName.SelectedIndex = 0
        Catch ex As Exception
            ComboBoxPrintersName.Items.Clear()
        End Try
    End Sub
    Private Sub txtBarcodeNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcodeNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from beeping or reaching the textbox.
            e.SuppressKeyPress = True
            If txtBarcodeNumber.Text = "" Then
                txtBarcodeName.Text = ""
                System.Media.SystemSounds.Beep.Play()
            Else
                SearchRecordsDairect()
            End If
        End If

    End Sub
    Sub SearchRecordsDairect()
        Try
            ' OleDb binds ? placeholders by position, so the three parameters must stay in this
            ' order and their names are ignored. Each column is matched by substring, so "123"
            ' also matches a passport "A1234".
            Dim cmd As OleDbCommand = New OleDbCommand("select StaffName, PassportNo, IdCardNumber from " & DFRecordsTblName & "  where StaffName like ? or PassportNo like ? or IdCardNumber like ? order by ID", conDBM)
            cmd.Parameters.AddWithValue("@StaffName", "%" & txtBarcodeNumber.Text & "%")
            cmd.Parameters.AddWithValue("@PassportNo", "%" & txtBarcodeNumber.Text & "%")
            cmd.Parameters.AddWithValue("@IdCardNumber", "%" & txtBarcodeNumber.Text & "%")
            Dim dts As DataTable = New DataTable
            dts.Clear()

            ConnectOledb()

            dts.Load(cmd.ExecuteReader)
            DisConnectOledb()
            ' Only exactly one matching row is accepted, so a fragment that hits several records
            ' blanks the name just like no match.
            If dts.Rows.Count = 1 Then
                ' Item(0) is StaffName because of the column order in the select.
                txtBarcodeName.Text = dts.Rows(0).Item(0)
            Else
                txtBarcodeName.Text = ""
                System.Media.SystemSounds.Beep.Play()
            End If

        Catch ex As Exception
            MsgBox("Loading Record Error Found!" & ex.Message)
        End Try
    End Sub
    Private Sub PD_BeginPrint(sender As Object, e As PrintEventArgs) Handles PD.BeginPrint
        PD.DefaultPageSettings.Landscape = False
        PD.PrinterSettings.PrinterName = ComboBoxPrintersName.Text
        ' A blank, non-numeric or non-positive quantity leaves Copies at its existing value.
        If txtLabelQuantity.Text = "" Then
            Exit Sub
        End If
        Dim labelCopies As Integer
        If Integer.TryParse(txtLabelQuantity.Text, labelCopies) AndAlso labelCopies > 0 Then
            PD.PrinterSettings.Copies = labelCopies
        End If
    End Sub

    Private Sub PD_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PD.PrintPage
        Dim PrintFont As New Font("Arial", 7, FontStyle.Bold)
        Dim Y As Integer = 0
        Dim right As New StringFormat
        Dim format As New StringFormat
        right.Alignment = StringAlignment.Far
        format.Alignment = StringAlignment.Center
        Try
            ' For example, with BarcodeTop 10 the barcode spans Y 28 to 68, the name is drawn at
            ' 22 and the number at 63.
            Y += My.Settings.BarcodeTop + 18
            Dim encoder As BarcodeEncoder = New BarcodeEncoder()
            Dim format1 As BarcodeFormat = New BarcodeFormat()
            format1 = MessagingToolkit.Barcode.BarcodeFormat.Code39
            ' The encoded image is copied into a new Bitmap, and Using disposes both once they are
            ' drawn.
            Using encodedImage As Image = encoder.Encode(format1, txtBarcodeNumber.Text), barcodeImage As Image = New Bitmap(encodedImage)
                e.Graphics.DrawImage(barcodeImage, My.Settings.BarcodeLeft - 15, Y, My.Settings.BarcodeWidth, 40)
            End Using

            Y -= 6
            e.Graphics.DrawString(txtBarcodeName.Text, PrintFont, Brushes.Black, My.Settings.BarcodeLeft, Y)

            Y += 41
            e.Graphics.DrawString(txtBarcodeNumber.Text, PrintFont, Brushes.Black, My.Settings.BarcodeLeft, Y)


        Catch vEx As Exception
            ' Cancelling stops the job rather than printing a half-drawn label.
            e.Cancel = True
            MsgBox("Barcode Printing Error Found!" & vbCrLf & vEx.Message)
        Finally
            PrintFont.Dispose()
            right.Dispose()
            format.Dispose()
        End Try
    End Sub

    Private Sub btnPrintBarcode_Click(sender As Object, e As EventArgs) Handles btnPrintBarcode.Click
        If txtBarcodeNumber.Text.Length <= 0 Then
            Exit Sub
        End If
        If ComboBoxPrintersName.Text = Nothing Then
            MsgBox("Printer Not Selected")
        Else
            ' When TblPrintOut is false the click does nothing.
            If My.Settings.TblPrintOut = True Then
                If My.Settings.TblPrintDialog = True Then
                    ' The preview renders through the same PD handlers, so its print button prints
                    ' the same label.
                    If CheckBoxPreview.Checked = True Then
                        PPD.Document = PD
                        PPD.ShowDialog()
                    Else
                        PPD.Document = PD
                        PD.Print()
                    End If

                Else
                    PPD.Document = PD
                    PD.Print()
                End If
            End If
        End If
    End Sub

    Private Sub btnLoadList_Click(sender As Object, e As EventArgs) Handles btnLoadList.Click
        RecordListForm.ShowDialog()
    End Sub

    Private Sub btnClearForm_Click(sender As Object, e As EventArgs) Handles btnClearForm.Click
        txtBarcodeName.Text = Nothing
        txtBarcodeNumber.Text = Nothing
        txtBarcodeNumber.Focus()
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopping first makes the setup run once for each timer start.
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            ' Setup runs only while the form is hidden, so later ticks just bring it to the front.
            MdiParent = Home
            If My.Settings.TblPrintDialog = True Then
                CheckBoxPreview.Visible = True
                CheckBoxPreview.Checked = True
            Else
                CheckBoxPreview.Visible = False
                CheckBoxPreview.Checked = False
            End If

            LoadPrintersName()
            Show()

        End If
    End Sub
End Class

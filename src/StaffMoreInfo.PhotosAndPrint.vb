' Fills the staff details form's salary, advance and other-charge labels from the shared
' ArrayDouble, ArrayInteger and Arraydate arrays, finds a staff record by ID card number, loads
' the stored ID card and passport photos, opens the related entry dialogs, and prints the record.
' Photos follow a fixed path: TimerPhotosShow counts Wallphotostime down, then starts
' BackgroundWorkerAllPhotos, which fills the shared ImgArrays slots off the UI thread, and its
' completion handler moves them into the picture boxes. Printing follows another: btnPrint_Click
' hides the search controls, captures GroupBoxMaster into mPrintBitMap and disables the form. Then
' printDoc_BeginPrint chooses the printer, A4 and landscape, and printDoc_PrintPage draws the page
' and restores the form.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.Media
Imports MessagingToolkit.Barcode
Imports System.Drawing.Text

Partial Public Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread after BackgroundWorkerDoc finishes and copies the array slots into
    ''' labels in a fixed index order. Any exception in the advance, charge or increment part clears
    ''' all salary details through ClearSalaryDetails. The inner Try around the attendance part
    ''' swallows its errors, so those labels can stay half filled.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerDoc.RunWorkerCompleted
        Try
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            'ArrayDouble(0)=NetSalaryWithoutIncrement
            'ArrayDouble(1)=TotalIncrementAmt
            'ArrayDouble(2)=NetSalary
            'ArrayDouble(3)=LastIncrementAmt
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            lblBasicSalary.Text = ArrayDouble(0)
            ' Each label first takes the raw value, then is rewritten through Val to three
            ' decimals. Later sums read these rounded label texts, not the array values, so a net
            ' salary of 1234.5678 takes part in them as 1234.568.
            lblBasicSalary.Text = Format(Val(lblBasicSalary.Text), "0.000")

            lblTotalIncrement.Text = ArrayDouble(1)
            lblTotalIncrement.Text = Format(Val(lblTotalIncrement.Text), "0.000")

            lblNetSalary.Text = ArrayDouble(2)
            lblNetSalary.Text = Format(Val(lblNetSalary.Text), "0.000")

            lblLastIncrementAmt.Text = ArrayDouble(3)
            lblLastIncrementAmt.Text = Format(Val(lblLastIncrementAmt.Text), "0.000")
            ' The date slot is shown only when the amount is positive. A zero or negative amount,
            ' or text Val cannot read, shows the fixed text instead.
            If Val(lblLastIncrementAmt.Text) > 0 Then
                lblLastIncrementDate.Text = Arraydate(0)
            Else
                lblLastIncrementDate.Text = "No increase"
            End If
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            'ArrayDouble(4)=TotalAdvanceAmt
            'ArrayDouble(5)=PaidAdvanceAmt
            'ArrayDouble(6)=HoldAdvanceAmt
            'ArrayDouble(7)=LastAdvanceCutAmt
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            lblTotalAdvance.Text = ArrayDouble(4)
            lblTotalAdvance.Text = Format(Val(lblTotalAdvance.Text), "0.000")

            lblPaidAdvanceAmt.Text = ArrayDouble(5)
            lblPaidAdvanceAmt.Text = Format(Val(lblPaidAdvanceAmt.Text), "0.000")

            lblHoldAdvance.Text = ArrayDouble(6)
            lblHoldAdvance.Text = Format(Val(lblHoldAdvance.Text), "0.000")

            lblLastAdvanceCutAmt.Text = ArrayDouble(7)
            lblLastAdvanceCutAmt.Text = Format(Val(lblLastAdvanceCutAmt.Text), "0.000")
            If Val(lblLastAdvanceCutAmt.Text) > 0 Then
                lblLastAdvanceCutDate.Text = Arraydate(1)
            Else
                lblLastAdvanceCutDate.Text = "No Deductions"
            End If
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            'ArrayDouble(8)=TotalOtherChargeAmt
            'ArrayDouble(9)=PaidOtherChargeAmt
            'ArrayDouble(10)=HoldOtherChargeAmt
            'ArrayDouble(11)=LastOtherChargeCutAmt
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            lblTotalOtherCharge.Text = ArrayDouble(8)
            lblTotalOtherCharge.Text = Format(Val(lblTotalOtherCharge.Text), "0.000")

            lblPaidOtherCharge.Text = ArrayDouble(9)
            lblPaidOtherCharge.Text = Format(Val(lblPaidOtherCharge.Text), "0.000")

            lblHoldOtherCharge.Text = ArrayDouble(10)
            lblHoldOtherCharge.Text = Format(Val(lblHoldOtherCharge.Text), "0.000")

            lblLastOtherChargeCutAmt.Text = ArrayDouble(11)
            lblLastOtherChargeCutAmt.Text = Format(Val(lblLastOtherChargeCutAmt.Text), "0.000")
            If Val(lblLastOtherChargeCutAmt.Text) > 0 Then
                lblLastOtherChargeCutDate.Text = Arraydate(2)
            Else
                lblLastOtherChargeCutDate.Text = "No Deductions"
            End If

            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            'ArrayInteger(0)= FOR OVERTIME
            'ArrayInteger(1)= FOR TOTAL DAYS
            'ArrayDouble(12)= FOR WORKED DAY
            'ArrayDouble(13)= FOR PAID AMOUNT
            'ArrayDouble(14)= FOR OT Rate
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            Try
                Dim lblDayAndWorkDay As String
                ' Builds worked days over total days, e.g. 25.5 and 30 give "25.50 / 30 Days".
                lblDayAndWorkDay = Format(Val(ArrayDouble(12)), "0.00") & " / " & ArrayInteger(1) & " Days"
                lblWorkAndTotalDays.Text = lblDayAndWorkDay

                lblOverTimeDays.Text = ArrayInteger(0)
                lblOverTimeDays.Text = Format(Val(lblOverTimeDays.Text), "0") & " Days"

                ' Only displays the overtime rate. The net amount below is computed with
                ' My.Settings.OverTimeRate, not this slot.
                lblOtRate.Text = ArrayDouble(14)
                lblOtRate.Text = Format(Val(lblOtRate.Text), "0.000")

                ' Per-day cost is the rounded net salary divided by the total days, e.g. 300.000 /
                ' 30 gives 10.000.
                lblPerDayCost.Text = Val(lblNetSalary.Text) / ArrayInteger(1)
                lblPerDayCost.Text = Format(Val(lblPerDayCost.Text), "0.000")

                ' Salary earned is the per-day cost times the worked days, e.g. 10 × 25.5 = 255.
                ' The line below adds the overtime days times My.Settings.OverTimeRate, e.g. 3 × 2
                ' = 6, giving a net amount of 261.000.
                Dim ValueOne As Double = Val((Val(lblNetSalary.Text) / ArrayInteger(1))) * Val(ArrayDouble(12))
                lblNetAmount.Text = Val(My.Settings.OverTimeRate * Val(ArrayInteger(0))) + ValueOne
                lblNetAmount.Text = Format(Val(lblNetAmount.Text), "0.000")

                lblPaidSalaryAmt.Text = ArrayDouble(13)
                lblPaidSalaryAmt.Text = Format(Val(lblPaidSalaryAmt.Text), "0.000")
                ' A paid amount above zero means Arraydate(3) holds the payment date. It is
                ' converted to a DateTime, and that value's text is shown.
                If Val(lblPaidSalaryAmt.Text) > 0 Then
                    lblSalaryDate.Text = Convert.ToDateTime(Arraydate(3))
                Else
                    lblSalaryDate.Text = "Not Paid"
                End If

                ' Due salary is the net amount less the paid advance and paid other charges, e.g.
                ' 261 - (20 + 5) = 236.000.
                lblDueSalary.Text = Val(lblNetAmount.Text) - (Val(lblPaidAdvanceAmt.Text) + Val(lblPaidOtherCharge.Text))
                lblDueSalary.Text = Format(Val(lblDueSalary.Text), "0.000")

                ' The remaining difference is the due salary less what was already paid, e.g. 236
                ' - 200 = 36.000. A negative result means more was paid than was due.
                lblDifferentStatus.Text = Val(lblDueSalary.Text) - Val(lblPaidSalaryAmt.Text)
                lblDifferentStatus.Text = Format(Val(lblDifferentStatus.Text), "0.000")

            Catch ex As Exception
            End Try
        Catch ex As Exception
            ClearSalaryDetails()
        End Try
    End Sub

    ''' <summary>
    ''' An empty search box only beeps and refocuses. Searching for the card already shown, when the
    ''' shown card text is longer than one character, clears the box and beeps instead of reloading.
    ''' Every other case runs SearchCommand.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If txtSearchId.Text.Length <= 0 = True Then
            SystemSounds.Beep.Play()
            txtSearchId.Focus()
        Else
            If lblIdCard.Text.Length > 1 = True Then
                If lblIdCard.Text = txtSearchId.Text = True Then
                    txtSearchId.Text = Nothing
                    SystemSounds.Beep.Play()
                Else
                    SearchCommand()
                End If
            Else
                SearchCommand()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads every ID and IdCardNumber pair ordered by ID, then scans for the first card number
    ''' equal to the search text. ReadIndex becomes that row's position in the ordered list, not the
    ''' ID value, and ShowReadData receives it.
    ''' </summary>
    Sub SearchCommand()
        Try
            Dim DFTable As New DataTable
            DFTable.Clear()
            ' Column 1 of this select is IdCardNumber, which the loop compares against the search
            ' text.
            Dim DFCommand As New OleDbCommand("select ID, IdCardNumber from " & DFRecordsTblName & " order by ID", conDBM)
            ConnectOledb()
            DFTable.Load(DFCommand.ExecuteReader)
            DisConnectOledb()
            If DFTable.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To DFTable.Rows.Count - 1
                    If DFTable.Rows(i)(1) = txtSearchId.Text Then
                        ReadIndex = i
                        ShowReadData(ReadIndex)
                        txtSearchId.Text = Nothing
                        Return
                    End If
                Next
                ' Reached only when rows exist and none matched. An empty table ends silently with
                ' no message.
                MessageBox.Show("Not Found!", "Wrong ID!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MsgBox("Find Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter is swallowed so the text box does not beep, and it is routed through the search button
    ''' so both paths share one check.
    ''' </summary>
    Private Sub txtSearchId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearchId.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnSearch.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Each tick lowers Wallphotostime by one until it reaches zero or less. Then the timer stops,
    ''' slots 0 to 3 and all five picture boxes are cleared, and the photo worker starts with the
    ''' current ID card text.
    ''' </summary>
    Private Sub TimerPhotosShow_Tick(sender As Object, e As EventArgs) Handles TimerPhotosShow.Tick
        If Wallphotostime <= 0 = True Then
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            ' load the all photos image from BackgroundWorkerAllPhotos
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            TimerPhotosShow.Stop()
            ' Slot 4 is not reset here, so the completion handler shows whatever slot 4 already
            ' holds in the ATM card box.
            ImgArrays(0) = Nothing
            ImgArrays(1) = Nothing
            ImgArrays(2) = Nothing
            ImgArrays(3) = Nothing

            PictureBoxIdFront.Image = Nothing
            PictureBoxIdBack.Image = Nothing
            PictureBoxPassportFront.Image = Nothing
            PictureBoxPassportBack.Image = Nothing
            PictureBoxAtmCard.Image = Nothing
            ' A busy worker cannot be started again. In that case the tick only requests
            ' cancellation when it is supported, and no new load is started by this tick.
            If BackgroundWorkerAllPhotos.IsBusy = True Then
                If BackgroundWorkerAllPhotos.WorkerSupportsCancellation = True Then
                    BackgroundWorkerAllPhotos.CancelAsync()
                End If
            Else
                BackgroundWorkerAllPhotos.RunWorkerAsync(lblIdCard.Text)
            End If
        Else
            Wallphotostime -= 1
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and reads the first row matching the card number from the backup
    ''' database. The connection is built from the backup path, name and password settings. Every
    ''' error is swallowed, so any slot not yet filled stays Nothing.
    ''' </summary>
    Private Sub BackgroundWorkerAllPhotos_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles _
        BackgroundWorkerAllPhotos.DoWork
        Try

            Dim IdCardText As String = CStr(e.Argument)
            ' An empty card number returns at once and leaves all slots empty.
            If IdCardText.Length <= 0 = True Then Return
            Dim conWallpaper As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb;" &
                " Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            Dim CmdWallpaper As New OleDbCommand("select IdCardNumber,IdCardFrontImg,IdCardBackImg,PassportFrontImg," &
                "PassportBackImg from " & DFImagesTable & " where IdCardNumber=?", conWallpaper)
            ' OleDb binds "?" placeholders by position, so only the order of added parameters
            ' matters, not the "@IdCardNumber" name.
            CmdWallpaper.Parameters.AddWithValue("@IdCardNumber", IdCardText)
            If conWallpaper.State = ConnectionState.Closed = True Then
                conWallpaper.Open()
            Else
                conWallpaper.Close()
                conWallpaper.Open()
            End If

            ' CloseConnection makes disposing the reader close conWallpaper as well.
            Using DrWallpaper As OleDbDataReader = CmdWallpaper.ExecuteReader(CommandBehavior.CloseConnection)
                ' Only the first row is read. When no row matches, HasRows is False and all four
                ' slots stay Nothing.
                DrWallpaper.Read()
                If DrWallpaper.HasRows = True Then
                    '-----------------------------------
                    'Load the Id Card Front Image 
                    '-----------------------------------
                    If TypeOf DrWallpaper("IdCardFrontImg") Is Byte() Then
                        ' The TypeOf test skips DBNull and any non-binary value, so a missing
                        ' photo leaves its slot Nothing rather than throwing.
                        Dim aid As Byte() = DirectCast(DrWallpaper("IdCardFrontImg"), Byte())
                        Using MS1 As New MemoryStream(aid)
                            ImgArrays(0) = LoadImageCopy(MS1)
                        End Using
                    End If

                    '-----------------------------------
                    'Load the Id Card Back Image 
                    '-----------------------------------
                    If TypeOf DrWallpaper("IdCardBackImg") Is Byte() Then
                        Dim bid As Byte() = DirectCast(DrWallpaper("IdCardBackImg"), Byte())
                        Using MS2 As New MemoryStream(bid)
                            ImgArrays(1) = LoadImageCopy(MS2)
                        End Using
                    End If

                    '-----------------------------------
                    'Load the Passport Front Image 
                    '-----------------------------------
                    If TypeOf DrWallpaper("PassportFrontImg") Is Byte() Then
                        Dim cid As Byte() = DirectCast(DrWallpaper("PassportFrontImg"), Byte())
                        Using MS3 As New MemoryStream(cid)
                            ImgArrays(2) = LoadImageCopy(MS3)
                        End Using
                    End If

                    '-----------------------------------
                    'Load the Passport Back Image 
                    '-----------------------------------
                    If TypeOf DrWallpaper("PassportBackImg") Is Byte() Then
                        Dim did As Byte() = DirectCast(DrWallpaper("PassportBackImg"), Byte())
                        Using MS4 As New MemoryStream(did)
                            ImgArrays(3) = LoadImageCopy(MS4)
                        End Using
                    End If
                End If
            End Using
            conWallpaper.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Image.FromStream keeps reading from its stream for the image's lifetime. The returned bitmap
    ''' copies the pixels at the same size, and the stream-backed image is disposed as the Using
    ''' block ends.
    ''' </summary>
    Private Shared Function LoadImageCopy(ByVal MS As MemoryStream) As Image
        ' The copy does not depend on the stream, so the stream can be closed afterwards.
        Using StreamImage As Image = Image.FromStream(MS)
            Return New Bitmap(StreamImage)
        End Using
    End Function

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, successfully or not, so these PictureBox
    ''' assignments happen on the thread that owns the controls. Each box gets its slot or is
    ''' cleared, including slot 4 for the ATM card box.
    ''' </summary>
    Private Sub BackgroundWorkerAllPhotos_RunWorkerCompleted(sender As Object,
        e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _
        BackgroundWorkerAllPhotos.RunWorkerCompleted
        '-----------------------------------
        'Load the Id Card Front Image 
        '-----------------------------------
        If ImgArrays(0) IsNot Nothing = True Then
            PictureBoxIdFront.Image = ImgArrays(0)
        Else
            PictureBoxIdFront.Image = Nothing
        End If

        '-----------------------------------
        'Load the Id Card Back Image 
        '-----------------------------------
        If ImgArrays(1) IsNot Nothing = True Then
            PictureBoxIdBack.Image = ImgArrays(1)
        Else
            PictureBoxIdBack.Image = Nothing
        End If

        '-----------------------------------
        'Load the Passport Front Image 
        '-----------------------------------
        If ImgArrays(2) IsNot Nothing = True Then
            PictureBoxPassportFront.Image = ImgArrays(2)
        Else
            PictureBoxPassportFront.Image = Nothing
        End If

        '-----------------------------------
        'Load the Passport Back Image 
        '-----------------------------------
        If ImgArrays(3) IsNot Nothing = True Then
            PictureBoxPassportBack.Image = ImgArrays(3)
        Else
            PictureBoxPassportBack.Image = Nothing
        End If

        If ImgArrays(4) IsNot Nothing = True Then
            PictureBoxAtmCard.Image = ImgArrays(4)
        Else
            PictureBoxAtmCard.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each of these buttons copies the shown name and card number into a dialog's labels before
    ''' opening it modally. Those labels must be set before ShowDialog because the call blocks until
    ''' the dialog closes.
    ''' </summary>
    Private Sub btnAdvance_Click(sender As Object, e As EventArgs) Handles btnAdvance.Click
        BioAdvance.lblStaffName.Text = lblName.Text
        BioAdvance.lblStaffIdCardNo.Text = lblIdCard.Text
        BioAdvance.ShowDialog()
    End Sub

    Private Sub btnOtherCharge_Click(sender As Object, e As EventArgs) Handles btnOtherCharge.Click
        BioOtherCharge.lblStaffName.Text = lblName.Text
        BioOtherCharge.lblStaffIdCardNo.Text = lblIdCard.Text
        BioOtherCharge.ShowDialog()
    End Sub

    Private Sub btnIncrement_Click(sender As Object, e As EventArgs) Handles btnIncrement.Click
        BioIncrement.lblStaffName.Text = lblName.Text
        BioIncrement.lblStaffIdCardNo.Text = lblIdCard.Text
        BioIncrement.ShowDialog()
    End Sub

    Private Sub BtnAccount_Click(sender As Object, e As EventArgs) Handles BtnAccount.Click
        BioAccount.lblStaffName.Text = lblName.Text
        BioAccount.lblStaffIdCardNo.Text = lblIdCard.Text
        BioAccount.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, requires at least one installed printer, captures GroupBoxMaster,
    ''' then disables the form until a print handler enables it again.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim result As DialogResult = New DialogResult()
        result = MessageBox.Show("Do You Want to Print Out This Employee Record ?", "Printing out a document",
                                 MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then Exit Sub

        ' This path never hid the panels, so re-enabling the form is the only restore needed.
        If PrinterSettings.InstalledPrinters.Count <= 0 Then
            MessageBox.Show("installed printer not found", "printer point", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Enabled = True
            Exit Sub
        End If

        Dim rect As New Rectangle
        ' These are hidden so they are left out of the captured image. printDoc_PrintPage shows
        ' them again, or printDoc_BeginPrint when it cancels the job.
        PanelSwitchIndex.Visible = False
        GroupBoxSearch.Visible = False
        ' The bitmap and the capture rectangle both use the group box width as their height, so
        ' the capture is a square. Any part of the box below that height is not captured.
        mPrintBitMap = New Bitmap(GroupBoxMaster.Width, GroupBoxMaster.Width)
        rect.Width = GroupBoxMaster.Width
        rect.Height = GroupBoxMaster.Width
        GroupBoxMaster.DrawToBitmap(mPrintBitMap, rect)

        ' The form stays disabled until printDoc_PrintPage, or a cancelled printDoc_BeginPrint, turns it back on.
        Enabled = False
        ' On OK the document prints through printDoc_BeginPrint and printDoc_PrintPage. A
        ' cancelled print dialog still opens the preview, which runs the same handlers to render
        ' the page, and that re-enables the form.
        If PrintDialogDetails.ShowDialog() = DialogResult.OK Then
            printDoc.Print()

        Else
            PrintPreviewDialogDetails.Document = printDoc
            PrintPreviewDialogDetails.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs before the first page. Without a printer name in settings, it cancels the job and
    ''' restores the hidden controls and Enabled state itself, because no PrintPage will run to do
    ''' it.
    ''' </summary>
    Private Sub printDoc_BeginPrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        If My.Settings.PrinterName.Length > 0 = True Then
            printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            PanelSwitchIndex.Visible = True
            GroupBoxSearch.Visible = True
            Enabled = True
            Exit Sub
        End If
        Try
            Dim intCtr As Integer
            ' Chooses the first A4 size the printer lists. If none is A4, the current paper size
            ' stays.
            For intCtr = 0 To printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1
                If printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(intCtr).Kind = _
                    Drawing.Printing.PaperKind.A4 Then
                    printDoc.DefaultPageSettings.PaperSize = printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(intCtr)
                    Exit For
                End If
            Next
            ' In landscape the paper's Height is the horizontal extent. That is why
            ' printDoc_PrintPage takes its x positions and line widths from PaperSize.Height.
            printDoc.DefaultPageSettings.Landscape = True
            printDoc.PrinterSettings.Copies = 1
        Catch ex As Exception
            MsgBox("BeginPrint Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the single page: company title, branch lines, print time, logo, barcode, a red rule,
    ''' the staff name, the captured form image and a bottom rule. HasMorePages is never set, so
    ''' exactly one page prints. It ends by restoring the controls hidden by btnPrint_Click.
    ''' </summary>
    Private Sub printDoc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) _
        Handles printDoc.PrintPage

        ' Make two font objects to use.
        Dim text_font As _
            New Font("Arial", 8, FontStyle.Regular)

        Dim fr = New Font("Arial Rounded MT Bold", 16, FontStyle.Bold)


        ' Make a format object for drawing strings.
        Dim addText As New StringFormat
        Dim fmt_right As New StringFormat
        Dim fmt_center As New StringFormat

        addText.Alignment = StringAlignment.Near
        fmt_right.Alignment = StringAlignment.Far
        fmt_center.Alignment = StringAlignment.Center

        'Next, set up the Printing Rectangle and other co-ordinates
        Dim LeftMargin As Integer = printDoc.DefaultPageSettings.Margins.Left
        Dim PrintAreaHeight As Integer
        Dim RightMargin As Integer = 25
        Dim ColumnTwoStartsAt As Integer
        ' Half the paper height is the horizontal centre of the landscape page. For A4 at 1169
        ' hundredths of an inch, 584.5 becomes 584 under VB's round-half-to-even conversion to
        ' Integer.
        ColumnTwoStartsAt = printDoc.DefaultPageSettings.PaperSize.Height / 2
        PrintAreaHeight = ColumnTwoStartsAt / 1.7
        Dim PornoGraphyPix As Integer = 25
        Dim PrintHeader As Integer = 35
        Dim Verti_Scrl_Adv As Integer
        Dim m As Integer = 2
        Verti_Scrl_Adv = 60

#Region "Declare the dash line and assign value with format"

        Dim dash_pen As New Pen(Brushes.Red)
        dash_pen.Width = 1
        dash_pen.LineJoin = LineJoin.Round
        Dim the_text As String = "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"
        Dim fontTitle As New Font("Arial Round", 16, FontStyle.Bold)
        Dim fontSub As New Font("Arial", 12, FontStyle.Regular)

#End Region

        e.Graphics.DrawString(My.Settings.TblCompanyNameTitle, fontTitle, Brushes.Blue, ColumnTwoStartsAt, 25, fmt_center)
        ' Branch lines start at the paper height less 250, e.g. 1169 - 250 = 919 on A4, and are
        ' left-aligned from there.
        e.Graphics.DrawString(My.Settings.TblBranchName, fontSub, Brushes.Black,
                              printDoc.DefaultPageSettings.PaperSize.Height - (PornoGraphyPix + RightMargin + 200),
                              PrintHeader, addText)
        ' Each branch line moves down by the font size plus 10, so from 35 the four lines sit at y
        ' 35, 57, 79 and 101.
        PrintHeader = CInt(PrintHeader + (fontSub.Size + 10))
        e.Graphics.DrawString(My.Settings.TblBranchAddress, fontSub, Brushes.Black,
                              printDoc.DefaultPageSettings.PaperSize.Height - (PornoGraphyPix + RightMargin + 200),
                              PrintHeader, addText)
        PrintHeader = CInt(PrintHeader + (fontSub.Size + 10))
        e.Graphics.DrawString(My.Settings.TblBranchMobileNumber, fontSub, Brushes.Black,
                              printDoc.DefaultPageSettings.PaperSize.Height - (PornoGraphyPix + RightMargin + 200),
                              PrintHeader, addText)
        PrintHeader = CInt(PrintHeader + (fontSub.Size + 10))
        e.Graphics.DrawString(My.Settings.TblBranchGmail, fontSub, Brushes.Black,
                              printDoc.DefaultPageSettings.PaperSize.Height - (PornoGraphyPix + RightMargin + 200),
                              PrintHeader, addText)
        ' The current date and time is right-aligned to the paper height less 50, at y 5 near the
        ' top edge.
        e.Graphics.DrawString(CStr(Now), text_font, Brushes.DimGray,
                              printDoc.DefaultPageSettings.PaperSize.Height - Val(PornoGraphyPix + RightMargin), 5,
                              fmt_right)

#Region "Load the Company Logo"

        Dim DrwCks As OleDbDataAdapter
        Dim CmndCks As OleDbCommand
        Dim DrwCks1 As OleDbDataReader
        Dim DtTbl As DataTable
        Dim CompanyLogoData As Drawing.Image

        Try
            DtTbl = New DataTable()
            Dim Image_Data As Byte()
            DrwCks1 = Nothing
            ConnectOledb()
            ' The adapter fill only checks whether any logo row exists. A second reader on the
            ' same command then reads the CompanyLogo column of its first row, and both run
            ' between ConnectOledb and DisConnectOledb.
            CmndCks = New OleDbCommand("SELECT * FROM CompanyLogo", conDBM)
            DrwCks = New OleDbDataAdapter(CmndCks)
            DtTbl.Clear()
            DrwCks.Fill(DtTbl)
            If DtTbl.Rows.Count > 0 = True Then
                DrwCks1 = CmndCks.ExecuteReader
                DrwCks1.Read()
                Image_Data = DirectCast(DrwCks1("CompanyLogo"), Byte())
                Using MS_Image As New MemoryStream(Image_Data)
                    CompanyLogoData = Image.FromStream(MS_Image)
                End Using
                ' The logo is stretched to 450 by 60 at y = PrintHeader - 45, which is 56 after
                ' the four branch lines. Any failure here is swallowed and the page prints without
                ' a logo.
                e.Graphics.DrawImage(CompanyLogoData, RightMargin, PrintHeader - 45, 450, 60)
                CompanyLogoData.Dispose()
            Else
                CompanyLogoData = Nothing
            End If
            DisConnectOledb()
        Catch ex As Exception
        End Try

#End Region

#Region "Barcode Printing"

        Try
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            'For Barcode Generation Function
            '▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀▀
            Dim Encoder As BarcodeEncoder = New BarcodeEncoder
            Dim FrmtCode As BarcodeFormat
            ' Code 93 Extended can encode full ASCII, so any card number text can be encoded.
            FrmtCode = BarcodeFormat.Code93_Extended
            Dim DataTxt1 As String = lblIdCard.Text
            Dim EncodedImage As Image = Encoder.Encode(FrmtCode, DataTxt1)
            Dim BrCodeImage As Bitmap = New Bitmap(EncodedImage)
            EncodedImage.Dispose()
            ' The barcode starts at the page centre rather than being centred on it, scaled to 300
            ' by 20. The card number is printed 125 units further right, below it.
            e.Graphics.DrawImage(BrCodeImage, ColumnTwoStartsAt, 65, 300, 20)
            BrCodeImage.Dispose()

            Dim BcdFont As Font = New Font("Arial", 7, FontStyle.Bold)
            e.Graphics.DrawString(lblIdCard.Text, BcdFont, Brushes.Black, ColumnTwoStartsAt + 125, 85)
            BcdFont.Dispose()
        Catch ex As Exception
            MsgBox("Barcode Printing Error Found!" & vbNewLine & ex.Message)
        End Try

#End Region
        ' A one-unit-high red rectangle, drawn 45 below the last branch line (y 146 on A4), acts
        ' as a full-width rule. The staff name title then goes 15 below that last line.
        e.Graphics.DrawRectangle(dash_pen, New Rectangle(0, PrintHeader + 45,
                                                         printDoc.DefaultPageSettings.PaperSize.Height, 1))
        PrintHeader = PrintHeader + 15
        e.Graphics.DrawString("DETAILS OF : " & lblName.Text, fr, Brushes.DarkGreen, ColumnTwoStartsAt, PrintHeader,
                              fmt_center)
        ' The square capture is stretched to a fixed 1070 by 1150 area whatever the group box
        ' size.
        e.Graphics.DrawImage(mPrintBitMap, 50, 150, 1070, 1150)

        ' The bottom rule sits 60 above the paper's Width, which is the page height in landscape,
        ' e.g. 827 - 60 = 767 on A4.
        e.Graphics.DrawRectangle(dash_pen, New Rectangle(0,
                                                         printDoc.DefaultPageSettings.PaperSize.Width - 60, printDoc.DefaultPageSettings.PaperSize.Height,
                                                         1))


        ' Restores the controls and form state changed by btnPrint_Click. This runs for both a
        ' real print and a preview render.
        PanelSwitchIndex.Visible = True
        GroupBoxSearch.Visible = True
        Enabled = True

        text_font.Dispose()
        fr.Dispose()
        addText.Dispose()
        fmt_right.Dispose()
        fmt_center.Dispose()
        dash_pen.Dispose()
        fontTitle.Dispose()
        fontSub.Dispose()
    End Sub
End Class

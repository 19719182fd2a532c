' Prints a one-page staff record sheet and handles several form events for the record manager. The
' PrintPage handler reads the current control values and application settings, then draws a
' header, a photo and name block, and a column of label, colon and value rows, moving a running Y
' position down the page. The date-picker DropDown handlers and the Enter-key handlers change
' input behaviour, and the picker handlers act only while the form is in edit or new mode. The
' mode flags SearchRecord, EditRecord, NewRecord and OldRecord are shared state. FormClosing and
' the TimerNewAdd tick set them back to browse mode, and the tick can then reload the lists and
' show the last record.
Imports System.Drawing.Printing

Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole sheet in one pass. The form is disabled while drawing and re-enabled on both
    ''' the success path and the error path. HasMorePages is never set, so the job ends after this
    ''' page, and any rows below the paper's bottom edge are not drawn anywhere.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles printDoc.PrintPage
        Try
            Me.Enabled = False
            ' Each font is created for this page only and disposed near the end of the Try block.
            Dim Font_BoldBig As Font = New Font("Arial Round", 16, FontStyle.Bold)
            Dim Font_Regular As Font = New Font("Arial", 14, FontStyle.Regular)
            Dim Font_Bold As Font = New Font("Arial", 14, FontStyle.Bold)
            Dim Font_Style As Font = New Font("Arial", 7, FontStyle.Regular)
            Dim Font_SmallDate As Font = New Font("Arial", 8, FontStyle.Regular)
            Dim Font_UnderLine As Font = New Font("Arial", 8, FontStyle.Underline)

            ' These formats align text relative to the X passed to DrawString: Near starts the
            ' text at X, Far ends it at X, and Center centres it on X.
            Dim stringFormatLeft As StringFormat = New StringFormat() With {.Alignment = StringAlignment.Near}
            Dim stringFormatRight As StringFormat = New StringFormat() With {.Alignment = StringAlignment.Far}
            Dim stringFormatCenterTxt As StringFormat = New StringFormat() With {.Alignment = StringAlignment.Center}

            ' Paper sizes are in hundredths of an inch, so every X and Y on this page uses that
            ' unit.
            Dim Width As Integer = printDoc.DefaultPageSettings.PaperSize.Width
            Dim Height As Integer = printDoc.DefaultPageSettings.PaperSize.Height
            Dim Margin As Integer = printDoc.DefaultPageSettings.Margins.Left
            ' The value read from the page's left margin is replaced, so the left edge of the body
            ' is always 25 units in, whatever the page settings say.
            Margin = 25
            ' LeftMargin is the horizontal centre of the paper, and CenterMargin is the X of the
            ' colon column. For a width of 850, LeftMargin is 425 and CenterMargin is 425 / 1.7 =
            ' 250.
            Dim LeftMargin As Integer = Width / 2
            Dim CenterMargin As Integer = LeftMargin / 1.7

            ' Adds to Margin to give a 50-unit inset, used for the header block and for the
            ' right-aligned date and signature.
            Dim DebitCreditXMargin As Integer = 25
            ' TopRightMargin is the running Y for everything from the photo down, and it starts at
            ' the page's top margin.
            Dim TopRightMargin As Integer = printDoc.DefaultPageSettings.Margins.Top
            Dim TopMarginConst As Integer = 2
            Dim LineHeight As Integer = 60

            ' A one-unit-high rectangle drawn with this pen shows as a thin red horizontal rule
            ' across the full paper width.
            Dim linepen_Short As Pen = New Pen(Brushes.Red)
            linepen_Short.Width = 1
            linepen_Short.LineJoin = Drawing2D.LineJoin.Round
            ' The row of dashes is drawn in a 7pt green font from X = 0 under each data row as a
            ' dotted separator, and it is long enough to reach past the right edge.
            Dim ModuleText As String = "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"
            Dim Font_BoldBig2 As Font = New Font("Arial Round", 16, FontStyle.Bold)
            Dim Font_Regular2 As Font = New Font("Arial", 12, FontStyle.Regular)

            ' CurrY steps through only the header contact lines on the right. It is separate from
            ' TopRightMargin, which drives the body.
            Dim CurrY As Integer = printDoc.DefaultPageSettings.Margins.Top

            ' The company title is centred on the page at a fixed Y of 25, so it does not follow
            ' CurrY or the top margin.
            e.Graphics.DrawString(My.Settings.TblCompanyNameTitle, Font_BoldBig2, Brushes.Blue, LeftMargin, 25, stringFormatCenterTxt)
            CurrY = CurrY + 25

            e.Graphics.DrawString(My.Settings.TblBranchName, Font_Regular2, Brushes.Black, LeftMargin + DebitCreditXMargin + Margin, CurrY, stringFormatLeft)
            ' Each header line moves down by the font's point size plus 12. For the 12pt font that
            ' is 24, so with a top margin of 100 the lines sit at 125, 149, 173 and 197.
            CurrY = CurrY + (Font_Regular2.Size + 12)

            e.Graphics.DrawString(My.Settings.TblBranchAddress, Font_Regular2, Brushes.Black, LeftMargin + DebitCreditXMargin + Margin, CurrY, stringFormatLeft)
            CurrY = CurrY + (Font_Regular2.Size + 12)

            e.Graphics.DrawString(My.Settings.TblBranchMobileNumber, Font_Regular2, Brushes.Black, LeftMargin + DebitCreditXMargin + Margin, CurrY, stringFormatLeft)
            CurrY = CurrY + (Font_Regular2.Size + 12)
            ' CurrY is not advanced after this last header line because nothing later reads it.
            e.Graphics.DrawString(My.Settings.TblBranchGmail, Font_Regular2, Brushes.Black, LeftMargin + DebitCreditXMargin + Margin, CurrY, stringFormatLeft)

            ' The current date and time are right-aligned to end 50 units from the right edge, at
            ' the very top of the page.
            e.Graphics.DrawString(Now, Font_SmallDate, Brushes.DimGray, Width - Val(DebitCreditXMargin + Margin), 5, stringFormatRight)
            TopRightMargin = TopRightMargin + 25

            ' The photo is drawn only when one is loaded, but the Y step that follows always
            ' reserves the configured image height, so the layout stays the same without a photo.
            If PictureBoxEmployeeImg.Image IsNot Nothing Then
                e.Graphics.DrawImage(PictureBoxEmployeeImg.Image, Margin, TopRightMargin - 5, My.Settings.StaffImageWidth, My.Settings.StaffImageHeight)
            End If

            ' Moves Y to the image height minus the bold font height, so the name drawn next sits
            ' near the bottom of the photo area, to the right of the photo.
            TopRightMargin = TopRightMargin + (Val(My.Settings.StaffImageHeight - Val(Font_BoldBig.Height)))
            e.Graphics.DrawString(txtStaffName.Text, Font_BoldBig, Brushes.Black, Margin + (Val(My.Settings.StaffImageWidth)), TopRightMargin)
            ' Steps below the name line before drawing the red rule under it.
            TopRightMargin = TopRightMargin + Val(Font_BoldBig.Height)


            e.Graphics.DrawRectangle(linepen_Short, New Rectangle(0, TopRightMargin, Width, 1))

            Dim ColWidth As Integer = 15
            Dim FontStyleHeight As Integer = 18

            TopRightMargin = TopRightMargin + 5

            ' Every row follows this pattern: a bold label at Margin, a centred colon at
            ' CenterMargin, the value 15 units to its right, and a dashed separator 18 units below
            ' the row's top.
            e.Graphics.DrawString("Date of Birth ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(dtpDob.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            Dim tempAgeString As String
            tempAgeString = Nothing
            ' An empty picker text gives an empty age. Otherwise AgeText turns the picker value
            ' into the printed string.
            If dtpDob.Text.Length > 0 Then
                tempAgeString = AgeText(dtpDob.Value)
            Else
                tempAgeString = ""
            End If
            ' Each following row starts one regular-font height plus 10 below the previous row.
            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Age ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(tempAgeString, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Gendar ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(ComboBoxGender.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Address ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            ' The address and country appear on one line joined by " , ", and the separator is
            ' printed even when either part is empty.
            e.Graphics.DrawString(txtAddresss.Text & " , " & ComboBoxCountry.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Releted ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(txtRelated.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Join Date ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(dtpStaffJoinDate.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            Dim tempWorkingString As String
            tempWorkingString = Nothing
            ' An empty join-date text leaves the experience value blank.
            If dtpStaffJoinDate.Text.Length > 0 Then
                ' Years and months both come from the count of month boundaries crossed: whole
                ' twelves give the years, and the count Mod 12 gives the months. A count of 14
                ' month boundaries gives 1 year and 2 months.
                Dim tempYear As Integer = DateDiff(DateInterval.Month, dtpStaffJoinDate.Value, Now) \ 12
                Dim tempMonths As Integer = DateDiff(DateInterval.Month, dtpStaffJoinDate.Value, Now) Mod 12
                ' A join date in the current month or in the future gives a zero or negative
                ' count, and this branch prints zeros instead. A date 5 months ahead gives 0 years
                ' and -5 months, so zeros are printed.
                If tempYear <= 0 And tempMonths <= 0 Then
                    tempWorkingString = 0 & " Years, " & 0 & " Months old, "
                Else
                    tempWorkingString = tempYear & " Years, " & tempMonths & " Months old"
                End If
            Else
                tempWorkingString = ""
            End If

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Work Experience ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(tempWorkingString, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Work ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            ' Prints the group and subgroup together on a single value line.
            e.Graphics.DrawString(ComboBoxGroup.Text & " , " & ComboBoxSubGroup.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("FingerPrint Id ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(txtFingerPrintId.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Grade ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(ComboBoxGraded.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Id Card Number ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(txtIdCardNumber.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Id Expiry Date ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(dtpIdExpiryDate.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Left Days ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            ' The remaining-days number is taken as already shown in its label, and " Days" is
            ' added to it.
            e.Graphics.DrawString(lblIdLeftDays.Text & " Days", Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)


            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Passport Number ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(txtPassportNumber.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Passport Expiry ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(dtpPassportExpiry.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Left Days ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(lblPassportLeftDays.Text & " Days", Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Present ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(ComboBoxPresent.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString(ModuleText, Font_Style, Brushes.Green, 0, TopRightMargin + FontStyleHeight)

            TopRightMargin = TopRightMargin + (Val(Font_Regular.Height) + 10)
            e.Graphics.DrawString("Contact Mob. ", Font_Bold, Brushes.Black, Margin, TopRightMargin)
            e.Graphics.DrawString(" : ", Font_Bold, Brushes.Black, CenterMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString(txtMobileNumber.Text, Font_Regular, Brushes.Black, CenterMargin + ColWidth, TopRightMargin, stringFormatLeft)

            ' The last row has no dashed separator. Y moves down only 24 units before the closing
            ' red rule.
            TopRightMargin = TopRightMargin + (FontStyleHeight + 6)
            e.Graphics.DrawRectangle(linepen_Short, New Rectangle(0, TopRightMargin, Width, 1))
            ' Leaves 50 units of blank space above the signature captions for handwritten
            ' signatures.
            TopRightMargin = TopRightMargin + 50
            ' The three captions are placed left-aligned at Margin, centred on the page centre,
            ' and right-aligned 50 units from the right edge.
            e.Graphics.DrawString("Employee Signature", Font_UnderLine, Brushes.Black, Margin, TopRightMargin, stringFormatLeft)
            e.Graphics.DrawString("Account Signature", Font_UnderLine, Brushes.Black, LeftMargin, TopRightMargin, stringFormatCenterTxt)
            e.Graphics.DrawString("Manager Signature", Font_UnderLine, Brushes.Black, Width - Val(DebitCreditXMargin + Margin), TopRightMargin, stringFormatRight)

            ' The page count is fixed text because the handler always prints a single page, and it
            ' is placed 50 units above the paper's bottom edge.
            e.Graphics.DrawString("Pages: 1 of 1", Font_SmallDate, Brushes.DimGray, Margin, Height - 50)
            ' Fonts, the pen and the string formats hold GDI+ resources, so they are released here
            ' once drawing is done.
            Font_BoldBig.Dispose() : Font_Regular.Dispose() : Font_Bold.Dispose() : Font_Style.Dispose()
            Font_SmallDate.Dispose() : Font_UnderLine.Dispose() : Font_BoldBig2.Dispose() : Font_Regular2.Dispose()
            linepen_Short.Dispose() : stringFormatLeft.Dispose() : stringFormatRight.Dispose() : stringFormatCenterTxt.Dispose()


            Me.Enabled = True
        Catch ex As Exception
            ' Any drawing error is shown to the user instead of being raised out of the print
            ' event, and the form is then re-enabled.
            MsgBox("PrintPage Error Found!" & vbNewLine & ex.Message)
            Me.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Opening the calendar switches the picker to a day/abbreviated-month/year display, but only
    ''' in edit or new mode. In other modes the picker's format is left as it is.
    ''' </summary>
    Private Sub dtpDob_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDob.DropDown
        If EditRecord Or NewRecord Then
            dtpDob.Format = DateTimePickerFormat.Custom
            dtpDob.CustomFormat = "dd/MMM/yyyy"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same format switch as the birth-date picker, applied to the join date.
    ''' </summary>
    Private Sub dtpStaffJoinDate_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStaffJoinDate.DropDown
        If EditRecord Or NewRecord Then
            dtpStaffJoinDate.Format = DateTimePickerFormat.Custom
            dtpStaffJoinDate.CustomFormat = "dd/MMM/yyyy"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same format switch, applied to the passport expiry picker.
    ''' </summary>
    Private Sub dtpPassportExpiry_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPassportExpiry.DropDown
        If EditRecord Or NewRecord Then
            dtpPassportExpiry.Format = DateTimePickerFormat.Custom
            dtpPassportExpiry.CustomFormat = "dd/MMM/yyyy"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same format switch, applied to the ID expiry picker.
    ''' </summary>
    Private Sub dtpIdExpiryDate_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpIdExpiryDate.DropDown
        If EditRecord Or NewRecord Then
            dtpIdExpiryDate.Format = DateTimePickerFormat.Custom
            dtpIdExpiryDate.CustomFormat = "dd/MMM/yyyy"
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed so the control never handles it, and a Tab keystroke is sent so focus
    ''' moves to the next control in tab order.
    ''' </summary>
    Private Sub dtpDob_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDob.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same Enter-to-Tab behaviour as the birth-date picker, so the user can move on from
    ''' the mobile number with Enter.
    ''' </summary>
    Private Sub txtMobileNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    ''' <summary>
    ''' In this field, Enter saves the record by raising the save button's click instead of moving
    ''' focus.
    ''' </summary>
    Private Sub txtAboutUs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAboutUs.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared mode flags back to browse mode (OldRecord) as the form closes, so no search,
    ''' edit or new state is left set.
    ''' </summary>
    Private Sub RecordManager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SearchRecord = False
        EditRecord = False
        NewRecord = False
        OldRecord = True
    End Sub

    ''' <summary>
    ''' The timer is stopped first, so this handler runs once per start. Without that, further ticks
    ''' could raise more prompts while the modal message box is open.
    ''' </summary>
    Private Sub TimerNewAdd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerNewAdd.Tick
        TimerNewAdd.Stop()
        ' Only new mode asks to confirm cancelling the entry. If both flags are set, or neither
        ' is, the code goes to the final branch, which resets without asking.
        If NewRecord = True And EditRecord = False Then
            System.Media.SystemSounds.Beep.Play()
            Dim MsgResult As DialogResult = Nothing
            MsgResult = MessageBox.Show("Do you sure to cancel new entry ?", "New Record Entry Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' On Yes, the flags go back to browse mode, the group, subgroup and nationality lists
            ' are reloaded, and the record count is refreshed. On No, nothing changes and the
            ' timer stays stopped.
            If MsgResult = System.Windows.Forms.DialogResult.Yes Then
                SearchRecord = False
                EditRecord = False
                NewRecord = False
                OldRecord = True
                LoadGroup()
                LoadSubGroup()
                LoadNationalitys()

                CountRecordQty()

                ' With no records, nothing is shown and the new-entry button is not clicked. With
                ' 5 records, index 4 is shown, because the index is zero-based.
                If TotalRecordsQty > 0 Then
                    IndexRdsManage = TotalRecordsQty - 1
                    ShowData(IndexRdsManage)
                    Me.Show()
                    ' After the last record is shown, the new-entry button's click is raised.
                    btnNewAdd.PerformClick()
                End If
            End If
        ElseIf NewRecord = False And EditRecord = True Then
            System.Media.SystemSounds.Beep.Play()
            Dim MsgResult As DialogResult = Nothing
            MsgResult = MessageBox.Show("Do you want to cancel Edit Record?", "Editing Record Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If MsgResult = System.Windows.Forms.DialogResult.Yes Then
                SearchRecord = False
                EditRecord = False
                NewRecord = False
                OldRecord = True
                LoadGroup()
                LoadSubGroup()
                LoadNationalitys()

                CountRecordQty()

                If TotalRecordsQty > 0 Then
                    IndexRdsManage = TotalRecordsQty - 1
                    ShowData(IndexRdsManage)
                    Me.Show()
                    btnNewAdd.PerformClick()
                End If
            End If
        Else
            SearchRecord = False
            EditRecord = False
            NewRecord = False
            OldRecord = True
            LoadGroup()
            LoadSubGroup()
            LoadNationalitys()

            CountRecordQty()

            If TotalRecordsQty > 0 Then
                IndexRdsManage = TotalRecordsQty - 1
                ShowData(IndexRdsManage)
                Me.Show()
                btnNewAdd.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Load handler has an empty body, so loading the form runs no steps from this handler.
    ''' </summary>
    Private Sub RecordManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class

' Browses the image table one ID at a time, showing each record's staff name, passport number and
' up to six stored images. CountRecords reloads the ordered list of IDs, and ShowData writes the
' ID at a position into lblIdCardNo. That label's TextChanged handler looks up the staff record
' and arms TimerImgShow, whose ticks call ShowAllImages once a counter passes 3. The current
' position lives in ModuleIds.AllImgIndexImges, and most navigation handlers recount before moving
' so the position is checked against the current row count. Double-clicks pass the ID or passport
' number to the Home form's search boxes, or pass the clicked image to PrintSetup through
' ModuleIds flags.
Imports System.Data.OleDb
Imports System.IO


Public Class AllImagesRecords

    ''' <summary>
    ''' Row count from the last successful CountRecords. If a count fails, it keeps its previous
    ''' value.
    ''' </summary>
    Dim RecordsQty As Integer = 0
    ''' <summary>
    ''' Holds only the IdCardNumber column of the image table, sorted ascending, so a row index here
    ''' is the navigation position.
    ''' </summary>
    Dim tblImageRecordsQ As New DataTable
    ''' <summary>
    ''' Counts TimerImgShow ticks since the last ID change or user key press or click. Images load
    ''' when it goes past 3.
    ''' </summary>
    Dim WhaitImagShowTime As Integer = 0
    ''' <summary>
    ''' Reloads the sorted ID list and sets RecordsQty. With no rows it reports a count of 0. On a
    ''' query error it shows the message and leaves RecordsQty unchanged.
    ''' </summary>
    Sub CountRecords()
        Try


            ' Clearing first stops Load from adding rows on top of the previous list.
            tblImageRecordsQ.Clear()
            Dim cmdIms As New OleDbCommand("SELECT IdCardNumber FROM " & ModuleIds.DFImagesTable & " ORDER BY IdCardNumber ASC", conDBM)
            ' The connection is opened just before the reader runs and closed after Load has read
            ' every row.
            ConnectOledb()
            tblImageRecordsQ.Load(cmdIms.ExecuteReader)
            DisConnectOledb()
            If tblImageRecordsQ.Rows.Count > 0 Then
                RecordsQty = tblImageRecordsQ.Rows.Count
            Else
                RecordsQty = 0
                MessageBox.Show("Records Quantity : " & RecordsQty)
            End If
        Catch ex As Exception
            MessageBox.Show("Records Counting Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Releases every picture box before a new ID's images arrive, so bitmaps from the previous
    ''' record do not stay in memory.
    ''' </summary>
    Sub ClearImages()
        ReleaseImage(PictureBoxEmployee)
        ReleaseImage(PictureBoxIdCardFront)
        ReleaseImage(PictureBoxIdCardBack)
        ReleaseImage(PictureBoxPassportFront)
        ReleaseImage(PictureBoxPassportBack)
        ReleaseImage(PictureBoxOther)
    End Sub
    ''' <summary>
    ''' The image is detached before it is disposed, so the box never holds a disposed image.
    ''' </summary>
    Private Sub ReleaseImage(Box As PictureBox)
        Dim OldImage As Image = Box.Image
        Box.Image = Nothing
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the ID at Position. All image and staff details follow from the lblIdCardNo change. An
    ''' empty list clears the display instead, and a position outside the list throws and is handled
    ''' by the catch.
    ''' </summary>
    Sub ShowData(Position As Integer)

        Try
            If tblImageRecordsQ.Rows.Count <= 0 Then
                lblIdCardNo.Text = Nothing
                lblPassportNo.Text = Nothing
                lblName.Text = Nothing
                ' Clearing lblIdCardNo above also fires its TextChanged handler, which clears the
                ' name and passport labels.
                lblIndexDetails.Text = 0
                PictureBoxEmployee.Image = Nothing
                PictureBoxIdCardFront.Image = Nothing
                PictureBoxIdCardBack.Image = Nothing
                PictureBoxPassportFront.Image = Nothing
                PictureBoxPassportBack.Image = Nothing
                PictureBoxOther.Image = Nothing
                Exit Sub
            End If
            btnDelete.Visible = True
            lblIdCardNo.Text = tblImageRecordsQ.Rows(Position).Item(0).ToString
            ' The label shows the shared index plus one, for example index 0 of 5 records shows "1
            ' / 5". Callers always pass that same index as Position.
            lblIndexDetails.Text = ModuleIds.AllImgIndexImges + 1 & " / " & RecordsQty


        Catch ex As Exception
            MessageBox.Show("Record Showing Error Found!" & vbNewLine & ex.Message)
            lblIdCardNo.Text = Nothing
            lblIndexDetails.Text = 0
            lblPassportNo.Text = 0
            PictureBoxEmployee.Image = Nothing
            PictureBoxIdCardFront.Image = Nothing
            PictureBoxIdCardBack.Image = Nothing
            PictureBoxPassportFront.Image = Nothing
            PictureBoxPassportBack.Image = Nothing
            PictureBoxOther.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Docks the form inside Home and attaches a hover caption to each of the six image boxes.
    ''' </summary>
    Private Sub AllImagesRecords_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.MdiParent = Home

        Dim TooTipEmpImage As New ToolTip()
        Dim TooTipIdCardFrontImage As New ToolTip()
        Dim TooTipIdCardBackImage As New ToolTip()
        Dim TooTipPassportFrontImage As New ToolTip()
        Dim TooTipPassportBackImage As New ToolTip()
        Dim TooTipOtherImage As New ToolTip()
        TooTipEmpImage.SetToolTip(PictureBoxEmployee, "Employee Image")
        TooTipIdCardFrontImage.SetToolTip(PictureBoxIdCardFront, "ID Card Front Image")
        TooTipIdCardBackImage.SetToolTip(PictureBoxIdCardBack, "ID Card Back Image")
        TooTipPassportFrontImage.SetToolTip(PictureBoxPassportFront, "Passport Front Image")
        TooTipPassportBackImage.SetToolTip(PictureBoxPassportBack, "Passport Back Image")
        TooTipOtherImage.SetToolTip(PictureBoxOther, "Other Image")
    End Sub

    ''' <summary>
    ''' Runs on every ID change, whether it comes from navigation or from clearing. It fills name
    ''' and passport from the staff table, then restarts the image delay.
    ''' </summary>
    Private Sub lblIdCardNo_TextChanged(sender As Object, e As EventArgs) Handles lblIdCardNo.TextChanged
        ClearImages()
        If lblIdCardNo.Text.Length > 0 Then

            Try

                Dim tblImage As New DataTable
                ConnectOledb()
                ' Column 1 of the staff row is read as the name and column 11 as the passport
                ' number, so the staff table's column order must stay fixed.
                Dim InfoSearch As New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber=? ", conDBM)
                InfoSearch.Parameters.AddWithValue("@IdCardNumber", lblIdCardNo.Text)


                tblImage.Clear()
                tblImage.Load(InfoSearch.ExecuteReader())
                DisConnectOledb()
                If tblImage.Rows.Count > 0 Then
                    lblName.Text = tblImage.Rows(0).Item(1)
                    lblPassportNo.Text = tblImage.Rows(0).Item(11)
                Else
                    lblName.Text = Nothing
                    lblPassportNo.Text = Nothing
                    ' An image row can exist without a staff row. The images are still loaded
                    ' below, so they can be deleted.
                    MessageBox.Show("Record Is Deleted Please Delete Images or Add Stff Record", "Employee Details Deleted", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Resetting the counter lets fast navigation skip image loading for IDs the user only
            ' passes through. Only the ID still shown after the delay is loaded.
            WhaitImagShowTime = 0
            If TimerImgShow.Enabled = False Then
                TimerImgShow.Start()
            End If


        Else
            lblName.Text = Nothing
            lblPassportNo.Text = Nothing

        End If
    End Sub
    ''' <summary>
    ''' The counter starts at 0 and gains 1 per tick, so the first four ticks count 1 to 4. The
    ''' fifth tick finds 4 &gt; 3, stops the timer and loads the images.
    ''' </summary>
    Private Sub TimerImgShow_Tick(sender As Object, e As EventArgs) Handles TimerImgShow.Tick
        If WhaitImagShowTime > 3 Then
            TimerImgShow.Stop()
            WhaitImagShowTime = 0
            ShowAllImages()
        Else
            WhaitImagShowTime = WhaitImagShowTime + 1

        End If

    End Sub
    ''' <summary>
    ''' Decodes the six image columns of the shown ID into the picture boxes. Any failure, such as a
    ''' DBNull column that DirectCast cannot turn into a byte array, lands in the catch and clears
    ''' all six boxes.
    ''' </summary>
    Sub ShowAllImages()

        Try
            Dim tblImageRecord As New DataTable()
            tblImageRecord.Clear()
            Dim cmd As New OleDbCommand("select * from " & ModuleIds.DFImagesTable & " where IdCardNumber=? ", conDBM)
            ' The ? parameter is positional, so the name is not used. The match is exact, so "12"
            ' does not match "123".
            cmd.Parameters.AddWithValue("@IdCardNumber", lblIdCardNo.Text)
            ConnectOledb()
            tblImageRecord.Load(cmd.ExecuteReader())
            DisConnectOledb()
            ' Images are shown only when exactly one row matches the ID. With no match or
            ' several matches, every box stays cleared.
            If tblImageRecord.Rows.Count = 1 Then
                PictureBoxEmployee.Image = Nothing
                PictureBoxIdCardFront.Image = Nothing
                PictureBoxIdCardBack.Image = Nothing
                PictureBoxPassportFront.Image = Nothing
                PictureBoxPassportBack.Image = Nothing
                PictureBoxOther.Image = Nothing
                ' Columns 1 to 6 are read in fixed order: employee, ID front, ID back, passport
                ' front, passport back, other. Column 0 is the ID. An empty byte array means no
                ' image is stored.
                Dim Emp = DirectCast(tblImageRecord.Rows(0).Item(1), Byte())
                If Emp.Length = 0 Then
                    PictureBoxEmployee.Image = Nothing
                Else
                    ' Drawing into a new Bitmap copies the pixels. GDI+ needs the source stream
                    ' for as long as an image made by FromStream lives, so the copy is what lets
                    ' the stream and the decoded image be closed here.
                    Dim MS As New MemoryStream(Emp)
                    Using Img = Image.FromStream(MS, True)
                        PictureBoxEmployee.Image = New Bitmap(Img)
                    End Using
                    MS.Close()
                End If
                Dim Front = DirectCast(tblImageRecord.Rows(0).Item(2), Byte())
                If Front.Length = 0 Then
                    PictureBoxIdCardFront.Image = Nothing
                Else
                    Dim MSfront As New MemoryStream(Front)
                    Using Img = Image.FromStream(MSfront, True)
                        PictureBoxIdCardFront.Image = New Bitmap(Img)
                    End Using
                    MSfront.Close()
                End If

                Dim Back = DirectCast(tblImageRecord.Rows(0).Item(3), Byte())
                If Back.Length = 0 Then
                    PictureBoxIdCardBack.Image = Nothing
                Else
                    Dim MSback As New MemoryStream(Back)
                    Using Img = Image.FromStream(MSback, True)
                        PictureBoxIdCardBack.Image = New Bitmap(Img)
                    End Using
                    MSback.Close()
                End If

                Dim PassportFront = DirectCast(tblImageRecord.Rows(0).Item(4), Byte())
                If PassportFront.Length = 0 Then
                    PictureBoxPassportFront.Image = Nothing
                Else
                    Dim MSPassportFront As New MemoryStream(PassportFront)
                    Using Img = Image.FromStream(MSPassportFront, True)
                        PictureBoxPassportFront.Image = New Bitmap(Img)
                    End Using
                    MSPassportFront.Close()
                End If

                Dim PassportBack = DirectCast(tblImageRecord.Rows(0).Item(5), Byte())
                If PassportBack.Length = 0 Then
                    PictureBoxPassportBack.Image = Nothing
                Else
                    Dim MSPassportBack As New MemoryStream(PassportBack)
                    Using Img = Image.FromStream(MSPassportBack, True)
                        PictureBoxPassportBack.Image = New Bitmap(Img)
                    End Using
                    MSPassportBack.Close()
                End If
                Dim Other = DirectCast(tblImageRecord.Rows(0).Item(6), Byte())
                If Other.Length = 0 Then
                    PictureBoxOther.Image = Nothing
                Else
                    Dim MSOther As New MemoryStream(Other)
                    Using Img = Image.FromStream(MSOther, True)
                        PictureBoxOther.Image = New Bitmap(Img)
                    End Using
                    MSOther.Close()
                End If
            End If
        Catch ex As Exception
            PictureBoxEmployee.Image = Nothing
            PictureBoxIdCardFront.Image = Nothing
            PictureBoxIdCardBack.Image = Nothing
            PictureBoxPassportFront.Image = Nothing
            PictureBoxPassportBack.Image = Nothing
            PictureBoxOther.Image = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Recounts, then jumps to index 0 only when records exist.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        CountRecords()
        If RecordsQty > 0 Then

            ModuleIds.AllImgIndexImges = 0
            ShowData(ModuleIds.AllImgIndexImges)
        End If


    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        CountRecords()
        ' With the fresh count, for example 5 records and index 4, the test is 4 < 4, so the index
        ' does not move and a beep plays.
        If ModuleIds.AllImgIndexImges < RecordsQty - 1 Then

            ModuleIds.AllImgIndexImges = ModuleIds.AllImgIndexImges + 1
            ShowData(ModuleIds.AllImgIndexImges)

        Else
            Media.SystemSounds.Beep.Play()
        End If

    End Sub

    ''' <summary>
    ''' Moves back without recounting. The index is only checked against 0, and a position that is
    ''' now past the end makes ShowData throw into its own catch.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        If ModuleIds.AllImgIndexImges > 0 Then
            ModuleIds.AllImgIndexImges = ModuleIds.AllImgIndexImges - 1
            ShowData(ModuleIds.AllImgIndexImges)
        Else
            Media.SystemSounds.Beep.Play()
        End If

    End Sub

    ''' <summary>
    ''' Recounts and jumps to the last index, RecordsQty - 1, or beeps when the table is empty.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        CountRecords()

        If RecordsQty > 0 Then

            ModuleIds.AllImgIndexImges = RecordsQty - 1
            ShowData(ModuleIds.AllImgIndexImges)

        Else
            Media.SystemSounds.Beep.Play()
        End If

    End Sub

    ''' <summary>
    ''' Deletion passes three gates in order: a Yes answer, the DeleteRecords setting, and the admin
    ''' password. Then every image row for the shown ID is removed.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim IsOk As New DialogResult
        IsOk = MessageBox.Show("Do you want to delete this visible record?", "Deleting Image Records", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If IsOk = System.Windows.Forms.DialogResult.No Then Exit Sub

        If My.Settings.DeleteRecords = False Then
            MessageBox.Show("Not Allowed", "Deleting Staff Images Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' InputBox returns an empty string on Cancel, which is caught by the length check. The
        ' prefilled prompt text is compared as a password if left unchanged.
        Dim U As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
        If U.Length <= 0 Then
            Media.SystemSounds.Beep.Play()
            Exit Sub
        End If

        If U <> ModuleIds.AdminDeletePass Then
            MsgBox("wrong password")
            Exit Sub
        End If
        Try
            Dim tblImageDelete As New DataTable()
            ConnectOledb()
            ' Every image row for the exact ID shown is removed, the same exact match used for
            ' display.
            Dim cmdStaffDeleteImage As New OleDbCommand("Delete from " & ModuleIds.DFImagesTable & " where IdCardNumber =? ", conDBM)
            cmdStaffDeleteImage.Parameters.AddWithValue("@IdCardNumber", lblIdCardNo.Text)
            tblImageDelete.Clear()
            ' The DELETE statement runs through ExecuteReader. The DataTable only receives an
            ' empty result and is not used afterwards.
            tblImageDelete.Load(cmdStaffDeleteImage.ExecuteReader)
            DisConnectOledb()
            MsgBox("Deleted Successfully")
            ' After deleting, the view moves to the new last record, because the deleted position
            ' may no longer exist.
            CountRecords()
            If RecordsQty > 0 Then
                ModuleIds.AllImgIndexImges = RecordsQty - 1
                ShowData(ModuleIds.AllImgIndexImges)
                btnNext.Focus()
            Else
                MsgBox("No records found!")
                lblIdCardNo.Text = Nothing
                lblPassportNo.Text = Nothing
                lblName.Text = Nothing
                lblIndexDetails.Text = 0
                PictureBoxEmployee.Image = Nothing
                PictureBoxIdCardFront.Image = Nothing
                PictureBoxPassportFront.Image = Nothing
                PictureBoxOther.Image = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the passport number into Home's passport search box and sends Enter to the focused
    ''' box, so Home runs its own search. At least two characters are required.
    ''' </summary>
    Private Sub lblPassportNo_DoubleClick(sender As Object, e As EventArgs) Handles lblPassportNo.DoubleClick
        If lblPassportNo.Text.Length > 1 Then
            Home.ToolStriptxtPassport.Text = lblPassportNo.Text
            Home.ToolStriptxtPassport.Focus()
            SendKeys.Send("{Enter}")
        End If
    End Sub

    ''' <summary>
    ''' Does the same with the ID number and Home's ID card search box.
    ''' </summary>
    Private Sub lblIdCardNo_DoubleClick(sender As Object, e As EventArgs) Handles lblIdCardNo.DoubleClick
        If lblIdCardNo.Text.Length > 1 Then
            Home.ToolStriptxtIdCard.Text = lblIdCardNo.Text
            Home.ToolStriptxtIdCard.Focus()
            SendKeys.Send("{Enter}")
        End If
    End Sub

    ''' <summary>
    ''' Each image double-click hands printing to PrintSetup through shared ModuleIds values. It
    ''' sets the source flags, the ID whose images to print and a caption naming which image, then
    ''' starts PrintSetup's load timer. An empty box or no installed printer stops it early.
    ''' </summary>
    Private Sub PictureBoxEmployee_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxEmployee.MouseDoubleClick
        If PictureBoxEmployee.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        ModuleIds.PrintStringName = "Staff Image"
        PrintSetup.TimerLoadForm.Start()
    End Sub

    Private Sub PictureBoxIdCardFront_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxIdCardFront.MouseDoubleClick
        If PictureBoxIdCardFront.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.PrintStringName = "ID Card Front Image"
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        PrintSetup.TimerLoadForm.Start()
    End Sub

    Private Sub PictureBoxIdCardBack_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxIdCardBack.MouseDoubleClick

        If PictureBoxIdCardBack.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        ModuleIds.PrintStringName = "ID Card Back Image"
        PrintSetup.TimerLoadForm.Start()
    End Sub

    Private Sub PictureBoxPassportFront_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxPassportFront.MouseDoubleClick
        If PictureBoxPassportFront.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        ModuleIds.PrintStringName = "Passport Front Image"
        PrintSetup.TimerLoadForm.Start()
    End Sub

    Private Sub PictureBoxPassportBack_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxPassportBack.MouseDoubleClick
        If PictureBoxPassportBack.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        ModuleIds.PrintStringName = "Passport Back Image"
        PrintSetup.TimerLoadForm.Start()
    End Sub

    Private Sub PictureBoxOther_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxOther.MouseDoubleClick
        If PictureBoxOther.Image Is Nothing Then Media.SystemSounds.Beep.Play() : Exit Sub
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If
        ModuleIds.AllRecordsPrintSend = True
        ModuleIds.StaffRecordsPrintSend = False
        ModuleIds.LiveIdCardNo = lblIdCardNo.Text
        ModuleIds.PrintStringName = "Other Image"
        PrintSetup.TimerLoadForm.Start()

    End Sub
    ''' <summary>
    ''' One-shot entry point started from elsewhere. It recounts, shows the last record and brings
    ''' this form forward. With no records, the index becomes -1 and ShowData takes its empty-list
    ''' branch.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        CountRecords()
        ModuleIds.AllImgIndexImges = RecordsQty - 1
        ShowData(ModuleIds.AllImgIndexImges)
        btnPreview.Focus()

        If Me.Visible = True Then
            Me.Focus()
        Else
            Me.Show()
        End If

    End Sub

    ''' <summary>
    ''' One-shot refresh of the record at the current shared index after a fresh count. The index is
    ''' whatever another caller left in ModuleIds.
    ''' </summary>
    Private Sub TimerShowRecords_Tick(sender As Object, e As EventArgs) Handles TimerShowRecords.Tick
        TimerShowRecords.Stop()
        CountRecords()
        ShowData(ModuleIds.AllImgIndexImges)
        btnPreview.Focus()
    End Sub

    ''' <summary>
    ''' A key press restarts the image delay, which postpones loading while the user is still
    ''' interacting.
    ''' </summary>
    Private Sub AllImagesRecords_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        WhaitImagShowTime = 0
    End Sub

    ''' <summary>
    ''' A mouse click on the form restarts the delay in the same way.
    ''' </summary>
    Private Sub AllImagesRecords_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        WhaitImagShowTime = 0
    End Sub


End Class

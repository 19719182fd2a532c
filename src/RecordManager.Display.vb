' Loads staff records from an OleDb table into RecordDataTable and shows one row at a time on the
' form in read-only controls, with the photo drawn inside an oval. On the first tick of the load
' timer, the mode flags are set to viewing, the lookup lists are filled, the rows are counted and
' loaded, and the last row is shown. ShowData fills the controls only while the flags say an
' existing record is being viewed, and it sets LiveIdCardNo before ViewEmployeeImage reads it.
' CheckInputDetails checks the required fields and then, using the same flags, saves a new record
' or updates the current one. CountRecordQty and ViewEmployeeImage open the shared connection
' themselves and close it in Finally.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Media

Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills RecordDataTable with every row sorted by ID, so a row's position in the table is its
    ''' place in ID order, and that position is what ShowData takes. On an error it beeps, reports
    ''' the message and skips setting TotalRecordsQty.
    ''' </summary>
    Sub CountRecordQty()
        Try
            ' Empties the table first so that it holds only the rows this query returns.
            RecordDataTable.Clear()
            ConnectOledb() 'Connect Oledb
            Dim adapterApproveMbm As New OleDbDataAdapter("select * from " & DFRecordsTblName & " order by ID", conDBM)
            adapterApproveMbm.Fill(RecordDataTable)
            TotalRecordsQty = RecordDataTable.Rows.Count
        Catch ex As Exception
            SystemSounds.Beep.Play()
            lblMessage.Text = "Coutnting Error ! " & ex.Message
        Finally
            DisConnectOledb() 'Disconnect Oledb
        End Try
    End Sub
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' The timer is stopped at once so this setup runs only one time.
        TimerLoadForm.Stop()
        If AdminLogin = False Then
            btnAttendance.Visible = False
            btnStaffMoreInfo.Visible = False
        End If

        ' This is the one flag combination under which ShowData fills the controls.
        SearchRecord = False : EditRecord = False : NewRecord = False : OldRecord = True
        LoadGroup()
        LoadNationalitys()
        CountRecordQty()
        ' For example, with 5 rows the index becomes 4, the last row is shown and the label reads
        ' "5 / 5". With no rows the form is not shown and only the message is set.
        If TotalRecordsQty > 0 Then
            IndexRdsManage = TotalRecordsQty - 1
            ShowData(IndexRdsManage)
            Me.Show()
        Else lblMessage.Text = "Please add a new record first! The database is empty"
        End If
    End Sub

    ''' <summary>
    ''' A DateTimePicker always holds a date, so each picker is set to today and given a
    ''' single-space custom format to make it look blank. ShowData uses the same method for dates
    ''' that are null.
    ''' </summary>
    Sub ClearFormDetials()
        LiveSerialNumber = 0
        txtStaffName.Text = vbNullString
        dtpDob.Value = Date.Today.Date : dtpDob.Format = DateTimePickerFormat.Custom : dtpDob.CustomFormat = " "
        txtMobileNumber.Text = vbNullString
        ComboBoxGroup.Text = vbNullString
        ComboBoxSubGroup.Text = vbNullString
        txtPassportNumber.Text = vbNullString
        dtpPassportExpiry.Value = Date.Today.Date : dtpPassportExpiry.Format = DateTimePickerFormat.Custom : dtpPassportExpiry.CustomFormat = " "
        dtpStaffJoinDate.Value = Date.Today.Date : dtpStaffJoinDate.Format = DateTimePickerFormat.Custom : dtpStaffJoinDate.CustomFormat = " "
        ComboBoxGraded.Text = vbNullString
        txtIdCardNumber.Text = vbNullString
        dtpIdExpiryDate.Value = Date.Today.Date : dtpIdExpiryDate.Format = DateTimePickerFormat.Custom : dtpIdExpiryDate.CustomFormat = " "
        txtFingerPrintId.Text = vbNullString
        txtAboutUs.Text = vbNullString
        ComboBoxPresent.Text = vbNullString
        txtAddresss.Text = vbNullString
        ComboBoxCountry.Text = vbNullString
        ComboBoxGender.Text = vbNullString
        txtRelated.Text = vbNullString
        PictureBoxEmployeeImg.Image = Nothing
    End Sub
    ''' <summary>
    ''' Text boxes are locked through ReadOnly, while combo boxes and date pickers are disabled.
    ''' ReadFalseRecord undoes exactly this list, so a control added to one list must be added to
    ''' the other.
    ''' </summary>
    Sub ReadOnlyReocrd()
        txtStaffName.ReadOnly = True
        dtpDob.Enabled = False
        txtMobileNumber.ReadOnly = True
        ComboBoxGroup.Enabled = False
        ComboBoxSubGroup.Enabled = False
        txtPassportNumber.ReadOnly = True
        dtpPassportExpiry.Enabled = False
        dtpStaffJoinDate.Enabled = False
        ComboBoxGraded.Enabled = False
        txtIdCardNumber.ReadOnly = True
        dtpIdExpiryDate.Enabled = False
        txtFingerPrintId.ReadOnly = True
        txtAboutUs.ReadOnly = True
        ComboBoxPresent.Enabled = False
        txtAddresss.ReadOnly = True
        ComboBoxCountry.Enabled = False
        ComboBoxGender.Enabled = False
        txtRelated.ReadOnly = True
    End Sub
    Sub ReadFalseRecord()
        txtStaffName.ReadOnly = False
        dtpDob.Enabled = True
        txtMobileNumber.ReadOnly = False
        ComboBoxGroup.Enabled = True
        ComboBoxSubGroup.Enabled = True
        txtPassportNumber.ReadOnly = False
        dtpPassportExpiry.Enabled = True
        dtpStaffJoinDate.Enabled = True
        ComboBoxGraded.Enabled = True
        txtIdCardNumber.ReadOnly = False
        dtpIdExpiryDate.Enabled = True
        txtFingerPrintId.ReadOnly = False
        txtAboutUs.ReadOnly = False
        ComboBoxPresent.Enabled = True
        txtAddresss.ReadOnly = False
        ComboBoxCountry.Enabled = True
        ComboBoxGender.Enabled = True
        txtRelated.ReadOnly = False
    End Sub
    ''' <summary>
    ''' The position is a zero-based index into RecordDataTable, and columns are read by index 0 to
    ''' 18, so they follow the column order returned by select *. An index that is out of range
    ''' raises an error that the Catch shows in a message box.
    ''' </summary>
    Sub ShowData(position As Integer)
        ' While editing, adding or searching, this call does nothing, so moving to another record
        ' cannot overwrite text the user is entering.
        If EditRecord = False And NewRecord = False And SearchRecord = False And OldRecord = True Then
            Try
                If RecordDataTable.Rows.Count > 0 Then
                    LiveSerialNumber = RecordDataTable.Rows(position).Item(0) 'A
                    LiveStaffName = RecordDataTable.Rows(position).Item(1) 'A
                    txtStaffName.Text = LiveStaffName 'A
                    ' Only the four date columns are checked for DBNull. A null in any column read
                    ' with CType to String raises an error that stops the fill at that column and
                    ' goes to the Catch.
                    If IsDBNull(RecordDataTable.Rows(position).Item(2)) = False Then
                        ' The format is set before the value so that the date is shown as day,
                        ' short month name and year.
                        dtpDob.Format = DateTimePickerFormat.Custom : dtpDob.CustomFormat = "dd/MMM/yyyy" 'A
                        dtpDob.Value = CType(RecordDataTable.Rows(position).Item(2), DateTime) 'A
                    Else
                        dtpDob.Format = DateTimePickerFormat.Custom : dtpDob.CustomFormat = " "
                    End If
                    txtMobileNumber.Text = CType(RecordDataTable.Rows(position).Item(3), String) 'A
                    txtAddresss.Text = CType(RecordDataTable.Rows(position).Item(4), String) 'A
                    ComboBoxCountry.Text = CType(RecordDataTable.Rows(position).Item(5), String) 'A
                    ComboBoxGender.Text = CType(RecordDataTable.Rows(position).Item(6), String) 'A
                    txtRelated.Text = CType(RecordDataTable.Rows(position).Item(7), String) 'A
                    txtFingerPrintId.Text = CType(RecordDataTable.Rows(position).Item(8), String) 'A
                    ' SelectedItem is set to a string, so it selects an entry only if the group
                    ' list, filled by LoadGroup, already has that text.
                    ComboBoxGroup.SelectedItem() = CType(RecordDataTable.Rows(position).Item(9), String) 'A
                    ' The sub group list is cleared and rebuilt by FilterSubGroup for the group
                    ' just chosen, and only then is the stored sub group selected. Reversing these
                    ' steps would search the wrong list.
                    ComboBoxSubGroup.Items.Clear()
                    FilterSubGroup()
                    ComboBoxSubGroup.SelectedItem() = CType(RecordDataTable.Rows(position).Item(10), String) 'A
                    txtPassportNumber.Text = CType(RecordDataTable.Rows(position).Item(11), String) 'A
                    If IsDBNull(RecordDataTable.Rows(position).Item(12)) = False Then
                        dtpPassportExpiry.Format = DateTimePickerFormat.Custom : dtpPassportExpiry.CustomFormat = "dd/MMM/yyyy" 'A
                        dtpPassportExpiry.Value = CType(RecordDataTable.Rows(position).Item(12), DateTime) 'A
                    Else
                        dtpPassportExpiry.Format = DateTimePickerFormat.Custom : dtpPassportExpiry.CustomFormat = " "
                    End If


                    If IsDBNull(RecordDataTable.Rows(position).Item(13)) = False Then
                        dtpStaffJoinDate.Format = DateTimePickerFormat.Custom : dtpStaffJoinDate.CustomFormat = "dd/MMM/yyyy" 'A
                        dtpStaffJoinDate.Value = CType(RecordDataTable.Rows(position).Item(13), DateTime) 'A
                    Else
                        dtpStaffJoinDate.Format = DateTimePickerFormat.Custom : dtpStaffJoinDate.CustomFormat = " "
                    End If

                    ComboBoxGraded.Text = CType(RecordDataTable.Rows(position).Item(14), String) 'A
                    ' The image lookup in ViewEmployeeImage uses this ID card number as its key.
                    LiveIdCardNo = CType(RecordDataTable.Rows(position).Item(15), String) 'A
                    txtIdCardNumber.Text = LiveIdCardNo 'A

                    If IsDBNull(RecordDataTable.Rows(position).Item(16)) = False Then
                        dtpIdExpiryDate.Format = DateTimePickerFormat.Custom : dtpIdExpiryDate.CustomFormat = "dd/MMM/yyyy" 'A
                        dtpIdExpiryDate.Value = CType(RecordDataTable.Rows(position).Item(16), DateTime) 'A
                    Else
                        dtpIdExpiryDate.Format = DateTimePickerFormat.Custom : dtpIdExpiryDate.CustomFormat = " "
                    End If


                    ComboBoxPresent.SelectedItem() = CType(RecordDataTable.Rows(position).Item(17), String) 'A
                    txtAboutUs.Text = CType(RecordDataTable.Rows(position).Item(18), String) 'A
                    ' The label shows a one-based position, so position 0 of 12 rows reads "1 /
                    ' 12". The controls are then locked.
                    lblSerialNumbers.Text = position + 1 & " / " & RecordDataTable.Rows.Count : ReadOnlyReocrd()
                    btnAddImages.Visible = True
                    If AdminLogin = True Then
                        btnStaffMoreInfo.Visible = True : btnAttendance.Visible = True
                    End If
                    ' If the images form is open, its timer is started so it refreshes for the
                    ' record now shown.
                    If StaffImagesForm.Visible = True Then StaffImagesForm.TimerSelectedShow.Start()
                    ViewEmployeeImage()

                Else btnAddImages.Visible = False : btnStaffMoreInfo.Visible = False : btnAttendance.Visible = False : ClearFormDetials() : PictureBoxEmployeeImg.Image = Nothing
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Looks up the photo for LiveIdCardNo and copies it into a new bitmap through an elliptical
    ''' clip, so that only the oval is drawn. Any error falls into the empty Catch, which leaves the
    ''' picture box cleared and shows no message.
    ''' </summary>
    Sub ViewEmployeeImage()
        Dim DataTblImage As New DataTable() : Dim comdImg As OleDbCommand : Dim readerImg As OleDbDataReader : Dim ImagesConnects(4) As String
        ' With an empty card number, the box is cleared and the method returns before connecting.
        If LiveIdCardNo.Length <= 0 Then PictureBoxEmployeeImg.Image = Nothing : Exit Sub
        Try
            ' The old image is taken out of the picture box before it is disposed, so the box
            ' never holds a disposed image.
            Dim prevImg As Image = PictureBoxEmployeeImg.Image
            readerImg = Nothing : PictureBoxEmployeeImg.Image = Nothing
            If prevImg IsNot Nothing Then prevImg.Dispose()
            ConnectOledb()
            ' Only the table name is joined into the text. The card number goes in through the ?
            ' placeholder, and OleDb binds parameters by position, not by the name given.
            ImagesConnects(0) = "SELECT * FROM " : ImagesConnects(1) = DFImagesTable : ImagesConnects(2) = " WHERE (IdCardNumber=" : ImagesConnects(3) = "?" : ImagesConnects(4) = ")"
            comdImg = New OleDb.OleDbCommand(ImagesConnects(0) & ImagesConnects(1) & ImagesConnects(2) & ImagesConnects(3) & ImagesConnects(4), conDBM)
            comdImg.Parameters.AddWithValue("@IdCardNumber", LiveIdCardNo)
            readerImg = comdImg.ExecuteReader()
            ' Only the first matching row is read. HasRows is true if the query returned any row.
            readerImg.Read()
            If readerImg.HasRows Then
                Dim SelectedImage As Byte() = DirectCast(readerImg("StaffImg"), Byte())
                ' bmp is a separate bitmap drawn from the decoded image, so it stays usable after
                ' the stream and the decoded image are disposed at End Using.
                Using DbMs As New IO.MemoryStream(SelectedImage), dbImgs As Image = Image.FromStream(DbMs, True)
                    Dim bmp As New Bitmap(dbImgs.Width, dbImgs.Height)
                    Using g = Graphics.FromImage(bmp)
                        Dim gp As New Drawing2D.GraphicsPath()
                        ' The ellipse fills the whole image area, so a 200 by 300 image gives an
                        ' oval 200 wide and 300 tall.
                        gp.AddEllipse(0, 0, dbImgs.Width, dbImgs.Height)
                        Dim reg As New Region(gp)
                        g.Clip = reg
                        g.DrawImage(dbImgs, Point.Empty)
                        reg.Dispose() : gp.Dispose()
                    End Using
                    PictureBoxEmployeeImg.Image = bmp
                End Using
            Else PictureBoxEmployeeImg.Image = Nothing
            End If
        Catch ex As Exception
        Finally
            ' The reader is closed before the connection is released.
            If readerImg IsNot Nothing Then readerImg.Close()
            DisConnectOledb()
        End Try
    End Sub

    ''' <summary>
    ''' The required fields are checked in order. The first empty one beeps, shows its message,
    ''' takes focus and ends the check, so only one problem is reported at a time. Dates, mobile
    ''' number and the other fields are not checked here.
    ''' </summary>
    Sub CheckInputDetails()
        Try
            If txtStaffName.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Staff Name Empty!" : txtStaffName.Focus() : Exit Sub
            If ComboBoxGroup.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Group Empty!" : ComboBoxGroup.Focus() : Exit Sub
            If ComboBoxSubGroup.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Sub Group Empty!" : ComboBoxSubGroup.Focus() : Exit Sub

            If txtPassportNumber.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Passport Number Empty!" : txtPassportNumber.Focus() : Exit Sub
            If txtIdCardNumber.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "ID Card Number Empty!" : txtIdCardNumber.Focus() : Exit Sub
            If txtAddresss.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Employee Address Empty!" : txtAddresss.Focus() : Exit Sub
            If ComboBoxGender.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Gendar Empty!" : ComboBoxGender.Focus() : Exit Sub
            If ComboBoxCountry.Text.Length = 0 Then SystemSounds.Beep.Play() : lblMessage.Text = "Country Empty!" : ComboBoxCountry.Focus() : Exit Sub


            ' A finger print ID that is exactly the text "NULL" is cleared before saving.
            If txtFingerPrintId.Text.Length > 0 Then If txtFingerPrintId.Text = "NULL" Then txtFingerPrintId.Text = vbNullString

            ' A new record is saved and an edited one is updated. Any other flag combination
            ' passes the checks and stores nothing.
            If NewRecord = True And EditRecord = False And SearchRecord = False And OldRecord = False Then
                SaveRecord()
            ElseIf NewRecord = False And EditRecord = True And SearchRecord = False And OldRecord = False Then
                UpdateRecord()

            End If
        Catch ex As Exception
            SystemSounds.Beep.Play()
            lblMessage.Text = "Details Checking Error ! : " & ex.Message
        End Try
    End Sub

End Class

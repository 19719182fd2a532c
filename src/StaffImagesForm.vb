Imports System.IO
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Shows and edits the six images kept for each ID card in the images table: staff photo, ID card
''' front and back, passport front and back, and one other image.
''' </summary>
Public Class StaffImagesForm

    ''' <summary>
    ''' Fills the heading as "StaffName | FingerPrintId | SubGroup | PassportNo | IdCardNumber" from
    ''' the records table row of the current ID card.
    ''' </summary>
    Public Sub StaffnameShow()
        ' Every database step below uses the one connection conDBM, opened by ConnectOledb and
        ' closed by DisConnectOledb. If anything in the Try throws, the assignment to IdNoThis
        ' near the end is skipped, so the form keeps the ID card number it held before this call.
        Try
            Call ConnectOledb()
            ' The row is found by IdCardNumber alone, using LiveIdCardNo as it stands when this
            ' runs. TimerSelectedShow_Tick calls this after the six image loads, which read the
            ' same value.
            Dim sqlcmd5 As New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber=@VaV1", conDBM)
            ' OLE DB binds parameters by position, not by name, so the order of the Parameters
            ' calls must follow the order of the markers in the SQL text. The OleDbType given to
            ' AddWithValue is only a starting value; the Value assigned on the same line replaces
            ' it.
            sqlcmd5.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = LiveIdCardNo
            ' ExecuteReader needs conDBM open, which is why ConnectOledb is called before the
            ' command runs. The reader keeps the connection busy until it is closed below.
            Dim rd As OleDbDataReader = sqlcmd5.ExecuteReader
            ' Only the first matching row is used.
            rd.Read()
            ' HasRows is true when the query returned at least one row. When no record matches,
            ' the heading keeps whatever text it had, such as "New Entry..." from TimerClearForm
            ' or the previous staff member's line.
            If rd.HasRows = True Then
                Dim st As String = Nothing
                st = Nothing
                ' Each field is joined with & and a spaced bar. A row with StaffName A,
                ' FingerPrintId 7, SubGroup G1, PassportNo P1 and IdCardNumber 100 gives the
                ' heading "A | 7 | G1 | P1 | 100". A column name missing from the records table
                ' makes Item throw, and the Catch reports it.
                st = rd.Item("StaffName") & " | " & rd.Item("FingerPrintId") & " | " & rd.Item("SubGroup") & " | " & rd.Item("PassportNo") & " | " & rd.Item("IdCardNumber")
                lblEmployeeName.Text = st
            End If
            ' The reader is closed before DisConnectOledb, so the connection is not closed under
            ' an open reader.
            rd.Close()
            DisConnectOledb()
            ' Set even when no record matched, so printing from this form still uses the ID card
            ' it was loaded for.
            Me.IdNoThis = LiveIdCardNo
        Catch ex As Exception
            ' DisConnectOledb is repeated here because the call inside the Try is skipped when an
            ' earlier step throws. Without it, the connection would stay open after a failed
            ' lookup.
            DisConnectOledb()
            ' The exception's text follows a fixed prefix. The heading is not cleared, so it may
            ' still name the previous ID card.
            MsgBox("Name Loading Error : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is read from the database here. The images and the heading are filled later by
    ''' TimerSelectedShow_Tick once that timer is started, so showing the form alone leaves all six
    ''' boxes as the designer set them.
    ''' </summary>
    Private Sub StaffImagesForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Tooltips tell the user that double-click adds an image to an empty box.
        Dim ToolTip1 As ToolTip = New ToolTip()
        ' Only four of the six picture boxes get a tooltip. PictureBoxPassportBack and
        ' PictureBoxIdCardBack have none, though their double-click handlers work the same way.
        ToolTip1.SetToolTip(Me.PictureBoxEmployee, "Double click to add image")
        Dim ToolTip2 As ToolTip = New ToolTip()
        ToolTip2.SetToolTip(Me.PictureBoxOther, "Double click to add image")
        Dim ToolTip3 As ToolTip = New ToolTip()
        ToolTip3.SetToolTip(Me.PictureBoxPassportFront, "Double click to add image")
        Dim ToolTip4 As ToolTip = New ToolTip()
        ToolTip4.SetToolTip(Me.PictureBoxIdCardFront, "Double click to add image")

    End Sub

    ''' <summary>
    ''' Counts TimerSelectedShow ticks before the images load.
    ''' </summary>
    Private SelectedShowTime As Integer = 0
    ''' <summary>
    ''' ID card number this form last loaded; print requests from this form use it.
    ''' </summary>
    Private IdNoThis As String = 0

    ''' <summary>
    ''' Six double-click handlers follow this one pattern and differ only in the picture box they
    ''' act on and the PrintStringName they set. This one declares EventArgs although
    ''' MouseDoubleClick passes MouseEventArgs; VB allows that because the wider parameter type
    ''' still accepts the event's argument, and e is never read.
    ''' </summary>
    Private Sub PictureBoxEmployee_MouseDoubleClick(sender As Object, e As EventArgs) Handles PictureBoxEmployee.MouseDoubleClick

        ' While a record is being edited or created, double-click only beeps. Otherwise it prints
        ' when the box holds an image and asks for a file when it is empty, so a shown image has
        ' to be deleted before another can be picked.
        If EditRecord Or NewRecord Then
            ' EditRecord and NewRecord are read from outside this form. Either one being true
            ' blocks both printing and picking a file, and nothing else in the handler runs.
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxEmployee.Image IsNot Nothing Then
                ' With no printer, the handler stops before any shared print value is touched.
                ' Whatever AllRecordsPrintSend, StaffRecordsPrintSend, LiveIdCardNo and
                ' PrintStringName held from an earlier request stays as it was.
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                ' These flags pick a single-staff print instead of all records; PrintStringName
                ' names which of the six images to print.
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                ' Printing reads the shared LiveIdCardNo, so it is set back to the ID card this
                ' form last loaded before the print is started.
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "Staff Image"
                ' The print is started through PrintSetup's timer, so this handler returns before
                ' anything prints.
                PrintSetup.TimerLoadForm.Start()
            Else
                ' The single filter entry lists all five extensions together, so the user does not
                ' pick a file type from a list. Windows matches the extensions regardless of
                ' letter case.
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                ' The staff name is offered as the file name in the dialog.
                OFD.FileName = LiveStaffName
                ' Closing the dialog without choosing a file also returns Cancel, so the box stays
                ' empty and nothing else changes.
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    ' The picked file is only shown here; it reaches the database when Save is
                    ' clicked.
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxEmployee.Image) Then
                        PictureBoxEmployee.Image.Dispose()
                    End If
                    ' A Bitmap built from a file name keeps that file open until the Bitmap is
                    ' disposed, so the picked file stays locked while it is shown. When
                    ' ViewStaffImage later replaces this image, it disposes it and releases the
                    ' file.
                    PictureBoxEmployee.Image = bmp1
                Catch
                    ' Any failure while loading, including a file that is not an image, ends here
                    ' and leaves the picture empty.
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PictureBoxEmployee_MouseDoubleClick. The only differences are the box it reads
    ''' and fills and the value Other Image handed on to printing.
    ''' </summary>
    Private Sub PictureBoxOther_MouseDoubleClick(sender As Object, e As EventArgs) Handles PictureBoxOther.MouseDoubleClick
        If EditRecord Or NewRecord Then
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxOther.Image IsNot Nothing Then
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "Other Image"
                PrintSetup.TimerLoadForm.Start()
            Else
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                OFD.FileName = LiveStaffName
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxOther.Image) Then
                        PictureBoxOther.Image.Dispose()
                    End If
                    ' The new Bitmap is only shown. As with the staff box, it reaches OtherImg
                    ' only when ButtonSave_Click runs SaveOtherImageClick.
                    PictureBoxOther.Image = bmp1
                Catch
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as PictureBoxEmployee_MouseDoubleClick, for the passport front box.
    ''' btnPassportSwitch_Click can also fill this box.
    ''' </summary>
    Private Sub PictureBoxPassportFront_MouseDoubleClick(sender As Object, e As EventArgs) Handles PictureBoxPassportFront.MouseDoubleClick
        If EditRecord Or NewRecord Then
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxPassportFront.Image IsNot Nothing Then
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "Passport Front Image"
                PrintSetup.TimerLoadForm.Start()
            Else
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                OFD.FileName = LiveStaffName
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxPassportFront.Image) Then
                        PictureBoxPassportFront.Image.Dispose()
                    End If
                    PictureBoxPassportFront.Image = bmp1
                Catch
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for the passport back box. An image picked here is saved to PassportBackImg,
    ''' unless btnPassportSwitch_Click moves it to the front box before Save.
    ''' </summary>
    Private Sub PictureBoxPassportBack_MouseDoubleClick(sender As Object, e As EventArgs) Handles PictureBoxPassportBack.MouseDoubleClick
        If EditRecord Or NewRecord Then
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxPassportBack.Image IsNot Nothing Then
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "Passport Back Image"
                PrintSetup.TimerLoadForm.Start()
            Else
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                OFD.FileName = LiveStaffName
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxPassportBack.Image) Then
                        PictureBoxPassportBack.Image.Dispose()
                    End If
                    PictureBoxPassportBack.Image = bmp1
                Catch
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for the ID card front box. This handler and the ID card back one declare
    ''' MouseEventArgs, which matches the event exactly; the other four take EventArgs. Behaviour is
    ''' the same because e is never read.
    ''' </summary>
    Private Sub PictureBoxIdCardFront_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxIdCardFront.MouseDoubleClick
        If EditRecord Or NewRecord Then
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxIdCardFront.Image IsNot Nothing Then
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "ID Card Front Image"
                PrintSetup.TimerLoadForm.Start()
            Else
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                OFD.FileName = LiveStaffName
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxIdCardFront.Image) Then
                        PictureBoxIdCardFront.Image.Dispose()
                    End If
                    PictureBoxIdCardFront.Image = bmp1
                Catch
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for the ID card back box. StaffImagesForm_Load sets no tooltip for this box,
    ''' so no hover text tells the user that double-click adds an image here.
    ''' </summary>
    Private Sub PictureBoxIdCardBack_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxIdCardBack.MouseDoubleClick
        If EditRecord Or NewRecord Then
            System.Media.SystemSounds.Hand.Play()
        Else
            If PictureBoxIdCardBack.Image IsNot Nothing Then
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    MsgBox("No printer installed")
                    Exit Sub
                End If
                AllRecordsPrintSend = False
                StaffRecordsPrintSend = True
                LiveIdCardNo = Me.IdNoThis
                PrintStringName = "ID Card Back Image"
                PrintSetup.TimerLoadForm.Start()
            Else
                Dim OFD As New OpenFileDialog
                OFD.Title = "Browse Picture"
                OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
                OFD.FileName = LiveStaffName
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Try
                    Dim bmp1 As New Bitmap(OFD.FileName)
                    If Not IsNothing(PictureBoxIdCardBack.Image) Then
                        PictureBoxIdCardBack.Image.Dispose()
                    End If
                    PictureBoxIdCardBack.Image = bmp1
                Catch
                    MsgBox("Not a valid image file.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the staff picture for the current ID card, creating the images row first when none
    ''' exists. Nothing happens when the picture is empty.
    ''' </summary>
    Public Sub SaveStaffImageClick()
        ' An empty picture makes this return silently, with no message. ButtonSave_Click relies on
        ' that to call all six saves without checking which boxes hold images.
        If (PictureBoxEmployee.Image IsNot Nothing) Then
            ' Saving needs an ID card number of at least two characters, while the View methods
            ' accept one character, so a one-character ID can be shown but not saved to.
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                ' The first Try only makes sure a row exists for this ID card; the second Try
                ' writes the image. A failure in the first returns before the second runs, so no
                ' update is tried without a confirmed row.
                Try
                    ' The DataTable is used only to count the rows the select returns. All their
                    ' columns, including any stored images, are loaded into it and then dropped.
                    Dim dt As New DataTable
                    ' The table name is joined into the text because OLE DB parameters can only
                    ' stand for values, not for table names.
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ' The connection is opened just before ExecuteReader needs it and closed right
                    ' after Load. It is therefore not held across the insert branch, which opens
                    ' it again.
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    ' IdCardNumber is the only key used. With one row, the code goes on to the
                    ' update; with none, it inserts. With two or more rows for the same number,
                    ' the update below writes the image into every one of them, because its WHERE
                    ' matches them all.
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        ' A missing row is created with all six image columns blank, so that every
                        ' later save, for any of the six images, can be a plain update keyed on
                        ' IdCardNumber.
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        ' IdCardNumber is bound first because @Va1 is the first marker in VALUES.
                        ' The six blank image values follow in the order of the column list:
                        ' StaffImg, IdCardFrontImg, IdCardBackImg, PassportFrontImg,
                        ' PassportBackImg, OtherImg.
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        ' Each image column gets the same blank value that the delete buttons
                        ' write. The View methods read it back as zero length and show an empty
                        ' box.
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        ' The row now exists, so this second call skips the insert and runs the
                        ' update. The Exit Sub after it keeps this call from running the update a
                        ' second time.
                        SaveStaffImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' The message names the lookup and insert stage. Exit Sub skips the update, so
                    ' this image is not written, but a caller such as ButtonSave_Click goes on to
                    ' the next save.
                    MessageBox.Show("Staff Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                ' Only this second Try writes image data. By the time it runs, the row is known to
                ' exist, either found above or inserted by the inner call.
                Try
                    ' A picture with zero height is not written.
                    If PictureBoxEmployee.Image.Size.Height > 0 Then
                        ' @Image is added before @VaV1 because SET comes before WHERE in the text;
                        ' swapping the two Add calls would bind each value to the other marker.
                        Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set StaffImg=@Image where IdCardNumber=@VaV1", conDBM)
                        ' The stream collects the encoded bytes in memory so they can be passed as
                        ' one Byte array parameter; nothing is written to disk.
                        Dim ms1 As New System.IO.MemoryStream
                        ' Building a Bitmap from the shown Image draws a separate copy, so
                        ' encoding and disposing bmp1 leaves the picture in the box untouched. For
                        ' example, a 640 by 480 PNG picked from disk is copied at 640 by 480 and
                        ' then encoded as JPEG.
                        Dim bmp1 As New System.Drawing.Bitmap(PictureBoxEmployee.Image)
                        ' Every image is stored as JPEG whatever the picked file's format. JPEG is
                        ' lossy and keeps no transparency, and each Save encodes the shown picture
                        ' again.
                        bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                        ' ToArray copies the bytes written so far into a new array. That is why
                        ' the bitmap and the stream can be disposed on the next lines before the
                        ' array is used.
                        Dim imgData1 As Byte() = ms1.ToArray()
                        bmp1.Dispose()
                        ms1.Dispose()
                        cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                        cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        ' The connection is opened only around this one statement; the encoding
                        ' above runs while it is closed.
                        ConnectOledb()
                        cmdYes1.ExecuteNonQuery()
                        DisConnectOledb()
                        ' Reloading from the database makes the box show the JPEG that was
                        ' actually stored instead of the picked file. It also disposes the picked
                        ' Bitmap, which releases its file, so a save that changed nothing still
                        ' leaves the re-encoded picture on screen.
                        ViewStaffImage()
                    End If
                Catch ex As Exception
                    ' Any failure in encoding or updating lands here. The image stays on screen,
                    ' so the user can try Save again.
                    MessageBox.Show("Failed to upload Staff image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                ' An ID card number of zero or one character reaches this message, including an
                ' empty one. The picture stays on screen unsaved.
                MsgBox("IdCard Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads StaffImg for the current ID card. An ID card with no images row, or with a blank
    ''' column, leaves the picture empty.
    ''' </summary>
    Public Sub ViewStaffImage()
        ' An empty LiveIdCardNo skips the whole method without touching the box, so whatever image
        ' it held stays on screen.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ' The connection stays open for the reader. In the normal flow, DisConnectOledb
                ' closes it after the box is filled, whichever branch ran.
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                ' Read moves to the first row and returns False when there is none. Its result is
                ' not checked; HasRows on the next line decides instead, and only the first row is
                ' used when several share the number.
                rd1.Read()
                If rd1.HasRows = True Then
                    ' Item returns an Object that VB converts to Byte(). A column holding DBNull
                    ' cannot be converted, so the cast throws and the Catch shows its message with
                    ' the box unchanged.
                    Dim imgData As Byte() = rd1.Item("StaffImg")
                    ' A zero-length value is how a blank or deleted image is stored; it clears the
                    ' picture instead of being decoded.
                    If imgData.Length = 0 Then
                        PictureBoxEmployee.Image = Nothing
                    Else
                        ' The stream wraps the stored bytes directly, without copying them.
                        Dim ms As New System.IO.MemoryStream(imgData)
                        ' True applies any colour profile embedded in the stored image data.
                        Dim img As Image = Image.FromStream(ms, True)
                        ' The old image is held in a local so it can be disposed only after the
                        ' box shows the new one. Disposing it first would leave the box pointing
                        ' at a disposed image for its next paint.
                        Dim oldImg As Image = PictureBoxEmployee.Image
                        ' GDI+ needs the source stream to stay open for as long as an Image made
                        ' by FromStream lives. Copying into a new Bitmap gives the box an image
                        ' that does not depend on the stream, so img and ms can be released right
                        ' after.
                        PictureBoxEmployee.Image = New Bitmap(img)
                        img.Dispose()
                        ' If the old image came from a file picked by double-click, disposing it
                        ' here releases that file.
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    ' An ID card with a record but no images row reaches this branch, for example
                    ' one whose images were never saved.
                    PictureBoxEmployee.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                ' Each View method reports its own errors. One bad column gives one message, while
                ' TimerSelectedShow_Tick still loads the others.
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveStaffImageClick, for the OtherImg column.
    ''' </summary>
    Public Sub SaveOtherImageClick()
        ' Same steps as SaveStaffImageClick, for OtherImg. It runs last in ButtonSave_Click, so by
        ' then any needed row has normally been inserted by an earlier save.
        If (PictureBoxOther.Image IsNot Nothing) Then
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                Try
                    Dim dt As New DataTable
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        SaveOtherImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Other Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' Unlike the staff save, no Height > 0 test guards this update, so any picture
                    ' present in the box is encoded and written.
                    Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set OtherImg=@Image where IdCardNumber=@VaV1", conDBM)
                    Dim ms1 As New System.IO.MemoryStream
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBoxOther.Image)
                    bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                    Dim imgData1 As Byte() = ms1.ToArray()
                    bmp1.Dispose()
                    ms1.Dispose()
                    cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                    cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    ConnectOledb()
                    cmdYes1.ExecuteNonQuery()
                    DisConnectOledb()
                    ViewOtherImage()
                Catch ex As Exception
                    MessageBox.Show("Failed to upload Other image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                ' This save and the other four saves besides the staff one share this message when
                ' the ID card number is shorter than two characters.
                MsgBox("Serail Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ViewStaffImage, for the OtherImg column.
    ''' </summary>
    Public Sub ViewOtherImage()
        ' Same steps as ViewStaffImage, for OtherImg. It is called by TimerSelectedShow_Tick,
        ' after a save and after a delete, so this is where the Other box is refreshed from the
        ' database.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                rd1.Read()
                If rd1.HasRows = True Then
                    Dim imgData As Byte() = rd1.Item("OtherImg")
                    ' Length is never negative, so <= 0 picks exactly the same case as the = 0
                    ' test in ViewStaffImage: only a zero-length value clears the box.
                    If imgData.Length <= 0 Then
                        PictureBoxOther.Image = Nothing
                    Else
                        Dim ms As New System.IO.MemoryStream(imgData)
                        Dim img As Image = Image.FromStream(ms, True)
                        Dim oldImg As Image = PictureBoxOther.Image
                        PictureBoxOther.Image = New Bitmap(img)
                        img.Dispose()
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    PictureBoxOther.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveStaffImageClick, for the PassportFrontImg column.
    ''' </summary>
    Public Sub SavePassportFrontImageClick()
        ' Same steps as SaveStaffImageClick, for PassportFrontImg. When a swap has just moved the
        ' back image into the front box, this is what writes it to PassportFrontImg.
        If (PictureBoxPassportFront.Image IsNot Nothing) Then
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                Try
                    Dim dt As New DataTable
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        SavePassportFrontImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Passport Front Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' The column name is fixed in the text and only the ID card number varies, so
                    ' this update can change only PassportFrontImg.
                    Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set PassportFrontImg=@Image where IdCardNumber=@VaV1", conDBM)
                    Dim ms1 As New System.IO.MemoryStream
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBoxPassportFront.Image)
                    bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                    Dim imgData1 As Byte() = ms1.ToArray()
                    bmp1.Dispose()
                    ms1.Dispose()
                    cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                    cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    ConnectOledb()
                    cmdYes1.ExecuteNonQuery()
                    DisConnectOledb()
                    ' The refresh reads PassportFrontImg back. After a swap, the front box then
                    ' shows the re-encoded copy of the image that used to be the back.
                    ViewPassportFrontImage()
                Catch ex As Exception
                    MessageBox.Show("Failed to upload Passport image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                MsgBox("Serail Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveStaffImageClick, for the PassportBackImg column.
    ''' </summary>
    Public Sub SavePassportBackImageClick()
        ' Same steps as SaveStaffImageClick, for PassportBackImg. ButtonSave_Click runs it right
        ' after the front save, so after a swap both sides are written in one click. An empty back
        ' box makes it return without writing, and PassportBackImg keeps what it held.
        If (PictureBoxPassportBack.Image IsNot Nothing) Then
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                Try
                    Dim dt As New DataTable
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        SavePassportBackImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Passport Back Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' Only PassportBackImg is set, so the other five image columns of the row keep
                    ' their stored data.
                    Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set PassportBackImg=@Image where IdCardNumber=@VaV1", conDBM)
                    Dim ms1 As New System.IO.MemoryStream
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBoxPassportBack.Image)
                    bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                    Dim imgData1 As Byte() = ms1.ToArray()
                    bmp1.Dispose()
                    ms1.Dispose()
                    cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                    cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    ConnectOledb()
                    cmdYes1.ExecuteNonQuery()
                    DisConnectOledb()
                    ViewPassportBackImage()
                Catch ex As Exception
                    MessageBox.Show("Failed to upload Passport Back image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                MsgBox("Serail Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ViewStaffImage, for the PassportFrontImg column.
    ''' </summary>
    Public Sub ViewPassportFrontImage()
        ' Same steps as ViewStaffImage, for PassportFrontImg. btnPassportSwitch_Click never calls
        ' it, so a swap changes only the screen until a save reloads this box.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                rd1.Read()
                If rd1.HasRows = True Then
                    Dim imgData As Byte() = rd1.Item("PassportFrontImg")
                    If imgData.Length <= 0 Then
                        PictureBoxPassportFront.Image = Nothing
                    Else
                        Dim ms As New System.IO.MemoryStream(imgData)
                        Dim img As Image = Image.FromStream(ms, True)
                        Dim oldImg As Image = PictureBoxPassportFront.Image
                        PictureBoxPassportFront.Image = New Bitmap(img)
                        img.Dispose()
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    PictureBoxPassportFront.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ViewStaffImage, for the PassportBackImg column.
    ''' </summary>
    Public Sub ViewPassportBackImage()
        ' Same steps as ViewStaffImage, for PassportBackImg. It runs right after the front load in
        ' TimerSelectedShow_Tick, each with its own connection.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                rd1.Read()
                If rd1.HasRows = True Then
                    Dim imgData As Byte() = rd1.Item("PassportBackImg")
                    If imgData.Length <= 0 Then
                        PictureBoxPassportBack.Image = Nothing
                    Else
                        Dim ms As New System.IO.MemoryStream(imgData)
                        Dim img As Image = Image.FromStream(ms, True)
                        Dim oldImg As Image = PictureBoxPassportBack.Image
                        PictureBoxPassportBack.Image = New Bitmap(img)
                        img.Dispose()
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    PictureBoxPassportBack.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveStaffImageClick, for the IdCardFrontImg column.
    ''' </summary>
    Public Sub SaveIdCardFrontImageClick()
        ' Same steps as SaveStaffImageClick, for IdCardFrontImg. It runs second in
        ' ButtonSave_Click, so it inserts the row only when the staff box was empty and no row
        ' existed.
        If (PictureBoxIdCardFront.Image IsNot Nothing) Then
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                Try
                    Dim dt As New DataTable
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        SaveIdCardFrontImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Id Front Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' Only IdCardFrontImg is set, so the other five columns of the row keep their
                    ' stored images.
                    Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set IdCardFrontImg=@Image where IdCardNumber=@VaV1", conDBM)
                    Dim ms1 As New System.IO.MemoryStream
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBoxIdCardFront.Image)
                    bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                    Dim imgData1 As Byte() = ms1.ToArray()
                    bmp1.Dispose()
                    ms1.Dispose()
                    cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                    cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    ConnectOledb()
                    cmdYes1.ExecuteNonQuery()
                    DisConnectOledb()
                    ' The refresh reloads only the ID card front box from the saved row.
                    ViewIdCardFrontImage()
                Catch ex As Exception
                    MessageBox.Show("Failed to upload ID Card Front Image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                MsgBox("Serail Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveStaffImageClick, for the IdCardBackImg column.
    ''' </summary>
    Public Sub SaveIdCardBackImageClick()
        ' Same steps as SaveStaffImageClick, for IdCardBackImg. It runs third in ButtonSave_Click.
        If (PictureBoxIdCardBack.Image IsNot Nothing) Then
            If ModuleIds.LiveIdCardNo.Length > 1 Then
                Try
                    Dim dt As New DataTable
                    Dim sqldata As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                    sqldata.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    dt.Clear()
                    ConnectOledb()
                    dt.Load(sqldata.ExecuteReader)
                    Call DisConnectOledb()
                    If dt.Rows.Count <= 0 Then
                        ConnectOledb()
                        Dim empty As New OleDbCommand("insert into " & DFImagesTable & _
                            "(IdCardNumber, StaffImg, IdCardFrontImg, IdCardBackImg ,PassportFrontImg, PassportBackImg, OtherImg) VALUES " + _
                            "(@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7)", conDBM)
                        empty.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = Convert.ToString(ModuleIds.LiveIdCardNo)
                        empty.Parameters.AddWithValue("@Va2", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va3", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va4", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va5", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va6", OleDbType.VarBinary).Value = ""
                        empty.Parameters.AddWithValue("@Va7", OleDbType.VarBinary).Value = ""
                        empty.ExecuteNonQuery()
                        Call DisConnectOledb()
                        SaveIdCardBackImageClick()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("ID Back Image Saving.." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' As in every save besides the staff one, no height test guards this update.
                    Dim cmdYes1 As New OleDbCommand("update " & DFImagesTable & " set IdCardBackImg=@Image where IdCardNumber=@VaV1", conDBM)
                    Dim ms1 As New System.IO.MemoryStream
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBoxIdCardBack.Image)
                    bmp1.Save(ms1, Imaging.ImageFormat.Jpeg)
                    Dim imgData1 As Byte() = ms1.ToArray()
                    bmp1.Dispose()
                    ms1.Dispose()
                    cmdYes1.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = imgData1
                    cmdYes1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                    ConnectOledb()
                    cmdYes1.ExecuteNonQuery()
                    DisConnectOledb()
                    ViewIdCardBackImage()
                Catch ex As Exception
                    MessageBox.Show("Failed to upload ID Card Back Image" & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            Else
                MsgBox("Serail Not Selected!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ViewStaffImage, for the IdCardFrontImg column.
    ''' </summary>
    Public Sub ViewIdCardFrontImage()
        ' Same steps as ViewStaffImage, for IdCardFrontImg. It is called from
        ' TimerSelectedShow_Tick, SaveIdCardFrontImageClick and btnDeleteIdCardFrontImage_Click.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                rd1.Read()
                If rd1.HasRows = True Then
                    Dim imgData As Byte() = rd1.Item("IdCardFrontImg")
                    If imgData.Length <= 0 Then
                        PictureBoxIdCardFront.Image = Nothing
                    Else
                        Dim ms As New System.IO.MemoryStream(imgData)
                        Dim img As Image = Image.FromStream(ms, True)
                        Dim oldImg As Image = PictureBoxIdCardFront.Image
                        PictureBoxIdCardFront.Image = New Bitmap(img)
                        img.Dispose()
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    PictureBoxIdCardFront.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ViewStaffImage, for the IdCardBackImg column.
    ''' </summary>
    Public Sub ViewIdCardBackImage()
        ' Same steps as ViewStaffImage, for IdCardBackImg. It is called from
        ' TimerSelectedShow_Tick, SaveIdCardBackImageClick and btnDeleteIdCardBackImage_Click.
        If ModuleIds.LiveIdCardNo.Length > 0 Then
            Try
                Dim dt As New DataTable
                ConnectOledb()
                Dim cmd1 As New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=@VaV1", conDBM)
                cmd1.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                Dim rd1 As OleDbDataReader = cmd1.ExecuteReader
                rd1.Read()
                If rd1.HasRows = True Then
                    Dim imgData As Byte() = rd1.Item("IdCardBackImg")
                    If imgData.Length <= 0 Then
                        PictureBoxIdCardBack.Image = Nothing
                    Else
                        Dim ms As New System.IO.MemoryStream(imgData)
                        Dim img As Image = Image.FromStream(ms, True)
                        Dim oldImg As Image = PictureBoxIdCardBack.Image
                        PictureBoxIdCardBack.Image = New Bitmap(img)
                        img.Dispose()
                        If oldImg IsNot Nothing Then oldImg.Dispose()
                        ms.Close()
                        rd1.Close()
                    End If
                Else
                    PictureBoxIdCardBack.Image = Nothing
                End If
                DisConnectOledb()
            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Show Error : " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loading waits for the third tick: the counter goes from 0 to 1 to 2 and only then passes the
    ''' "&gt; 1" test. No Interval is set in the designer, so the Timer's default of 100 ms applies
    ''' and the load starts about 300 ms after Start.
    ''' </summary>
    Private Sub TimerSelectedShow_Tick(sender As Object, e As EventArgs) Handles TimerSelectedShow.Tick
        If Me.SelectedShowTime > 1 Then
            ' Stopping here makes the load run once per Start; the timer ticks again only after
            ' something calls Start again.
            Me.TimerSelectedShow.Stop()
            ' The delete buttons follow the setting before the images load, on every load.
            Call DeletePermition()
            ' Reset so that the next Start again waits three ticks.
            Me.SelectedShowTime = 0
            ' Each View call opens and closes the connection on its own and catches its own
            ' errors. A failure in one column therefore shows a message and the rest still load.
            Call ViewStaffImage()
            Call ViewPassportFrontImage()
            Call ViewPassportBackImage()
            Call ViewIdCardFrontImage()
            Call ViewIdCardBackImage()
            Call ViewOtherImage()
            ' StaffnameShow runs last, and it is what copies LiveIdCardNo into IdNoThis, which the
            ' six print paths later use.
            Call StaffnameShow()
        Else
            Me.SelectedShowTime = Me.SelectedShowTime + 1
        End If
    End Sub

    ''' <summary>
    ''' Shows the delete label and all six delete buttons when the DeleteRecords setting is on, and
    ''' hides them all when it is off.
    ''' </summary>
    Public Sub DeletePermition()
        ' The setting is read each time this runs, and TimerSelectedShow_Tick calls it on every
        ' load. A change to DeleteRecords therefore shows on the next load without reopening the
        ' form.
        If My.Settings.DeleteRecords Then
            Me.LabelDeleteLable.Visible = True
            Me.btnDeleteStaffImage.Visible = True
            Me.btnDeleteIdCardFrontImage.Visible = True
            Me.btnDeleteIdCardBackImage.Visible = True
            Me.btnDeletePassportFrontImage.Visible = True
            Me.btnDeletePassportBackImage.Visible = True
            Me.btnDeleteOtherImage.Visible = True
        Else
            Me.LabelDeleteLable.Visible = False
            Me.btnDeleteStaffImage.Visible = False
            Me.btnDeleteIdCardFrontImage.Visible = False
            Me.btnDeleteIdCardBackImage.Visible = False
            Me.btnDeletePassportFrontImage.Visible = False
            Me.btnDeletePassportBackImage.Visible = False
            Me.btnDeleteOtherImage.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Deleting needs an image in the box and Yes on both prompts. An empty box only beeps, and No
    ''' on either prompt leaves the database unchanged.
    ''' </summary>
    Private Sub btnDeleteStaffImage_Click(sender As Object, e As EventArgs) Handles btnDeleteStaffImage.Click
        ' The delete buttons are shown only when DeletePermition allows it; this handler itself
        ' does not check the setting.
        If (PictureBoxEmployee.Image IsNot Nothing) Then
            ' New DialogResult starts as None; MessageBox.Show replaces it on the next line.
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the Staff Image?", "Delete Staff Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            ' Only Yes continues. No on this first prompt leaves through the Exit Sub below, and
            ' No on the second prompt falls through its End If with nothing done.
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the Staff Image?", "Delete Staff Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        ' @Image is bound first and @VaV1 second, matching the order of SET and
                        ' WHERE, as in the save update.
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `StaffImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        ' Deleting blanks this one column instead of removing the row, so the
                        ' other five images of this ID card remain.
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        ' Unlike the saves, this makes no length check on the ID card number. The
                        ' WHERE simply matches no row if the number has none.
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        ' ViewStaffImage reads the blank value back as zero length and clears the
                        ' box, which shows the user that the delete took effect.
                        Call ViewStaffImage()
                    Catch ex As Exception
                        ' DisConnectOledb runs in the Catch because an exception from
                        ' ExecuteNonQuery skips the call after it.
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete Staff image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            ' An empty box beeps instead of asking, since there is nothing shown to delete.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDeleteStaffImage_Click, for the OtherImg column.
    ''' </summary>
    Private Sub btnDeleteOtherImage_Click(sender As Object, e As EventArgs) Handles btnDeleteOtherImage.Click
        ' It calls ViewOtherImage afterwards, which refreshes only the Other box; the other five
        ' boxes are not reloaded.
        If (PictureBoxOther.Image IsNot Nothing) Then
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the Other Image?", "Delete Other Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the Other Image?", "Delete Other Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `OtherImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        Call ViewOtherImage()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete Other image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDeleteStaffImage_Click, for the PassportFrontImg column.
    ''' </summary>
    Private Sub btnDeletePassportFrontImage_Click(sender As Object, e As EventArgs) Handles btnDeletePassportFrontImage.Click
        ' Only PassportFrontImg is blanked. The back side and the other four images of this ID
        ' card stay in the row.
        If (PictureBoxPassportFront.Image IsNot Nothing) Then
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the Passport Front Image?", "Delete Passport Front Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the Passport Front Image?", "Delete Passport Front Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `PassportFrontImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        Call ViewPassportFrontImage()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete Passport Front Image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDeleteStaffImage_Click, for the PassportBackImg column.
    ''' </summary>
    Private Sub btnDeletePassportBackImage_Click(sender As Object, e As EventArgs) Handles btnDeletePassportBackImage.Click
        ' Only PassportBackImg is blanked, and only the passport back box is reloaded afterwards.
        If (PictureBoxPassportBack.Image IsNot Nothing) Then
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the Passport Back Image?", "Delete Passport Back Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the Passport Back Image?", "Delete Passport Back Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `PassportBackImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        Call ViewPassportBackImage()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete Passport Back Image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDeleteStaffImage_Click, for the IdCardFrontImg column.
    ''' </summary>
    Private Sub btnDeleteIdCardFrontImage_Click(sender As Object, e As EventArgs) Handles btnDeleteIdCardFrontImage.Click
        ' Only IdCardFrontImg is blanked. The two prompts use the same title and differ only in
        ' their numbering and icon.
        If (PictureBoxIdCardFront.Image IsNot Nothing) Then
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the ID Card Front Image?", "Delete ID Card Front Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the ID Card Front Image?", "Delete ID Card Front Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `IdCardFrontImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        Call ViewIdCardFrontImage()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete ID Card Front image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDeleteStaffImage_Click, for the IdCardBackImg column.
    ''' </summary>
    Private Sub btnDeleteIdCardBackImage_Click(sender As Object, e As EventArgs) Handles btnDeleteIdCardBackImage.Click
        ' Only IdCardBackImg is blanked, and only the ID card back box is reloaded afterwards.
        If (PictureBoxIdCardBack.Image IsNot Nothing) Then
            Dim MyResult As DialogResult = New DialogResult
            MyResult = MessageBox.Show("1st). Do you want to delete the ID Card Back Image?", "Delete ID Card Back Image", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If MyResult = Windows.Forms.DialogResult.Yes Then
                Dim MyResult2 As DialogResult = New DialogResult
                MyResult2 = MessageBox.Show("2nd). Do you want to delete the ID Card Back Image?", "Delete ID Card Back Image", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If MyResult2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim cmdImg99 As New OleDbCommand("UPDATE " & DFImagesTable & " " + _
                               "SET `IdCardBackImg`=@Image " + _
                               "WHERE (`IdCardNumber`=@VaV1)", conDBM)
                        cmdImg99.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = ""
                        cmdImg99.Parameters.AddWithValue("@VaV1", OleDbType.VarChar).Value = ModuleIds.LiveIdCardNo
                        Call ConnectOledb()
                        cmdImg99.ExecuteNonQuery()
                        Call DisConnectOledb()
                        MessageBox.Show("Delete Successfully")
                        Call ViewIdCardBackImage()
                    Catch ex As Exception
                        Call DisConnectOledb()
                        MessageBox.Show("Failed to Delete ID Card Back Image:" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End If
            Else
                Exit Sub
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Saves all six images after one confirmation. Each save returns quietly when its picture is
    ''' empty and shows its own message on failure; the final message is shown after all six calls
    ''' either way.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click

        Dim MyResult As DialogResult = New DialogResult
        MyResult = MessageBox.Show("Do you want to Save Staff Images ?", "Saving Images", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only Yes saves. No leaves every picture on screen and writes nothing.
        If MyResult = Windows.Forms.DialogResult.Yes Then

            ' The staff save runs first, so for an ID card with no images row it is the one that
            ' inserts the row; the five later saves then find it and only update. If the staff box
            ' is empty, the first save that has a picture does the insert instead.
            Call SaveStaffImageClick()
            Call SaveIdCardFrontImageClick()
            Call SaveIdCardBackImageClick()
            Call SavePassportFrontImageClick()
            Call SavePassportBackImageClick()
            Call SaveOtherImageClick()
            MessageBox.Show("Successfully Image Uploaded")
        End If
    End Sub

    ''' <summary>
    ''' One-shot: stops itself first, then blanks the heading and all six pictures for a new entry.
    ''' Only the screen is cleared; the database is not touched.
    ''' </summary>
    Private Sub TimerClearForm_Tick(sender As Object, e As EventArgs) Handles TimerClearForm.Tick
        TimerClearForm.Stop()
        ' The heading text is the only sign of a new entry. IdNoThis keeps the last loaded ID card
        ' number.
        lblEmployeeName.Text = "New Entry..."
        ' Setting Image to Nothing only detaches each picture from its box. The database row of
        ' the previous ID card keeps its images.
        PictureBoxIdCardFront.Image = Nothing
        PictureBoxOther.Image = Nothing
        PictureBoxIdCardBack.Image = Nothing
        PictureBoxEmployee.Image = Nothing
        PictureBoxPassportFront.Image = Nothing
        PictureBoxPassportBack.Image = Nothing
    End Sub

    ''' <summary>
    ''' Swaps the passport sides on screen only; the database keeps the old order until Save writes
    ''' both sides again.
    ''' </summary>
    Private Sub btnPassportSwitch_Click(sender As Object, e As EventArgs) Handles btnPassportSwitch.Click
        ' counting ends as 0, 1 or 2, the number of passport sides that hold an image; only zero
        ' stops the method.
        Dim counting As Integer = 0
        ' The temporary PictureBoxes hold the current images so both are kept while the two boxes
        ' are cleared and refilled.
        Dim passFrontTemp As New PictureBox
        Dim passBackTemp As New PictureBox
        If (PictureBoxPassportFront.Image IsNot Nothing) Then
            ' Only the reference is copied. The temporary box points at the same Image object as
            ' the passport box, so no picture data is duplicated.
            passFrontTemp.Image = PictureBoxPassportFront.Image
            counting += 1
        End If
        If (PictureBoxPassportBack.Image IsNot Nothing) Then
            passBackTemp.Image = PictureBoxPassportBack.Image
            counting += 1
        End If
        ' With neither side present there is nothing to swap and no password is asked for.
        If counting <= 0 Then
            Exit Sub
        End If
        ' The prompt's default text is prefilled, so pressing OK without typing submits that text,
        ' and Cancel returns an empty string. Either is compared like any other input.
        Dim myString As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
        ' Only input equal to AdminLoginPass allows the swap; anything else leaves both sides as
        ' they are. With one side present, the swap moves it across and leaves the other side
        ' empty.
        If myString = AdminLoginPass Then
            ' Both boxes are cleared before they are refilled. The images survive because the
            ' temporary boxes still hold them.
            PictureBoxPassportFront.Image = Nothing
            PictureBoxPassportBack.Image = Nothing
            ' With front A and back B, the boxes end as front B and back A. With only a front
            ' image A, passBackTemp.Image is Nothing, so the front becomes empty and the back
            ' shows A.
            PictureBoxPassportFront.Image = passBackTemp.Image
            PictureBoxPassportBack.Image = passFrontTemp.Image
        End If
    End Sub

End Class

' Runs a Windows form for keeping ATM card records in an OLE DB table: it browses the rows one at
' a time, adds, edits and deletes them, and stores an optional card picture. Three Boolean flags
' set the mode. AtmOld alone means browsing, ATMNew alone means a new entry, AtmEdit alone means
' editing, and all three False means an ID search. Every handler checks the flags before acting.
' CountRecords reloads the shared DtTable, AtmIndex picks a row in it, and ShowData copies that
' row onto the controls. Each database call is wrapped in ConnectOledb and DisConnectOledb around
' the shared conDBM connection.
Imports System.Data.OleDb
Imports System.IO
Imports System.Media

Public Class AtmCardsManager
    'Global Declaration of variables

    Private AtmEdit As Boolean
    Private ATMNew As Boolean
    Private AtmOld As Boolean
    ''' <summary>
    ''' Zero-based position in DtTable of the row on screen; ShowData reads this field, and each
    ''' caller sets it before the call.
    ''' </summary>
    Private AtmIndex As Integer = 0
    ''' <summary>
    ''' Cached copy of every card row in SerialNo order; the navigation buttons, the search and the
    ''' shown serial numbers all index into it.
    ''' </summary>
    Private DtTable As New DataTable()
    ''' <summary>
    ''' Value from column 0 of the row on screen; delete uses it as the SerialNo key.
    ''' </summary>
    Private AtmLiveId As Integer = 0
    ''' <summary>
    ''' Set only when a picture is picked from disk, so an update rewrites the image column only
    ''' when the picture has really changed.
    ''' </summary>
    Private ImgInsert As Boolean = False

    ''' <summary>
    ''' Reloads DtTable from the database and shows the row count; navigation buttons call it before
    ''' each move, so their bounds follow the current table contents.
    ''' </summary>
    Public Sub CountRecords()
        Try
            ' The table is cleared first, so a failed query leaves it empty rather than stale and
            ' the label is set to 0.
            DtTable.Clear()

            Dim comm As New OleDbCommand("select * from " & DFAtmCardsTableName & " order by SerialNo ASC", conDBM)
            ConnectOledb()
            DtTable.Load(comm.ExecuteReader)
            DisConnectOledb()

            lblAllSerial.Text = DtTable.Rows.Count
        Catch ex As Exception
            lblAllSerial.Text = 0
        End Try

    End Sub
    ''' <summary>
    ''' Refills the Activate combo with Yes and No, and the bank combo with the first column of the
    ''' bank table in name order; a failed query leaves the bank list empty.
    ''' </summary>
    Public Sub LoadBankList()

        ComboBoxActivate.Items.Clear()
        ComboBoxActivate.Items.Add("Yes")
        ComboBoxActivate.Items.Add("No")

        ComboBoxBankName.Items.Clear()

        Try
            Dim newTable As New DataTable
            newTable.Clear()
            Dim comm As New OleDbCommand("select * from " & DFBankTableName & " order by BankName ASC", conDBM)
            ConnectOledb()
            newTable.Load(comm.ExecuteReader)
            DisConnectOledb()

            If newTable.Rows.Count > 0 Then
                For i As Integer = 0 To newTable.Rows.Count - 1
                    ComboBoxBankName.Items.Add(newTable.Rows(i)(0))
                Next

            End If

        Catch ex As Exception
            ComboBoxBankName.Items.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Shows the row at AtmIndex; the position argument is not read, so callers pass AtmIndex
    ''' itself. With an empty table it blanks the form and zeroes both labels.
    ''' </summary>
    Public Sub ShowData(ByVal position As Integer)

        If DtTable.Rows.Count <= 0 Then
            ClearForm()
            lblAllSerial.Text = 0
            lblSerial.Text = 0

        Else
            ' ClearForm empties the Activate items, so the lists are rebuilt here before their
            ' Text is set from the row.
            LoadBankList()

            ReadOnlyTrue()

            ' One-based serial for display; with five rows, AtmIndex 4 shows 5.
            lblSerial.Text = AtmIndex + 1
            AtmLiveId = DtTable.Rows(AtmIndex)(0)
            Dim AtmIdCardString As String = DtTable.Rows(AtmIndex)(1).ToString
            txtIdCardNumber.Text = AtmIdCardString

            Dim AtmNameCardString As String = Nothing

            ComboBoxBankName.Text = DtTable.Rows(AtmIndex)(2).ToString
            txtCardNumber.Text = DtTable.Rows(AtmIndex)(3).ToString
            ' Column 4 must hold something Convert.ToDateTime accepts, or the exception leaves
            ' ShowData unhandled.
            dtpExpiryDate.Value = Convert.ToDateTime(DtTable.Rows(AtmIndex)(4))
            ComboBoxActivate.Text = DtTable.Rows(AtmIndex)(5).ToString


            ' Text set here does not trigger the TextChanged lookup outside new-entry mode, so the
            ' staff name is fetched explicitly.
            LoadIdNameStaff()

            Dim dr As OleDbDataReader = Nothing
            Try
                PictureBoxCardImg.Image = Nothing
                ConnectOledb()
                ' The picture is read in a second query, keyed on the ID card number, taking the
                ' first row that matches.
                Dim cmd = New OleDbCommand("SELECT IdCardNumber,AtmImg FROM " & DFAtmCardsTableName & " WHERE IdCardNumber=@Va1", conDBM)
                cmd.Parameters.AddWithValue("@Va1", txtIdCardNumber.Text)
                dr = cmd.ExecuteReader()
                ' A row whose AtmImg is DBNull fails the Byte() cast and ends in the Catch block,
                ' which leaves the box empty.
                dr.Read()

                If dr.HasRows Then
                    Dim imagedata As Byte()
                    imagedata = CType(dr("AtmImg"), Byte())
                    Dim ms As New MemoryStream(imagedata)
                    Dim AtmImage As Image = Image.FromStream(ms, True)
                    PictureBoxCardImg.Image = AtmImage
                Else
                    PictureBoxCardImg.Image = Nothing
                End If
                dr.Close()
                DisConnectOledb()
            Catch ex As Exception
                PictureBoxCardImg.Image = Nothing
                If dr IsNot Nothing Then dr.Close()
                DisConnectOledb()
            End Try



        End If

    End Sub
    ''' <summary>
    ''' One-shot start-up: the timer is stopped first so later ticks never repeat the load. A
    ''' visible form only takes focus; otherwise the table is created if missing and the form opens
    ''' in browse mode on the last row.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else

            If Not doesTableExist(DFAtmCardsTableName) Then CreateNewTableAtmCards()

            AtmEdit = False
            ATMNew = False
            AtmOld = True
            CountRecords()
            If DtTable.Rows.Count > 0 Then
                AtmIndex = DtTable.Rows.Count - 1
                ShowData(AtmIndex)
            End If
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' Locks every input for browse mode; ReadOnlyFalse undoes it for new and edit modes.
    ''' </summary>
    Public Sub ReadOnlyTrue()
        txtIdCardNumber.ReadOnly = True
        ComboBoxBankName.Enabled = False
        txtCardNumber.ReadOnly = True
        dtpExpiryDate.Enabled = False
        ComboBoxActivate.Enabled = False

    End Sub
    Public Sub ReadOnlyFalse()
        txtIdCardNumber.ReadOnly = False
        ComboBoxBankName.Enabled = True
        txtCardNumber.ReadOnly = False
        dtpExpiryDate.Enabled = True
        ComboBoxActivate.Enabled = True
    End Sub
    ''' <summary>
    ''' Also empties the Activate item list, so LoadBankList must run before that combo can offer
    ''' choices again.
    ''' </summary>
    Public Sub ClearForm()
        txtIdCardNumber.Text = Nothing
        txtName.Text = Nothing
        ComboBoxBankName.Text = Nothing
        txtCardNumber.Text = Nothing
        dtpExpiryDate.Value = Today
        ComboBoxActivate.Items.Clear()
        ComboBoxActivate.Text = Nothing

        PictureBoxCardImg.Image = Nothing

    End Sub
    ''' <summary>
    ''' Writes the form to the database for the current mode: an insert in new mode, an update in
    ''' edit mode, and just a warning sound otherwise. Every check failure beeps and moves focus to
    ''' the card number box.
    ''' </summary>
    Public Sub SaveData()

        If ATMNew = True And AtmEdit = False And AtmOld = False Then
            If txtCardNumber.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            ' The name box is only filled by the staff lookup, so this check means the ID card
            ' number must match a staff record.
            If txtName.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            If ComboBoxBankName.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            If txtCardNumber.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            If ComboBoxActivate.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            Try
                ' OLE DB binds parameters by position, not by name, so the Add calls must follow
                ' the order of the placeholders.
                Dim Command As New OleDbCommand("insert into " & DFAtmCardsTableName & " (IdCardNumber,BankName,CardNumber,ExpiryDate,ActiveStatus,AtmImg) values (@Va1,@Va2,@Va3,@Va4,@Va5,@Va6)", conDBM)
                ' AddWithValue first stores the OleDbType as the value; the .Value assignment
                ' replaces it with the form value.
                Command.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                Command.Parameters.AddWithValue("@Va2", OleDbType.VarChar).Value = ComboBoxBankName.Text
                Command.Parameters.AddWithValue("@Va3", OleDbType.VarChar).Value = txtCardNumber.Text
                Command.Parameters.AddWithValue("@Va4", OleDbType.DBDate).Value = dtpExpiryDate.Value.Date
                Command.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = ComboBoxActivate.Text
                If Not PictureBoxCardImg.Image Is Nothing Then
                    Dim imageByteData() As Byte
                    Dim ms As New MemoryStream
                    ' The shown picture is re-encoded as JPEG before storing, whatever format it
                    ' was loaded from.
                    Dim bmpImage As New Bitmap(PictureBoxCardImg.Image)
                    bmpImage.Save(ms, Imaging.ImageFormat.Jpeg)
                    imageByteData = ms.ToArray
                    Command.Parameters.AddWithValue("@Va6", OleDbType.Binary).Value = imageByteData
                Else
                    Command.Parameters.AddWithValue("@Va6", OleDbType.Binary).Value = DBNull.Value
                End If


                ConnectOledb()
                Command.ExecuteNonQuery()
                DisConnectOledb()

                AtmEdit = False
                ATMNew = False
                AtmOld = True
                ImgInsert = False
                ReadOnlyTrue()
                ClearForm()
                CountRecords()
                ' Returns to the last row in SerialNo order after the reload.
                AtmIndex = DtTable.Rows.Count - 1
                ShowData(AtmIndex)
                SystemSounds.Exclamation.Play()

            Catch ex As Exception
                DisConnectOledb()
                MsgBox("Save Error : " & ex.Message)
            End Try


        ElseIf ATMNew = False And AtmEdit = True And AtmOld = False Then

            If txtCardNumber.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            If txtName.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If
            If ComboBoxBankName.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            If txtCardNumber.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            If ComboBoxActivate.Text.Length <= 0 Then
                txtCardNumber.Select()
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            Try
                ' Without a newly picked picture, the second statement leaves AtmImg unchanged in
                ' the database.
                If ImgInsert = True Then
                    ' Rows are matched by ID card number, so every row with that ID gets the same
                    ' values.
                    Dim Command As New OleDbCommand("UPDATE " & DFAtmCardsTableName & " SET BankName=@Va2, CardNumber=@Va3, ExpiryDate=@Va4, ActiveStatus=@Va5, AtmImg=@Va6 WHERE IdCardNumber=@Va7 ", conDBM)

                    Command.Parameters.AddWithValue("@Va2", OleDbType.VarChar).Value = ComboBoxBankName.Text
                    Command.Parameters.AddWithValue("@Va3", OleDbType.VarChar).Value = txtCardNumber.Text
                    Command.Parameters.AddWithValue("@Va4", OleDbType.DBDate).Value = dtpExpiryDate.Value.Date
                    Command.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = ComboBoxActivate.Text

                    If Not PictureBoxCardImg.Image Is Nothing Then
                        Dim imageByteData() As Byte
                        Dim ms As New MemoryStream
                        Dim bmpImage As New Bitmap(PictureBoxCardImg.Image)
                        bmpImage.Save(ms, Imaging.ImageFormat.Jpeg)
                        imageByteData = ms.ToArray
                        Command.Parameters.AddWithValue("@Va6", OleDbType.Binary).Value = imageByteData
                    Else
                        Command.Parameters.AddWithValue("@Va6", OleDbType.Binary).Value = DBNull.Value
                    End If

                    Command.Parameters.AddWithValue("@Va7", OleDbType.VarChar).Value = txtIdCardNumber.Text

                    ConnectOledb()
                    Command.ExecuteNonQuery()
                    DisConnectOledb()
                Else
                    Dim Command As New OleDbCommand("UPDATE " & DFAtmCardsTableName & " SET BankName=@Va2, CardNumber=@Va3, ExpiryDate=@Va4, ActiveStatus=@Va5 WHERE IdCardNumber=@Va6 ", conDBM)

                    Command.Parameters.AddWithValue("@Va2", OleDbType.VarChar).Value = ComboBoxBankName.Text
                    Command.Parameters.AddWithValue("@Va3", OleDbType.VarChar).Value = txtCardNumber.Text
                    Command.Parameters.AddWithValue("@Va4", OleDbType.DBDate).Value = dtpExpiryDate.Value.Date
                    Command.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = ComboBoxActivate.Text
                    ' The name @Va6 here feeds the WHERE clause; only position matters.
                    Command.Parameters.AddWithValue("@Va6", OleDbType.VarChar).Value = txtIdCardNumber.Text

                    ConnectOledb()
                    Command.ExecuteNonQuery()
                    DisConnectOledb()
                End If

                AtmEdit = False
                ATMNew = False
                AtmOld = True
                ReadOnlyTrue()
                ClearForm()
                CountRecords()
                ImgInsert = False
                ' AtmIndex is unchanged, so the edited row is shown again after the reload.
                ShowData(AtmIndex)
                SystemSounds.Exclamation.Play()

            Catch ex As Exception
                ' Any failure in the update path is reported with this same duplicate message.
                MessageBox.Show("Dulpicate Account Number !", "Dulpicate Entry Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

        Else
            SystemSounds.Hand.Play()
        End If
    End Sub
    ''' <summary>
    ''' Enters new-entry mode, only from browse mode, and shows the serial the new row is expected
    ''' to take.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click

        If AtmEdit = False And ATMNew = False And AtmOld = True Then
            ReadOnlyFalse()
            AtmOld = False
            ATMNew = True

            If lblSerial.Text.Length > 0 Then
                ' Shows the serial the new entry will get, one past the last row.
                Dim AtmSerial As Integer = DtTable.Rows.Count
                lblSerial.Text = AtmSerial + 1
            Else
                lblSerial.Text = 1
            End If
            ' ClearForm runs before LoadBankList, because it wipes the Activate items that
            ' LoadBankList then restores.
            ClearForm()
            LoadBankList()
            txtIdCardNumber.Focus()
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' Enters edit mode from browse mode. The ID box stays locked because the update uses it as the
    ''' row key.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If AtmEdit = False And ATMNew = False And AtmOld = True Then

            If lblSerial.Text.Length <= 0 Then
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            ReadOnlyFalse()
            AtmOld = False
            AtmEdit = True
            txtIdCardNumber.ReadOnly = True
            txtCardNumber.Focus()
        Else
            SystemSounds.Beep.Play()
        End If

    End Sub
    ''' <summary>
    ''' Leaves edit or new mode after a Yes answer, leaves search mode without asking, and closes
    ''' the form when it is already browsing.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        If AtmEdit = True And ATMNew = False And AtmOld = False Then
            Dim result As DialogResult
            result = MessageBox.Show("Do you want to cancel edit mode ?", "Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.No Then Exit Sub

            AtmEdit = False
            ATMNew = False
            AtmOld = True
            ' Redisplaying the row from DtTable throws away the unsaved edits on screen.
            ShowData(AtmIndex)

        ElseIf AtmEdit = False And ATMNew = True And AtmOld = False Then
            Dim result As DialogResult
            result = MessageBox.Show("Do you want to cancel New Entry?", "Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.No Then Exit Sub

            AtmEdit = False
            ATMNew = False
            AtmOld = True
            CountRecords()
            AtmIndex = DtTable.Rows.Count - 1
            ShowData(AtmIndex)

        ElseIf AtmEdit = False And ATMNew = False And AtmOld = False Then
            AtmEdit = False
            ATMNew = False
            AtmOld = True
            ShowData(AtmIndex)
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' And binds tighter than Or, so this reads AtmEdit Or (ATMNew And Not AtmOld); SaveData then
    ''' checks the exact flag pattern again.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If AtmEdit = True Or ATMNew = True And AtmOld = False Then
            SaveData()
        Else
            SystemSounds.Beep.Play()
        End If

    End Sub
    ''' <summary>
    ''' Deletes the shown row in browse mode, after a confirmation and a match against
    ''' AdminDeletePass.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If (AtmOld = True) Then

            If lblSerial.Text.Length <= 0 Then
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            Dim result As DialogResult
            result = MessageBox.Show("Do you want tot delete this record", "deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

            If result = DialogResult.No Then Exit Sub

            Dim pass As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
            ' InputBox returns an empty string when cancelled, so cancelling ends here with a
            ' beep.
            If pass.Length <= 0 Then
                SystemSounds.Beep.Play()
                Exit Sub
            End If

            If pass = AdminDeletePass Then


                Try
                    ' The key is the SerialNo taken from column 0 of the shown row, so the row is
                    ' removed by serial and not by card number.
                    Dim comm As New OleDbCommand("delete from " & DFAtmCardsTableName & " where SerialNo=" & AtmLiveId & "", conDBM)

                    ConnectOledb()
                    comm.ExecuteNonQuery()
                    DisConnectOledb()

                    ClearForm()
                    CountRecords()
                    ' After a delete the last remaining row is shown; with none left both counters
                    ' read 0.
                    If DtTable.Rows.Count > 0 Then
                        AtmIndex = DtTable.Rows.Count - 1
                        ShowData(AtmIndex)
                    Else
                        lblAllSerial.Text = 0
                        lblSerial.Text = 0
                    End If
                Catch ex As Exception
                    MsgBox("Delete Error : " & ex.Message)
                End Try


            Else
                MsgBox("Wrong Password")

            End If
        Else
            SystemSounds.Beep.Play()

        End If
    End Sub
    ''' <summary>
    ''' Puts the staff name, from column 1 of the first record matching the ID box, into txtName, or
    ''' clears it when no record matches. A failed query leaves txtName as it was.
    ''' </summary>
    Public Sub LoadIdNameStaff()

        Try


            Dim comm As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE (IdCardNumber=@Va1)", conDBM)
            comm.Parameters.AddWithValue("@Va1", txtIdCardNumber.Text)
            Dim IdNameTable As New DataTable
            ConnectOledb()
            IdNameTable.Clear()
            IdNameTable.Load(comm.ExecuteReader)
            DisConnectOledb()

            If IdNameTable.Rows.Count > 0 Then
                txtName.Text = IdNameTable.Rows(0)(1).ToString
            Else
                txtName.Text = Nothing
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' While a new entry is typed, each change re-runs the lookup, so the name box follows the ID
    ''' as it is entered.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        If ATMNew = True Then
            LoadIdNameStaff()
        End If
    End Sub
    ''' <summary>
    ''' The four navigation buttons work only in browse mode, reload DtTable first and beep when the
    ''' move is not possible. First beeps when already at index 0.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If AtmOld = True Then
            CountRecords()
            If DtTable.Rows.Count > 0 Then
                If AtmIndex > 0 Then
                    AtmIndex = 0
                    ShowData(AtmIndex)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        If AtmOld = True Then
            CountRecords()
            If DtTable.Rows.Count > 0 Then
                If AtmIndex > 0 Then
                    AtmIndex = AtmIndex - 1
                    ShowData(AtmIndex)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' Next stops at the last index, Count - 1; with three rows it beeps at index 2.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If AtmOld = True Then
            CountRecords()
            If DtTable.Rows.Count > 0 Then
                If AtmIndex < DtTable.Rows.Count - 1 Then
                    AtmIndex = AtmIndex + 1
                    ShowData(AtmIndex)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If AtmOld = True Then
            CountRecords()
            If DtTable.Rows.Count > 0 Then
                If AtmIndex < DtTable.Rows.Count - 1 Then
                    AtmIndex = DtTable.Rows.Count - 1
                    ShowData(AtmIndex)
                Else
                    SystemSounds.Beep.Play()
                End If
            Else
                SystemSounds.Beep.Play()
            End If
        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' In new or edit mode, a double-click loads a picture from disk and sets ImgInsert so an
    ''' update also writes the image. The old image is disposed before it is replaced.
    ''' </summary>
    Private Sub PictureBoxCardImg_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxCardImg.MouseDoubleClick
        If AtmEdit = True Or ATMNew = True Then
            Dim openFileDialog As New OpenFileDialog
            openFileDialog.Title = "Browse Picture"
            openFileDialog.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
            openFileDialog.FileName = LiveStaffName
            If (openFileDialog.ShowDialog() = DialogResult.Cancel) Then Return
            Try
                Dim bitmp As Bitmap = New Bitmap(openFileDialog.FileName)
                If (Not IsNothing(PictureBoxCardImg.Image)) Then PictureBoxCardImg.Image.Dispose()
                PictureBoxCardImg.Image = bitmp
                ImgInsert = True
            Catch
                MsgBox("Not a valid image file.")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: Escape, F8, F9, F10, F12 and Delete press the matching buttons, F6
    ''' starts a search, and Shift with F, L, B or N moves first, last, back or next.
    ''' </summary>
    Private Sub AtmCardsManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            btnCancel.PerformClick()
        End If
        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            ShearchRecord()
        End If
        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            btnNew.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        If e.KeyCode = Keys.F12 Then
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If
        If e.KeyCode = Keys.F And e.Shift = True Then
            btnFirst.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.L And e.Shift = True Then
            btnLast.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.B And e.Shift = True Then
            btnPrevious.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.N And e.Shift = True Then
            btnNext.PerformClick()
            e.SuppressKeyPress = True
        End If

    End Sub
    ''' <summary>
    ''' Enters search mode from browse mode by clearing all three flags and unlocking only the ID
    ''' box. AtmOld is cleared before the row check, so with an empty table the form still ends in
    ''' search mode; Cancel returns it to browsing.
    ''' </summary>
    Public Sub ShearchRecord()
        If (AtmOld = True) Then
            AtmOld = False

            If DtTable.Rows.Count > 0 Then
                ClearForm()
                CountRecords()
                lblSerial.Text = "?"
                txtIdCardNumber.ReadOnly = False
                txtIdCardNumber.Focus()
            Else
                SystemSounds.Beep.Play()
            End If

        Else
            SystemSounds.Beep.Play()
        End If
    End Sub
    ''' <summary>
    ''' In search mode, Enter looks up the typed ID in DtTable by exact text match on column 1 and
    ''' stops at the first match. For example, with rows 1001 and 1002, entering 1002 sets AtmIndex
    ''' to 1 and shows serial 2.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If AtmEdit = False And ATMNew = False And AtmOld = False Then
            If e.KeyCode = Keys.Enter Then

                e.SuppressKeyPress = True

                If txtIdCardNumber.Text.Length <= 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If

                Dim SearchIdString As String = txtIdCardNumber.Text

                Try
                    If DtTable.Rows.Count <= 0 Then
                        SystemSounds.Beep.Play()
                        MsgBox("Database Empty Found!")
                        Exit Sub
                    End If

                    Dim checkFound As Boolean = False
                    For i As Integer = 0 To DtTable.Rows.Count - 1
                        If DtTable.Rows(i)(1).ToString = SearchIdString Then
                            AtmIndex = i
                            checkFound = True
                            Exit For
                        End If
                    Next

                    ' Only a match returns the form to browse mode; Not Found leaves it in search
                    ' mode for another try.
                    If checkFound = True Then
                        AtmOld = True
                        ShowData(AtmIndex)
                    Else
                        MsgBox("Not Found!")
                        Exit Sub
                    End If
                Catch ex As Exception
                    Exit Sub
                End Try


            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a tooltip naming the picture box when the form loads.
    ''' </summary>
    Private Sub AtmCardsManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Create the ToolTip.
        Dim toolTip1 As New ToolTip()

        ' Set up the ToolTip text for the object.
        toolTip1.SetToolTip(PictureBoxCardImg, "ATM Card Image")

    End Sub
End Class

' Saves new staff records and updates existing ones, taking every value from the form's controls
' and writing to the records table over the shared OleDb connection conDBM. SaveRecord and
' UpdateRecord follow the same path. Each runs duplicate lookups on ID card number, passport
' number and, when it is filled in, fingerprint ID, then one parameterised insert or update, then
' refreshes the record count and the displayed record. A successful save of an active record
' passes the new ID card number and group to InsertAttandanceRecord through the AttIdNumber and
' AttGroup fields, and that method clears them when it finishes. Every database call is wrapped in
' ConnectOledb and DisConnectOledb, so the connection is open only while a command runs.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Graphics
Imports System.Drawing.Printing
Imports MessagingToolkit.Barcode

Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds the form's contents as a new record, but only if no stored record already uses the same
    ''' ID card number, passport number or fingerprint ID. Any rejection or lookup failure ends the
    ''' method before anything is written.
    ''' </summary>
    Public Sub SaveRecord()
        Try
            Dim tbl_duplicate_id As New DataTable()
            ' The table name is joined into the SQL text, while the value being searched is passed
            ' as a parameter.
            Dim cmd_dplicate_id As New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber=@Va1 order by ID", conDBM)
            cmd_dplicate_id.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
            tbl_duplicate_id.Clear()

            ConnectOledb()
            tbl_duplicate_id.Load(cmd_dplicate_id.ExecuteReader)
            DisConnectOledb()

            ' For a new record, a single matching row is enough to reject it, because nothing
            ' being saved is in the table yet. The reason is shown in lblMessage and no sound is
            ' played.
            If tbl_duplicate_id.Rows.Count > 0 Then
                lblMessage.Text = "Duplicate ID Card Number Found!"
                Exit Sub
            End If
        Catch ex As Exception
            ' A failed lookup cancels the save instead of assuming there is no duplicate.
            MsgBox("Duplicate test error : " & ex.Message)
            Exit Sub
        End Try

        '----------------------------
        Try
            Dim tbl_duplicate_passport As New DataTable()
            Dim cmd_dplicate_passport As New OleDbCommand("select * from " & DFRecordsTblName & " where PassportNo=@Va1 order by ID", conDBM)
            cmd_dplicate_passport.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtPassportNumber.Text
            tbl_duplicate_passport.Clear()

            ConnectOledb()
            tbl_duplicate_passport.Load(cmd_dplicate_passport.ExecuteReader)
            DisConnectOledb()

            If tbl_duplicate_passport.Rows.Count > 0 Then
                lblMessage.Text = "Duplicate Pasport Number Found!"
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Duplicate test error : " & ex.Message)
            Exit Sub
        End Try

        '--------------------------
        If txtFingerPrintId.Text.Length > 0 Then
            ' The fingerprint check runs only when an ID was typed. Empty ones are stored as the
            ' text NULL, so many records can hold that value without tripping this check.
            Try
                Dim tbl_duplicate_FingerprintId As New DataTable()
                Dim cmd_dplicate_FingerprintId As New OleDbCommand("select * from " & DFRecordsTblName & " where FingerPrintId=@Va1 order by ID", conDBM)
                cmd_dplicate_FingerprintId.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtFingerPrintId.Text
                tbl_duplicate_FingerprintId.Clear()

                ConnectOledb()
                tbl_duplicate_FingerprintId.Load(cmd_dplicate_FingerprintId.ExecuteReader)
                DisConnectOledb()

                If tbl_duplicate_FingerprintId.Rows.Count > 0 Then
                    lblMessage.Text = "Duplicate Fingerprint Number Found!"
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Duplicate test error : " & ex.Message)
                Exit Sub
            End Try
        End If
        '-----------------------------------------------------------------
        Try
            ' OleDb binds parameters by position, so the order of the Add calls below must follow
            ' this column list exactly. The names @Va1 to @Va18 are only labels.
            Dim cmd_save As New OleDbCommand("insert into " & DFRecordsTblName &
                "(StaffName, DateOfBirth, MobileNumber, Address, Nationality, Gender, Related, FingerPrintId, Groups, SubGroup, PassportNo, PassportExpiryDate, JoinDate, Grade, IdCardNumber, IdCardExpiryDate, Present, AboutUs ) VALUES (@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7, @Va8, @Va9 ,@Va10 ,@Va11 ,@Va12 ,@Va13 ,@Va14 ,@Va15 ,@Va16 ,@Va17 ,@Va18)", conDBM)
            cmd_save.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = CType(txtStaffName.Text, String)
            '--------------
            If Not IsDBNull(dtpDob.Value.Date) Then
                cmd_save.Parameters.AddWithValue("@Va2", OleDb.OleDbType.DBDate).Value = dtpDob.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va2", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '-----------------
            cmd_save.Parameters.AddWithValue("@Va3", OleDb.OleDbType.VarChar).Value = CType(txtMobileNumber.Text, String)
            cmd_save.Parameters.AddWithValue("@Va4", OleDb.OleDbType.VarChar).Value = CType(txtAddresss.Text, String)
            cmd_save.Parameters.AddWithValue("@Va5", OleDb.OleDbType.VarChar).Value = CType(ComboBoxCountry.Text, String)
            cmd_save.Parameters.AddWithValue("@Va6", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGender.Text, String)
            cmd_save.Parameters.AddWithValue("@Va7", OleDb.OleDbType.VarChar).Value = CType(txtRelated.Text, String)
            '----------------
            If txtFingerPrintId.Text.Length = 0 Then
                ' An empty fingerprint ID is written as the four-letter text "NULL", not as a
                ' database null. Present is handled the same way further down.
                cmd_save.Parameters.AddWithValue("@Va8", OleDb.OleDbType.VarChar).Value = "NULL"
            Else
                cmd_save.Parameters.AddWithValue("@Va8", OleDb.OleDbType.VarChar).Value = CType(txtFingerPrintId.Text, String)
            End If
            '----------------
            cmd_save.Parameters.AddWithValue("@Va9", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGroup.Text, String)
            cmd_save.Parameters.AddWithValue("@Va10", OleDb.OleDbType.VarChar).Value = CType(ComboBoxSubGroup.Text, String)
            cmd_save.Parameters.AddWithValue("@Va11", OleDb.OleDbType.VarChar).Value = CType(txtPassportNumber.Text, String)
            '-------------Pasport Expiry Date
            If Not IsDBNull(dtpPassportExpiry.Value.Date) Then
                cmd_save.Parameters.AddWithValue("@Va12", OleDbType.DBDate).Value = dtpPassportExpiry.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va12", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '-------------Staff Join Date
            If Not IsDBNull(dtpStaffJoinDate.Value.Date) Then
                cmd_save.Parameters.AddWithValue("@Va13", OleDbType.DBDate).Value = dtpStaffJoinDate.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va13", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '--------------------
            cmd_save.Parameters.AddWithValue("@Va14", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGraded.Text, String)
            cmd_save.Parameters.AddWithValue("@Va15", OleDb.OleDbType.VarChar).Value = CType(txtIdCardNumber.Text, String)
            '--------------------
            If Not IsDBNull(dtpIdExpiryDate.Value.Date) Then
                cmd_save.Parameters.AddWithValue("@Va16", OleDbType.DBDate).Value = dtpIdExpiryDate.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va16", OleDbType.DBDate).Value = "00/00/0000"
            End If
            '--------------------
            If ComboBoxPresent.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va17", OleDb.OleDbType.VarChar).Value = CType(ComboBoxPresent.Text, String)
            Else
                cmd_save.Parameters.AddWithValue("@Va17", OleDb.OleDbType.VarChar).Value = "NULL"
            End If

            cmd_save.Parameters.AddWithValue("@Va18", OleDb.OleDbType.VarChar).Value = CType(txtAboutUs.Text, String)
            '-------------------Save Record-----------

            AttIdNumber = txtIdCardNumber.Text
            ' These two fields are set before the insert so that InsertAttandanceRecord can read
            ' the ID card number and group of the record just saved.
            AttGroup = ComboBoxGroup.Text

            ConnectOledb()
            cmd_save.ExecuteNonQuery()
            cmd_save.Dispose()
            DisConnectOledb()
            Media.SystemSounds.Exclamation.Play()

            ' Switching these flags takes the form out of new-record mode, so later actions treat
            ' the saved row as an existing record.
            NewRecord = False
            OldRecord = True

            CountRecordQty()
            ' The new row is shown by moving to the last index. For example, if CountRecordQty
            ' reports 10 records, IndexRdsManage becomes 9 and ShowData(9) is displayed.
            IndexRdsManage = TotalRecordsQty - 1
            ShowData(IndexRdsManage)

            lblMessage.Text = "Save Succsessfully !"
            ' Only a record whose Present value equals DfActiveString gets an attendance position.
            ' For other records, AttIdNumber and AttGroup keep the values set above.
            If ComboBoxPresent.Text = DfActiveString Then
                InsertAttandanceRecord()
            End If
            Home.Load7DaysLeftIdExpiry()
        Catch ex As Exception
            ' A failure in the insert or in the refresh after it is reported here with a beep. If
            ' the insert itself threw, NewRecord and OldRecord stay unchanged.
            Media.SystemSounds.Beep.Play()
            lblMessage.Text = "Save Error! : " & ex.Message
        End Try
    End Sub
    '-----------------------------------
    Sub InsertAttandanceRecord()
        ' Gives the ID card number in AttIdNumber a position row in its group, unless that number
        ' already has one. An empty number does nothing.
        If AttIdNumber.Length <= 0 Then
            Exit Sub
        End If

        Try
            ' Starts as True so that only a lookup that completes and finds no rows, or one that
            ' fails, leads to an insert.
            Dim IdPresentRecord As Boolean = True
            Try
                Dim tbl_attPosition As New DataTable()
                tbl_attPosition.Clear()

                ' Any existing position row for this ID card number means the number is already
                ' placed, and nothing is inserted.
                Dim cmd_positions As New OleDbCommand("select * from " & DFPositionTable & " where IdCardNumber = @Va1 ", conDBM)
                cmd_positions.Parameters.AddWithValue("@Va1", AttIdNumber)

                ConnectOledb()
                tbl_attPosition.Load(cmd_positions.ExecuteReader)
                DisConnectOledb()

                If tbl_attPosition.Rows.Count > 0 Then
                    IdPresentRecord = True
                Else
                    IdPresentRecord = False
                End If
            Catch ex As Exception
                ' A failed lookup counts as "not present", so an insert is still attempted. The
                ' connection is closed here because the exception may have skipped
                ' DisConnectOledb.
                IdPresentRecord = False
                DisConnectOledb()
            End Try
            '----------------------------


            If IdPresentRecord = False Then
                Dim Positions As Integer = 0
                Try
                    Dim tbl_AttPositionQty As New DataTable()
                    tbl_AttPositionQty.Clear()

                    ' The new entry goes after the highest position already used in the group.
                    Dim cmd_position_qty As New OleDbCommand("select MAX(Positions) from " & DFPositionTable &
                                                             " where Groups = @Va1 ", conDBM)
                    cmd_position_qty.Parameters.AddWithValue("@Va1", ComboBoxGroup.Text)
                    ConnectOledb()

                    tbl_AttPositionQty.Load(cmd_position_qty.ExecuteReader)
                    DisConnectOledb()

                    If tbl_AttPositionQty.Rows.Count > 0 Then
                        ' When the group's highest position is 7, the new entry gets 8. For a
                        ' group with no rows, MAX still returns one row, but its value is null.
                        ' ToString then gives an empty string, Convert.ToInt32 throws, and the
                        ' Catch below sets Positions to 1.
                        Positions = Convert.ToInt32(tbl_AttPositionQty.Rows(0).Item(0).ToString())
                        Positions = Positions + 1
                    Else
                        Positions = 1
                    End If

                Catch ex As Exception
                    Positions = 1
                End Try

                '-------------------------
                Try
                    ' Parameters are bound by position here as well. The names @Va4, @Va6, @Va7
                    ' and @Va8 do not match the SQL, but the Add order follows IdCardNumber,
                    ' Groups, Positions, RowSpace and Print. RowSpace always starts at 0.
                    Dim cmd_save_attendanceId As New OleDbCommand("insert into " & DFPositionTable & " (IdCardNumber, Groups, Positions, RowSpace, Print) VALUES (@Va1, @Va2, @Va3, @Va4, @Va5)", conDBM)
                    cmd_save_attendanceId.Parameters.Add("@Va1", OleDbType.Char).Value = AttIdNumber
                    cmd_save_attendanceId.Parameters.Add("@Va4", OleDbType.Char).Value = AttGroup
                    cmd_save_attendanceId.Parameters.Add("@Va6", OleDbType.Integer).Value = Positions
                    cmd_save_attendanceId.Parameters.Add("@Va7", OleDbType.Integer).Value = 0

                    ' Print is stored as the text Yes or No, depending on whether Present equals
                    ' DfActiveString.
                    If ComboBoxPresent.Text = DfActiveString Then
                        cmd_save_attendanceId.Parameters.Add("@Va8", OleDbType.Char).Value = "Yes"
                    Else
                        cmd_save_attendanceId.Parameters.Add("@Va8", OleDbType.Char).Value = "No"
                    End If

                    ConnectOledb()
                    cmd_save_attendanceId.ExecuteNonQuery()
                    DisConnectOledb()
                Catch ex As Exception
                    ' If the insert fails, the method exits here. The open attendance windows are
                    ' then not closed, and AttIdNumber, AttGroup and DeleteAttIdCardNumber keep
                    ' their values.
                    MessageBox.Show(ex.Message, "New Employee Attandance Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End Try
            End If

            '-----------------------------------------
            If AttendanceForm.Visible Then
                ' Any open attendance window is closed once the position row exists or was found
                ' to exist already.
                AttendanceForm.Close()
            End If

            If SecondAttendance.Visible Then
                SecondAttendance.Close()
            End If
            ' Clearing the fields that carry values between methods ends this save's attendance
            ' step.
            AttIdNumber = Nothing
            AttGroup = Nothing
            DeleteAttIdCardNumber = Nothing
        Catch ex As Exception
            ' The outer handler also closes the connection, because the failing step may have left
            ' it open.
            DisConnectOledb()
            MessageBox.Show("Attendance New Entry Error Found ! " & vbNewLine & ex.Message)
        End Try
    End Sub

    '--------------------------------------------------
    Public Sub UpdateRecord()
        ' Updates the stored record identified by LiveSerialNumber. It uses the same duplicate
        ' checks as SaveRecord, but with a limit of more than one match.
        Try
            Dim tbl_duplicate_id As New DataTable()
            Dim cmd_dplicate_id As New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber=@Va1 order by ID", conDBM)
            cmd_dplicate_id.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtIdCardNumber.Text
            tbl_duplicate_id.Clear()

            ConnectOledb()
            tbl_duplicate_id.Load(cmd_dplicate_id.ExecuteReader)
            DisConnectOledb()

            ' The record being edited matches its own ID card number, so only a second row counts
            ' as a duplicate. For example, if only the edited row holds the number, the count is 1
            ' and the update goes ahead. If another row holds it too, the count is 2 and the
            ' update stops.
            If tbl_duplicate_id.Rows.Count > 1 Then
                lblMessage.Text = "Duplicate ID Card Number Found!"
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Duplicate test error : " & ex.Message)
            Exit Sub
        End Try
        '------------------------------------------------------
        Try
            Dim tbl_duplicate_passport As New DataTable()
            Dim cmd_dplicate_passport As New OleDbCommand("select * from " & DFRecordsTblName & " where PassportNo=@Va1 order by ID", conDBM)
            cmd_dplicate_passport.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtPassportNumber.Text
            tbl_duplicate_passport.Clear()

            ConnectOledb()
            tbl_duplicate_passport.Load(cmd_dplicate_passport.ExecuteReader)
            DisConnectOledb()

            If tbl_duplicate_passport.Rows.Count > 1 Then
                lblMessage.Text = "Duplicate Pasport Number Found!"
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Duplicate test error : " & ex.Message)
            Exit Sub
        End Try
        '--------------------------
        If txtFingerPrintId.Text.Length > 0 Then
            ' As in SaveRecord, the fingerprint check is skipped when the box is empty.
            Try
                Dim tbl_duplicate_FingerprintId As New DataTable()
                Dim cmd_dplicate_FingerprintId As New OleDbCommand("select * from " & DFRecordsTblName & " where FingerPrintId=@Va1 order by ID", conDBM)
                cmd_dplicate_FingerprintId.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = txtFingerPrintId.Text
                tbl_duplicate_FingerprintId.Clear()

                ConnectOledb()
                tbl_duplicate_FingerprintId.Load(cmd_dplicate_FingerprintId.ExecuteReader)
                DisConnectOledb()

                If tbl_duplicate_FingerprintId.Rows.Count > 1 Then
                    lblMessage.Text = "Duplicate Fingerprint Number Found!"
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Duplicate test error : " & ex.Message)
                Exit Sub
            End Try
        End If

        '------------------Update------------------
        Try
            ' The parameters are added in SET order, with @Va0 last because it belongs to the
            ' WHERE clause that comes after all the assignments.
            Dim cmd_save As New OleDbCommand("update " & DFRecordsTblName &
                " set StaffName=@Va1, DateOfBirth=@Va2, MobileNumber=@Va3, Address=@Va4, Nationality=@Va5, Gender=@Va6, Related=@Va7, FingerPrintId=@Va8, Groups=@Va9, SubGroup=@Va10, PassportNo=@Va11, PassportExpiryDate=@Va12, JoinDate=@Va13, Grade=@Va14, IdCardNumber=@Va15, IdCardExpiryDate=@Va16, Present=@Va17, AboutUs=@Va18 where ID=@Va0 ", conDBM)

            cmd_save.Parameters.AddWithValue("@Va1", OleDb.OleDbType.VarChar).Value = CType(txtStaffName.Text, String)
            '-----
            If dtpDob.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va2", OleDb.OleDbType.DBDate).Value = dtpDob.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va2", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '----
            cmd_save.Parameters.AddWithValue("@Va3", OleDb.OleDbType.VarChar).Value = CType(txtMobileNumber.Text, String)
            cmd_save.Parameters.AddWithValue("@Va4", OleDb.OleDbType.VarChar).Value = CType(txtAddresss.Text, String)
            cmd_save.Parameters.AddWithValue("@Va5", OleDb.OleDbType.VarChar).Value = CType(ComboBoxCountry.Text, String)
            cmd_save.Parameters.AddWithValue("@Va6", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGender.Text, String)
            cmd_save.Parameters.AddWithValue("@Va7", OleDb.OleDbType.VarChar).Value = CType(txtRelated.Text, String)
            '---------------------
            If txtFingerPrintId.Text.Length = 0 Then
                cmd_save.Parameters.AddWithValue("@Va8", OleDb.OleDbType.VarChar).Value = "NULL"
            Else
                cmd_save.Parameters.AddWithValue("@Va8", OleDb.OleDbType.VarChar).Value = CType(txtFingerPrintId.Text, String)
            End If
            '-------------------
            cmd_save.Parameters.AddWithValue("@Va9", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGroup.Text, String)
            cmd_save.Parameters.AddWithValue("@Va10", OleDb.OleDbType.VarChar).Value = CType(ComboBoxSubGroup.Text, String)
            cmd_save.Parameters.AddWithValue("@Va11", OleDb.OleDbType.VarChar).Value = CType(txtPassportNumber.Text, String)
            '-----
            If dtpPassportExpiry.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va12", OleDb.OleDbType.DBDate).Value = dtpPassportExpiry.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va12", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '-----
            If dtpStaffJoinDate.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va13", OleDb.OleDbType.DBDate).Value = dtpStaffJoinDate.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va13", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '----
            cmd_save.Parameters.AddWithValue("@Va14", OleDb.OleDbType.VarChar).Value = CType(ComboBoxGraded.Text, String)
            cmd_save.Parameters.AddWithValue("@Va15", OleDb.OleDbType.VarChar).Value = CType(txtIdCardNumber.Text, String)
            '-----
            If dtpIdExpiryDate.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va16", OleDb.OleDbType.DBDate).Value = dtpIdExpiryDate.Value.Date
            Else
                cmd_save.Parameters.AddWithValue("@Va16", OleDb.OleDbType.DBDate).Value = "00/00/0000"
            End If
            '----
            If ComboBoxPresent.Text.Length > 0 Then
                cmd_save.Parameters.AddWithValue("@Va17", OleDb.OleDbType.VarChar).Value = CType(ComboBoxPresent.Text, String)
            Else
                cmd_save.Parameters.AddWithValue("@Va17", OleDb.OleDbType.VarChar).Value = "NULL"
            End If
            '----
            cmd_save.Parameters.AddWithValue("@Va18", OleDb.OleDbType.VarChar).Value = CType(txtAboutUs.Text, String)
            ' LiveSerialNumber holds the ID of the row being updated. If no row has that ID, the
            ' statement changes nothing and raises no error.
            cmd_save.Parameters.AddWithValue("@Va0", OleDb.OleDbType.Integer).Value = LiveSerialNumber

            ConnectOledb()
            cmd_save.ExecuteNonQuery()
            cmd_save.Dispose()
            DisConnectOledb()

            CountRecordQty()
            Media.SystemSounds.Exclamation.Play()

            EditRecord = False
            OldRecord = True

            ' The record count is refreshed first. The form is then cleared and redrawn from
            ' IndexRdsManage, so it shows the row as it is now stored.
            ClearFormDetials()
            ShowData(IndexRdsManage)

            lblMessage.Text = "Record Update Sucsessfuly"
            ' UpdateAttandanceRecord runs only after the update succeeds, since any earlier
            ' exception jumps to the Catch.
            UpdateAttandanceRecord()
            ' This is read after ShowData has refilled the form, so it holds the ID card number
            ' shown for the reloaded record.
            NimgIdUpdateNumber = txtIdCardNumber.Text
            Home.Load7DaysLeftIdExpiry()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Employee Record Updating Error Found! ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' ImagesIdUpdate runs when OimgIdUpdateNumber and NimgIdUpdateNumber differ. This
        ' comparison sits outside the Try, so it also runs after a failed update or duplicate
        ' rejection. In that case NimgIdUpdateNumber still holds whatever value it had before.
        If OimgIdUpdateNumber <> NimgIdUpdateNumber Then
            ImagesIdUpdate()
        End If
    End Sub

End Class

' Runs the staff record form's buttons, its lookup-list loaders and the upkeep of the related
' attendance and image rows. The form moves between modes tracked by the flags OldRecord,
' NewRecord, EditRecord and SearchRecord. Most buttons act only when the flags show one exact
' mode, then set the next mode. Every database step opens the shared conDBM connection with
' ConnectOledb, runs one command and closes it again with DisConnectOledb. The edit and delete
' buttons store the old id card number in AttIdNumber, OimgIdUpdateNumber and
' DeleteAttIdCardNumber, and the attendance and image methods key their rows on those values.
Imports System.Data.OleDb
Imports System.Media
Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form

#Region "Total staff records"

    ''' <summary>
    ''' Saves the attendance row in DFPositionTable for the staff member being saved. It inserts a
    ''' new row when none exists for AttIdNumber, and otherwise updates the row it finds.
    ''' AttIdNumber holds the id card number captured in btnEdit_Click, so the lookup uses the old
    ''' id while the saved row takes the id now in txtIdCardNumber.
    ''' </summary>
    Sub UpdateAttandanceRecord()
        ' An empty AttIdNumber returns at once, so nothing is read or written.
        If AttIdNumber.Length <= 0 Then
            Exit Sub
        End If
        Try
            ' True means an attendance row already exists and leads to the update branch. False
            ' leads to the insert branch.
            Dim checkBool As Boolean = True
            Dim CheckId As OleDbCommand
            Try
                Dim checkIdData As New DataTable
                checkIdData.Clear()
                CheckId = New OleDbCommand("select * from " & DFPositionTable & " where IdCardNumber = @Va1", conDBM)
                CheckId.Parameters.AddWithValue("@Va1", AttIdNumber)
                ConnectOledb()
                ' Load reads all the reader's rows into the table. Only the row count is used
                ' afterwards.
                checkIdData.Load(CheckId.ExecuteReader)
                DisConnectOledb()
                If checkIdData.Rows.Count > 0 Then
                    checkBool = True
                Else
                    checkBool = False
                End If

            Catch ex As Exception
                ' A failed lookup is treated the same as "no row found", so it falls through to an
                ' insert rather than aborting.
                checkBool = False
                DisConnectOledb()
            End Try

            If checkBool = False Then
                Dim attMaxRowqty As Integer = 0
                Dim attDataI As DataTable
                Dim attMaxIdI As OleDbCommand
                Try
                    attDataI = New DataTable
                    attDataI.Clear()
                    ' The new row is placed one below the current highest position in the chosen
                    ' group.
                    attMaxIdI = New OleDbCommand("select MAX(Positions) from " & DFPositionTable & " where Groups = @Va1", conDBM)
                    attMaxIdI.Parameters.AddWithValue("@Va1", ComboBoxGroup.Text)
                    ConnectOledb()
                    attDataI.Load(attMaxIdI.ExecuteReader)
                    DisConnectOledb()
                    If attDataI.Rows.Count > 0 Then
                        ' Example: if the group's highest Positions value is 7, the new row gets
                        ' 8. If the group has no rows, MAX returns a null. Its ToString is an
                        ' empty string, Convert.ToInt32 throws, and the Catch below sets the
                        ' position to 1.
                        attMaxRowqty = Convert.ToInt32(attDataI.Rows(0).Item(0).ToString)
                        attMaxRowqty = attMaxRowqty + 1

                    Else
                        attMaxRowqty = 1
                    End If

                Catch ex As Exception
                    attMaxRowqty = 1
                End Try

                Dim saveData As OleDbCommand
                Try
                    ' The new row starts with RowSpace 0. Print is "Yes" only when the present
                    ' combo shows DfActiveString.
                    saveData = New OleDbCommand("insert into " & DFPositionTable & " (IdCardNumber, Groups, Positions, RowSpace, Print) VALUES (@Va1, @Va2, @Va3, @Va4, @Va5)", conDBM)
                    ' The OLE DB provider binds parameters by position, not by name, so these Add
                    ' calls must follow the order of the placeholders in the SQL.
                    saveData.Parameters.Add("@Va1", OleDbType.Char).Value = txtIdCardNumber.Text
                    saveData.Parameters.Add("@Va2", OleDbType.Char).Value = ComboBoxGroup.Text
                    saveData.Parameters.Add("@Va3", OleDbType.Integer).Value = attMaxRowqty
                    saveData.Parameters.Add("@Va4", OleDbType.Integer).Value = 0
                    If ComboBoxPresent.Text = DfActiveString Then
                        saveData.Parameters.Add("@Va5", OleDbType.Char).Value = "Yes"
                    Else
                        saveData.Parameters.Add("@Va5", OleDbType.Char).Value = "No"
                    End If
                    ConnectOledb()
                    saveData.ExecuteNonQuery()
                    DisConnectOledb()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "New Employee Attandance Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            Else
                Dim saveData As OleDbCommand
                Try
                    ' The update can rename the row's IdCardNumber, from the old id in @Va4 to the
                    ' form's current id, so attendance follows an id change made during editing.
                    ' Positions and RowSpace are left as they were.
                    saveData = New OleDbCommand("update " & DFPositionTable & " set IdCardNumber = @Va1, Groups = @Va2, Print = @Va3 where IdCardNumber = @Va4", conDBM)
                    saveData.Parameters.Add("@Va1", OleDbType.Char).Value = txtIdCardNumber.Text
                    saveData.Parameters.Add("@Va2", OleDbType.Char).Value = ComboBoxGroup.Text
                    If ComboBoxPresent.Text = DfActiveString Then
                        saveData.Parameters.Add("@Va3", OleDbType.Char).Value = "Yes"
                    Else
                        saveData.Parameters.Add("@Va3", OleDbType.Char).Value = "No"
                    End If
                    ' Added last because it fills the fourth placeholder, the WHERE clause.
                    saveData.Parameters.AddWithValue("@Va4", AttIdNumber)

                    ConnectOledb()
                    saveData.ExecuteNonQuery()
                    DisConnectOledb()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "New Employee Attandance Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            End If

            ' Any open attendance windows are closed, since they may still show the data as it was
            ' before this save.
            If AttendanceForm.Visible = True Then
                AttendanceForm.Close()
            End If
            If SecondAttendance.Visible = True Then
                SecondAttendance.Close()
            End If
            ' The captured ids are cleared only after a successful save. Both save branches exit
            ' early on error, so on failure the values stay set.
            AttIdNumber = Nothing
            AttGroup = Nothing
            DeleteAttIdCardNumber = Nothing
        Catch ex As Exception
            DisConnectOledb()
            MessageBox.Show("Attendance New Entry Error Found ! " & vbNewLine & ex.Message)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Moves the image rows in DFImagesTable from the old id card number to the new one. It does
    ''' nothing unless both numbers are non-empty.
    ''' </summary>
    Sub ImagesIdUpdate()
        If NimgIdUpdateNumber.Length <= 0 Then
            Exit Sub
        End If
        If OimgIdUpdateNumber.Length <= 0 Then
            Exit Sub
        End If
        Try
            Dim NIdUpNumber As OleDbCommand = New OleDbCommand("update " & DFImagesTable & " set IdCardNumber=@Va1 where IdCardNumber = @Va2", conDBM)
            NIdUpNumber.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = NimgIdUpdateNumber
            NIdUpNumber.Parameters.AddWithValue("@Va2", OimgIdUpdateNumber)
            ConnectOledb()
            NIdUpNumber.ExecuteNonQuery()
            DisConnectOledb()
        Catch ex As Exception
            MsgBox("Change Id Card Number error : " & ex.Message)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Fills the group combo from the first column of DFGroup, sorted by group name. The existing
    ''' items are replaced only when the query returns rows, so an empty table leaves the old list
    ''' in place.
    ''' </summary>
    Sub LoadGroup()
        Try
            Dim GDataTable As DataTable = New DataTable
            Dim Gcom As OleDbCommand = New OleDbCommand("select * from " & DFGroup & " order by Groups", conDBM)
            GDataTable.Clear()
            ConnectOledb()
            GDataTable.Load(Gcom.ExecuteReader)
            DisConnectOledb()
            If GDataTable.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For row As Integer = 0 To GDataTable.Rows.Count - 1
                    ' Item(0) is the first column of the table, taken as the group name.
                    ComboBoxGroup.Items.Add(GDataTable.Rows(row).Item(0))
                Next
            End If
        Catch ex As Exception
            ComboBoxGroup.Items.Clear()
            MsgBox("Group Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every subgroup without a group filter. Item(1) takes the second column, which is
    ''' assumed to hold the subgroup name, as the ORDER BY on SubGroup suggests.
    ''' </summary>
    Sub LoadSubGroup()
        Try
            Dim GSubDataTable As DataTable = New DataTable
            Dim GSubcom As OleDbCommand = New OleDbCommand("select * from " & DFSubGroup & " order by SubGroup", conDBM)
            GSubDataTable.Clear()
            ConnectOledb()
            GSubDataTable.Load(GSubcom.ExecuteReader)
            DisConnectOledb()
            If GSubDataTable.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                For row As Integer = 0 To GSubDataTable.Rows.Count - 1
                    ComboBoxSubGroup.Items.Add(GSubDataTable.Rows(row).Item(1))
                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Like LoadSubGroup, but limited to subgroups whose Groups value matches the group combo's
    ''' current text.
    ''' </summary>
    Sub FilterSubGroup()
        Try
            ' The list is cleared before the query, so a group with no subgroups ends with an
            ' empty combo rather than the previous group's entries.
            ComboBoxSubGroup.Items.Clear()
            Dim GSubDataTable As DataTable = New DataTable
            Dim GSubcom As OleDbCommand = New OleDbCommand("select * from " & DFSubGroup & " where Groups = @Va1 order by SubGroup", conDBM)
            GSubcom.Parameters.AddWithValue("@Va1", ComboBoxGroup.Text)
            GSubDataTable.Clear()
            ConnectOledb()
            GSubDataTable.Load(GSubcom.ExecuteReader)
            DisConnectOledb()
            If GSubDataTable.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                For row As Integer = 0 To GSubDataTable.Rows.Count - 1
                    ComboBoxSubGroup.Items.Add(GSubDataTable.Rows(row).Item(1))
                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Narrows the subgroup list to the selected group only while a record is being added or
    ''' edited. In browsing mode, changing the index leaves the list alone.
    ''' </summary>
    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged
        If EditRecord = True Or NewRecord = True Then
            FilterSubGroup()
        End If
    End Sub

    ''' <summary>
    ''' Fills the nationality combo from the first column of DFCountryTable, sorted by Nationality.
    ''' As with the group loader, the list is replaced only when rows come back.
    ''' </summary>
    Sub LoadNationalitys()
        Try
            Dim CDataTable As DataTable = New DataTable
            Dim Ccom As OleDbCommand = New OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            CDataTable.Clear()
            ConnectOledb()
            CDataTable.Load(Ccom.ExecuteReader)
            DisConnectOledb()
            If CDataTable.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                Dim CountryNumber As Integer = 0
                For row As Integer = 0 To CDataTable.Rows.Count - 1
                    ' CountryNumber rises in step with row, so it always equals the row index
                    ' here.
                    ComboBoxCountry.Items.Add(CDataTable.Rows(CountryNumber).Item(0))
                    CountryNumber = CountryNumber + 1
                Next
            End If
        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Switches from browsing to new-record mode. Nothing happens unless the flags show plain
    ''' browsing.
    ''' </summary>
    Private Sub btnNewAdd_Click(sender As Object, e As EventArgs) Handles btnNewAdd.Click
        Try
            If NewRecord = False And SearchRecord = False And OldRecord = True And EditRecord = False Then
                If StaffImagesForm.Visible = True Then
                    ' Starts the images form's clearing timer, so it stops showing the previous
                    ' staff member's pictures.
                    StaffImagesForm.TimerClearForm.Start()
                End If
                btnAddImages.Visible = False
                btnStaffMoreInfo.Visible = False
                btnAttendance.Visible = False
                OldRecord = False
                NewRecord = True
                ' The flags are switched before the form is cleared and made editable, so the form
                ' is already in NewRecord state when those calls run.
                ClearFormDetials()
                ReadFalseRecord()
                txtStaffName.Focus()
                ' Both combos default to their first entry. This throws if either combo is empty,
                ' and the Catch then shows the generic error.
                ComboBoxGraded.SelectedIndex = 0
                ComboBoxPresent.SelectedIndex = 0
                lblIdLeftDays.BackColor = Color.White
                lblIdLeftDays.ForeColor = Color.Black
                lblPassportLeftDays.BackColor = Color.White
                lblPassportLeftDays.ForeColor = Color.Black
            End If

        Catch ex As Exception
            MessageBox.Show("New Entry Error Found!")
        End Try
    End Sub

    ''' <summary>
    ''' Enters edit mode for the record on screen. LiveSerialNumber of 0 or less means no record is
    ''' shown, so the button only beeps.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If LiveSerialNumber <= 0 Then
            SystemSounds.Hand.Play()
            Exit Sub
        End If

        Dim result As DialogResult = New DialogResult
        result = MessageBox.Show("Do you want to Edit this record? " & vbCrLf & "Name : " & txtStaffName.Text, "Edit record confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If result = DialogResult.No Then
            Exit Sub
        End If
        ' The old id and group are captured before the mode check, so they are set even if the
        ' form is not in browsing mode. UpdateAttandanceRecord later uses them to find the
        ' attendance row to change.
        AttIdNumber = txtIdCardNumber.Text
        AttGroup = ComboBoxGroup.Text
        If NewRecord = False And OldRecord = True And EditRecord = False And SearchRecord = False Then
            btnAddImages.Visible = False
            btnStaffMoreInfo.Visible = False
            btnAttendance.Visible = False
            OldRecord = False
            EditRecord = True
            ' Keeps the id as it was before editing, so ImagesIdUpdate can move the image rows to
            ' the new id after a change.
            OimgIdUpdateNumber = txtIdCardNumber.Text
            ReadFalseRecord()
            txtStaffName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the staff record on screen, then its attendance rows. This runs only from browsing
    ''' mode, after a Yes confirmation, with the DeleteRecords setting on and the right password.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If OldRecord = True And NewRecord = False And EditRecord = False And SearchRecord = False Then
            If LiveSerialNumber <= 0 Then
                SystemSounds.Hand.Play()
                Exit Sub
            End If
            Dim result As DialogResult = New DialogResult
            result = MessageBox.Show("Do you want to Delete this record? " & vbCrLf & "Name : " & txtStaffName.Text, "Confirmation of deletion of staff record?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If result = DialogResult.No Then
                Exit Sub
            End If
            If My.Settings.DeleteRecords = False Then
                MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If LiveSerialNumber > 0 Then
                ' The id is taken from the form before the record is removed, so the attendance
                ' cleanup at the end targets the deleted staff member. By then the form shows
                ' another record.
                DeleteAttIdCardNumber = txtIdCardNumber.Text
                ' InputBox returns an empty string when the user cancels. If OK is pressed without
                ' editing, the default prompt text is compared as the password.
                Dim DeleteNumber As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
                If DeleteNumber.Length <= 0 Then
                    SystemSounds.Beep.Play()
                    Exit Sub
                End If
                If DeleteNumber = AdminDeletePass Then
                    btnAddImages.Visible = False
                    Try
                        ' Deletes by the ID primary key held in LiveSerialNumber, not by id card
                        ' number.
                        Dim DeleteRecord As OleDbCommand = New OleDbCommand("delete from " & DFRecordsTblName & " where ID=@Va1", conDBM)
                        DeleteRecord.Parameters.Add("@Va1", OleDbType.Integer).Value = LiveSerialNumber
                        ConnectOledb()
                        DeleteRecord.ExecuteNonQuery()
                        DisConnectOledb()

                        CountRecordQty()
                        ' After the delete, the view jumps to the last record. Example: with 10
                        ' records left, IndexRdsManage becomes 9.
                        IndexRdsManage = TotalRecordsQty - 1
                        ShowData(IndexRdsManage)
                        SystemSounds.Exclamation.Play()
                        lblMessage.Text = "Deleted Successfully"
                        ' Runs only if the staff delete and the refresh above did not throw, so
                        ' attendance rows are never removed for a record that was kept.
                        DeleteAttandanceRecord()
                        Home.Load7DaysLeftIdExpiry()
                    Catch ex As Exception
                        lblMessage.Text = "Not Deleted!"
                        Exit Sub
                    End Try
                Else
                    lblMessage.Text = "Wrong Password "
                End If

            Else
                SystemSounds.Hand.Play()
            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' Removes every attendance row for DeleteAttIdCardNumber. It clears that value only on
    ''' success.
    ''' </summary>
    Sub DeleteAttandanceRecord()
        If DeleteAttIdCardNumber.Length <= 0 Then
            Exit Sub
        End If
        Try
            Dim DeleteAttendRecord As OleDbCommand = New OleDbCommand("delete from " & DFPositionTable & " where IdCardNumber=@Va1", conDBM)
            DeleteAttendRecord.Parameters.Add("@Va1", OleDbType.Char).Value = DeleteAttIdCardNumber
            ConnectOledb()
            DeleteAttendRecord.ExecuteNonQuery()
            DisConnectOledb()
            DeleteAttIdCardNumber = Nothing
            If AttendanceForm.Visible = True Then
                AttendanceForm.Close()
            End If
            If SecondAttendance.Visible = True Then
                SecondAttendance.Close()
            End If
        Catch ex As Exception
            SystemSounds.Hand.Play()
            lblMessage.Text = "Attendance Not Deleted!"
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enters search mode from browsing. The passport and id card fields become writable, since
    ''' they are the keys a search uses. It refuses when the database has no records.
    ''' </summary>
    Private Sub btnSearchRecord_Click(sender As Object, e As EventArgs) Handles btnSearchRecord.Click
        If NewRecord = False And EditRecord = False And OldRecord = True Then
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                btnAddImages.Visible = False
                btnStaffMoreInfo.Visible = False
                btnAttendance.Visible = False
                OldRecord = False
                SearchRecord = True
                ClearFormDetials()
                txtPassportNumber.ReadOnly = False
                txtIdCardNumber.ReadOnly = False
                txtIdCardNumber.Focus()
            Else
                lblMessage.Text = "Please add the record first! The database is empty"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because And binds tighter than Or, NewRecord alone is enough here. EditRecord also needs
    ''' SearchRecord and OldRecord to be False. CheckInputDetails does the validation and saving.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If NewRecord = True Or EditRecord = True And SearchRecord = False And OldRecord = False Then
            CheckInputDetails()
        Else
            txtStaffName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each navigation button works only in browsing mode and recounts the records first, so
    ''' TotalRecordsQty is current. IndexRdsManage is zero-based, and any move that would go past
    ''' either end just beeps.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If OldRecord = True Then
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                If IndexRdsManage > 0 Then
                    IndexRdsManage = 0
                    ShowData(IndexRdsManage)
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
        If OldRecord = True Then
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                ' At index 0 there is no earlier record, so the button beeps instead of going to
                ' -1.
                If IndexRdsManage > 0 Then
                    IndexRdsManage = IndexRdsManage - 1
                    ShowData(IndexRdsManage)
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

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If OldRecord = True Then
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                ' Example: with 5 records the last index is 4. At index 4, Next beeps. At index 3,
                ' it moves to 4.
                If IndexRdsManage < TotalRecordsQty - 1 Then
                    IndexRdsManage = IndexRdsManage + 1
                    ShowData(IndexRdsManage)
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
        If OldRecord = True Then
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                ' Already on the last record means there is nothing to move to, so it beeps.
                If IndexRdsManage < TotalRecordsQty - 1 Then
                    IndexRdsManage = TotalRecordsQty - 1
                    ShowData(IndexRdsManage)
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
    ''' Cancels whichever of new, edit or search mode is active and returns to browsing. New and
    ''' edit ask for confirmation first. Search is cancelled at once.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If NewRecord = True And EditRecord = False And SearchRecord = False And OldRecord = False Then
            SystemSounds.Beep.Play()
            Dim result As DialogResult = New DialogResult
            result = MessageBox.Show("Do you sure to cancel new entry ?", "New Record Entry Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                NewRecord = False
                OldRecord = True
                ClearFormDetials()
                ' After a cancelled new entry, the view goes to the last record, or shows a
                ' message when the table is empty.
                CountRecordQty()
                If TotalRecordsQty > 0 Then
                    IndexRdsManage = TotalRecordsQty - 1
                    ShowData(IndexRdsManage)
                Else
                    lblMessage.Text = "There is no record in the database"
                End If
            Else
                Exit Sub
            End If
        ElseIf NewRecord = False And EditRecord = True And SearchRecord = False And OldRecord = False Then
            SystemSounds.Beep.Play()
            Dim result As DialogResult = New DialogResult
            result = MessageBox.Show("Do you want to cancel Edit Record?", "Editing Record Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                EditRecord = False
                OldRecord = True
                ClearFormDetials()
                ' Cancelling an edit reloads the same index without recounting, which discards the
                ' unsaved changes shown in the form.
                ShowData(IndexRdsManage)
            Else
                Exit Sub
            End If
        ElseIf NewRecord = False And EditRecord = False And SearchRecord = True And OldRecord = False Then
            SearchRecord = False
            OldRecord = True
            ' Restores read-only on the two key fields that search mode had made writable.
            txtPassportNumber.ReadOnly = True
            txtIdCardNumber.ReadOnly = True
            ClearFormDetials()
            CountRecordQty()
            If TotalRecordsQty > 0 Then
                IndexRdsManage = TotalRecordsQty - 1
                ShowData(IndexRdsManage)
            Else
                lblMessage.Text = "There is no record in the database"
            End If
        End If
    End Sub

End Class

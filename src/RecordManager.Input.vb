Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form

    '==========================================================================
    ' NAME: Private Sub RecordManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    '==========================================================================
    ' FUNCTION: Function keys and shortcuts of the form; Escape cancels the current mode or closes the form
    '==========================================================================
    Private Sub RecordManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' This handler sees keys typed into child controls only when the form's KeyPreview is set.
        Dim Result As DialogResult
        Dim ResultEdit As DialogResult
        If e.KeyCode = Keys.Escape Then
            'Cancel New Record Entry
            If NewRecord = True And EditRecord = False And SearchRecord = False And OldRecord = False Then
                System.Media.SystemSounds.Beep.Play()
                Result = Nothing
                Result = MessageBox.Show("Do you sure to cancel new entry ?", "New Record Entry Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Result = DialogResult.Yes Then
                    NewRecord = False
                    OldRecord = True
                    ClearFormDetials()
                    CountRecordQty()
                    If TotalRecordsQty > 0 Then
                        ' After the cancel the last record is shown, so with 5 records the index
                        ' becomes 4. With no records the form stays cleared and only the message
                        ' is shown.
                        IndexRdsManage = TotalRecordsQty - 1
                        ShowData(IndexRdsManage)
                    Else
                        lblMessage.Text = "There is no record in the database"
                    End If
                Else
                    ' No keeps the new entry. Leaving here skips the other key checks, none of
                    ' which match Escape anyway.
                    Exit Sub
                End If
            ElseIf NewRecord = False And EditRecord = True And SearchRecord = False And OldRecord = False Then
                'Edit Record Cancel
                System.Media.SystemSounds.Beep.Play()
                ResultEdit = Nothing
                ResultEdit = MessageBox.Show("Do you want to cancel Edit Record?", "Editing Record Cancellation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ResultEdit = DialogResult.Yes Then
                    EditRecord = False
                    OldRecord = True
                    ClearFormDetials()
                    ' Reloading the same index replaces any unsaved edits with the stored values.
                    ShowData(IndexRdsManage)
                Else
                    Exit Sub
                End If
            ElseIf NewRecord = False And EditRecord = False And SearchRecord = True And OldRecord = False Then
                'Cancel Searching Record
                SearchRecord = False
                ' Search is cancelled without confirmation and, like a new-entry cancel, lands on
                ' the last record.
                OldRecord = True
                ClearFormDetials()
                CountRecordQty()
                If TotalRecordsQty > 0 Then
                    IndexRdsManage = TotalRecordsQty - 1
                    ShowData(IndexRdsManage)
                Else
                    lblMessage.Text = "There is no record in the database"
                End If
            Else
                ' Escape while browsing, or with any flag combination not matched above, closes
                ' the form without asking.
                Me.Close()
            End If
        End If

        If e.KeyCode = Keys.F6 Then
            'Search Function key to initiate searching
            e.SuppressKeyPress = True
            ' PerformClick raises Click only when the button can be selected, so a disabled or
            ' hidden button also ignores its function key.
            btnSearchRecord.PerformClick()
        End If
        If e.KeyCode = Keys.F8 Then
            'Edit Function key to initiate edit current record
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            'New Function key to add new record to database
            e.SuppressKeyPress = True
            btnNewAdd.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            'Save Function key to save data to database
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        If e.KeyCode = Keys.F12 Then
            'Delete Function key to delete from database
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        ElseIf e.KeyCode = Keys.Delete Then
            ' Because the key is suppressed, Delete never erases text in a field while this
            ' handler receives it; it always goes to the delete button.
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If

        ' Shift plus F, L, B or N navigates between records. The suppression keeps those capital
        ' letters from being typed into the focused field.
        If e.KeyCode = Keys.F AndAlso e.Shift Then
            'Go First Record
            btnFirst.PerformClick()
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.L AndAlso e.Shift Then
            'Go Last Record
            btnLast.PerformClick()
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.B AndAlso e.Shift Then
            'Go Previous Record
            btnPrevious.PerformClick()
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.N AndAlso e.Shift Then
            'Go Next Record
            btnNext.PerformClick()
            e.SuppressKeyPress = True
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub lblMessage_TextChanged(sender As Object, e As EventArgs) Handles lblMessage.TextChanged
    '==========================================================================
    ' FUNCTION: Activate the timer for the message to be deleted after lapse of 4 seconds
    '==========================================================================
    Private Sub lblMessage_TextChanged(sender As Object, e As EventArgs) Handles lblMessage.TextChanged
        ' Every change of the message, including clearing it, starts the clear timer. The tick
        ' count is reset first, so each message gets the full delay.
        MsgClearTime = 0
        TimerMsgClear.Start()
    End Sub
    '==========================================================================
    ' NAME: Private Sub TimerMsgClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMsgClear.Tick
    '==========================================================================
    ' FUNCTION: Clear the message after the lapse of 4 seconds
    '==========================================================================
    Private Sub TimerMsgClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMsgClear.Tick
        ' Starting from 0, five ticks raise the count to 5 and the sixth tick clears the message.
        ' The delay is therefore six timer intervals.
        If MsgClearTime > 4 Then
            TimerMsgClear.Stop()
            ' Clearing the text raises TextChanged again, which restarts this timer from a count
            ' of 0. After the full delay the timer stops again, and setting an already
            ' empty label raises no further change.
            lblMessage.Text = Nothing
        Else
            MsgClearTime = MsgClearTime + 1
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub dtpPassportExpiry_ValueChanged(sender As Object, e As EventArgs) Handles dtpPassportExpiry.ValueChanged
    '==========================================================================
    ' FUNCTION: To be for Counting the Passport expiry days remainning for it to Expire
    '==========================================================================
    Private Sub dtpPassportExpiry_ValueChanged(sender As Object, e As EventArgs) Handles dtpPassportExpiry.ValueChanged
        Dim D1 As Date
        Dim LeftDays As Integer
        Try
            D1 = Today.Date
            LeftDays = 0
            ' Both ends are dates with the time dropped, so the result is whole calendar days.
            ' With today the 10th and expiry on the 25th it gives 15; expiry yesterday gives -1.
            LeftDays = DateDiff(DateInterval.Day, D1, CDate(dtpPassportExpiry.Value.Date))

            lblPassportLeftDays.Text = LeftDays
            ' Colours apply only while browsing stored records. In new, edit or search mode the
            ' label stays black on white.
            If OldRecord = True Then
                ' The label turns red when LeftDays is below the setting and yellow at or above
                ' it. With a setting of 30, 29 days shows red and 30 shows yellow. An expired
                ' passport gives a negative count, which is below any setting of zero or more.
                If My.Settings.TblPassportNearExpDays > LeftDays Then
                    lblPassportLeftDays.BackColor = Color.Red
                    lblPassportLeftDays.ForeColor = Color.White
                Else
                    lblPassportLeftDays.BackColor = Color.Yellow
                    lblPassportLeftDays.ForeColor = Color.Red
                End If
            Else
                lblPassportLeftDays.BackColor = Color.White
                lblPassportLeftDays.ForeColor = Color.Black
            End If

        Catch ex As Exception
            ' Any failure leaves the count blank rather than showing a stale number.
            lblPassportLeftDays.Text = Nothing
        End Try
    End Sub

    '==========================================================================
    ' NAME: Private Sub dtpIdExpiryDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpIdExpiryDate.ValueChanged
    '==========================================================================
    ' FUNCTION: To be for Counting the ID Card expiry days remainning for it to Expire
    '==========================================================================
    Private Sub dtpIdExpiryDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpIdExpiryDate.ValueChanged
        Dim D1 As Date
        Dim LeftDays As Integer
        Try
            D1 = Today.Date
            LeftDays = 0
            ' Whole calendar days from today to the ID card expiry date. Past dates give a
            ' negative count.
            LeftDays = DateDiff(DateInterval.Day, D1, CDate(dtpIdExpiryDate.Value.Date))

            lblIdLeftDays.Text = LeftDays
            If OldRecord = True Then
                ' Same rule as the passport label: red below the setting, yellow at or above it.
                ' With a setting of 30, 29 days shows red and 30 shows yellow.
                If My.Settings.TblIdNearExpiryDays > LeftDays Then
                    lblIdLeftDays.BackColor = Color.Red
                    lblIdLeftDays.ForeColor = Color.White
                Else
                    lblIdLeftDays.BackColor = Color.Yellow
                    lblIdLeftDays.ForeColor = Color.Red
                End If
            Else
                lblIdLeftDays.BackColor = Color.White
                lblIdLeftDays.ForeColor = Color.Black
            End If

        Catch ex As Exception
            lblIdLeftDays.Text = Nothing
        End Try
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtPassportNumber_KeyDown(sender As Object, e As KeyEventArgs)
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtPassportNumber textbox.
    '==========================================================================
    Private Sub txtPassportNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassportNumber.KeyDown
        Dim cmd As OleDb.OleDbCommand
        Dim Tbl As DataTable
        Dim RecordNumb As String
        Dim Idxpt, Qty, LR As Integer
        Dim ex As Exception
        ' Outside search mode Enter only moves focus. The lookup below runs only when search is
        ' the single active mode.
        If SearchRecord = False Then
            'If not searching mode TAB out when press Enter
            If e.KeyCode = Keys.Enter Then
                ' Suppressing the key keeps Enter from reaching the box. SendKeys then moves focus
                ' to the next control in tab order.
                e.SuppressKeyPress = True
                SendKeys.Send("{tab}")
            End If
            '/////////SEARCH MODE//////////
        ElseIf NewRecord = False And EditRecord = False And SearchRecord = True And OldRecord = False Then
            'If the searching text box detected Enter key pressed 
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                ' Empty input does nothing and leaves search mode on.
                If txtPassportNumber.Text.Length > 0 Then
                    ' Any error while loading or showing is caught and shown in a message,
                    ' leaving search mode on.
                    Try
                        Tbl = New DataTable
                        ' The whole table is loaded, ordered by ID, and scanned in memory on each
                        ' search.
                        cmd = New OleDb.OleDbCommand("select * from " & DFRecordsTblName & " order by ID", conDBM)
                        Tbl.Clear()
                        ConnectOledb()
                        ' The reader must be fully loaded into the table before the connection is
                        ' closed.
                        Tbl.Load(cmd.ExecuteReader)
                        DisConnectOledb()
                        If Tbl.Rows.Count > 0 Then
                            '============Filtering process==============
                            LR = Tbl.Rows.Count - 1
                            ' Idxpt advances in step with Qty, so it always equals the current row
                            ' position.
                            Idxpt = 0
                            RecordNumb = Nothing
                            For Qty = 0 To LR
                                ' Column 11 (PassportNo) is read by position, so this search depends on the
                                ' table's column order. A null cell becomes an empty string and
                                ' cannot match, since empty input returns earlier. The first match
                                ' in ID order wins, and later rows with the same number are never
                                ' reached.
                                RecordNumb = Convert.ToString(Tbl.Rows(Idxpt).Item(11))
                                If RecordNumb = txtPassportNumber.Text Then
                                    'Found the record in the database
                                    SearchRecord = False
                                    OldRecord = True
                                    ' The stored index is the row position in this ID-ordered
                                    ' result, not the ID value. It names the same record only
                                    ' where rows are read back in the same ID order.
                                    IndexRdsManage = Idxpt
                                    ShowData(Idxpt)
                                    Exit Sub
                                End If
                                Idxpt += 1
                            Next
                            ' This is reached only when no row matched. Search mode stays on so
                            ' another number can be tried.
                            System.Media.SystemSounds.Beep.Play()
                            lblMessage.Text = "No Record Found!"
                        Else
                            ' An empty table also leaves search mode on.
                            lblMessage.Text = "Record is Empty"
                        End If
                    Catch ex
                        DisConnectOledb()
                        MsgBox("Search Error Found!" & vbNewLine & ex.Message)
                    End Try
                Else
                    Exit Sub
                End If
            End If
        End If
        ' Up and Down move focus in every mode. A found record exits earlier and skips these
        ' checks.
        If e.KeyCode = Keys.Up Then
            e.SuppressKeyPress = True
            ' "+{tab}" is Shift+Tab, which moves focus to the previous control.
            SendKeys.Send("+{tab}")
        End If
        If e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs)
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtIdCardNumber textbox.
    '==========================================================================
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        Dim cmd As OleDb.OleDbCommand
        Dim Tbl As DataTable
        Dim RecordNumb As String
        Dim Idxpt, Qty, LR As Integer
        Dim ex As Exception
        If SearchRecord = False Then
            'If not searching mode TAB out when press Enter
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{tab}")
            End If
            '/////////SEARCH MODE//////////
        ElseIf NewRecord = False And EditRecord = False And SearchRecord = True And OldRecord = False Then
            'If the searching text box detected Enter key pressed 
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length > 0 Then
                    Try
                        Tbl = New DataTable
                        cmd = New OleDb.OleDbCommand("select * from " & DFRecordsTblName & " order by ID", conDBM)
                        Tbl.Clear()
                        ConnectOledb()
                        Tbl.Load(cmd.ExecuteReader)
                        DisConnectOledb()
                        If Tbl.Rows.Count > 0 Then
                            '============Filtering process==============
                            LR = Tbl.Rows.Count - 1
                            Idxpt = 0
                            RecordNumb = Nothing
                            For Qty = 0 To LR
                                ' This is the same scan as the passport search, but on column 15
                                ' read by position. A null cell becomes an empty string and cannot
                                ' match non-empty input. The first match in ID order wins.
                                RecordNumb = Convert.ToString(Tbl.Rows(Idxpt).Item(15))
                                If RecordNumb = txtIdCardNumber.Text Then
                                    'Found the record in the database
                                    SearchRecord = False
                                    OldRecord = True
                                    ' The stored index is the row position in the ID-ordered
                                    ' result, not the ID value.
                                    IndexRdsManage = Idxpt
                                    ShowData(IndexRdsManage)
                                    Exit Sub
                                End If
                                Idxpt += 1
                            Next
                            System.Media.SystemSounds.Beep.Play()
                            lblMessage.Text = "No Record Found!"
                        Else
                            lblMessage.Text = "Record is Empty"
                        End If
                    Catch ex
                        MsgBox("Search Error Found!" & vbNewLine & ex.Message)
                    End Try
                Else
                    Exit Sub
                End If
            End If
        End If
        If e.KeyCode = Keys.Up Then
            e.SuppressKeyPress = True
            SendKeys.Send("+{tab}")
        End If
        If e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtPassportNumber_TextChanged(sender As Object, e As EventArgs) Handles txtPassportNumber.TextChanged
    '==========================================================================
    ' FUNCTION: Handle the lblMessage for clearing it when text inside the txtPassportNumber textbox changed.
    '==========================================================================
    Private Sub txtPassportNumber_TextChanged(sender As Object, e As EventArgs) Handles txtPassportNumber.TextChanged
        ' Typing in any of these fields clears the status message, for example the "No Record
        ' Found!" left by a search.
        lblMessage.Text = Nothing
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
    '==========================================================================
    ' FUNCTION: Handle the lblMessage for clearing it when text inside the txtIdCardNumber textbox changed.
    '==========================================================================
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        lblMessage.Text = Nothing
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtStaffName_TextChanged(sender As Object, e As EventArgs) Handles txtStaffName.TextChanged
    '==========================================================================
    ' FUNCTION: Handle the lblMessage for clearing it when text inside the txtStaffName textbox changed.
    '==========================================================================
    Private Sub txtStaffName_TextChanged(sender As Object, e As EventArgs) Handles txtStaffName.TextChanged
        lblMessage.Text = Nothing
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxSubGroup_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.TextChanged
    '==========================================================================
    ' FUNCTION: Handle the lblMessage for clearing it when text inside the ComboBoxSubGroup textbox changed.
    '==========================================================================
    Private Sub ComboBoxSubGroup_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.TextChanged
        lblMessage.Text = Nothing
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxGraded_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxGraded.TextChanged
    '==========================================================================
    ' FUNCTION: Handle the lblMessage for clearing it when text inside the ComboBoxGraded textbox changed.
    '==========================================================================
    Private Sub ComboBoxGraded_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxGraded.TextChanged
        lblMessage.Text = Nothing
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxSubGroup_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ComboBoxSubGroup.MouseDoubleClick
    '==========================================================================
    ' FUNCTION: Handle the MouseDoubleClick for the ComboBoxSubGroup to activate the load
    '==========================================================================
    Private Sub ComboBoxSubGroup_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ComboBoxSubGroup.MouseDoubleClick
        ' Double-click reloads the subgroup list on demand.
        LoadSubGroup()
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtStaffName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStaffName.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtStaffName textbox.
    '==========================================================================
    Private Sub txtStaffName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStaffName.KeyDown
        'Move the focus with Up, Down and Enter
        If e.KeyCode = Keys.Up Then
            e.SuppressKeyPress = True
            SendKeys.Send("+{tab}")
        End If
        If e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGroup.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxGroup.
    '==========================================================================
    Private Sub ComboBoxGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGroup.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            ' Only Enter is handled here, so Up and Down still change the combo's selected item.
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxSubGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxSubGroup.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxSubGroup.
    '==========================================================================
    Private Sub ComboBoxSubGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxSubGroup.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub dtpPassportExpiry_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpPassportExpiry.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for dtpPassportExpiry.
    '==========================================================================
    Private Sub dtpPassportExpiry_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpPassportExpiry.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub dtpStaffJoinDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpStaffJoinDate.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for dtpStaffJoinDate.
    '==========================================================================
    Private Sub dtpStaffJoinDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpStaffJoinDate.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxGraded_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGraded.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxGraded.
    '==========================================================================
    Private Sub ComboBoxGraded_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGraded.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub dtpIdExpiryDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpIdExpiryDate.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for dtpIdExpiryDate.
    '==========================================================================
    Private Sub dtpIdExpiryDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpIdExpiryDate.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtFingerPrintId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFingerPrintId.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtFingerPrintId.
    '==========================================================================
    Private Sub txtFingerPrintId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFingerPrintId.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxPresent_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxPresent.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxPresent.
    '==========================================================================
    Private Sub ComboBoxPresent_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxPresent.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtAddresss_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAddresss.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtAddresss.
    '==========================================================================
    Private Sub txtAddresss_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAddresss.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub txtRelated_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRelated.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for txtRelated.
    '==========================================================================
    Private Sub txtRelated_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRelated.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxCountry_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxCountry.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxCountry.
    '==========================================================================
    Private Sub ComboBoxCountry_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxCountry.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub ComboBoxGender_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGender.KeyDown
    '==========================================================================
    ' FUNCTION: Handle the KeyDown event for ComboBoxGender.
    '==========================================================================
    Private Sub ComboBoxGender_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGender.KeyDown
        'TAB out when press Enter
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub btnAddImages_Click(sender As Object, e As EventArgs) Handles btnAddImages.Click
    '==========================================================================
    ' FUNCTION: Open the form for adding images into the selected record
    '==========================================================================
    Private Sub btnAddImages_Click(sender As Object, e As EventArgs) Handles btnAddImages.Click
        ' The images form opens only with a positive LiveSerialNumber and a non-empty ID card
        ' number.
        If LiveSerialNumber > 0 Then
            ' LiveIdCardNo is set before the images form's timer starts, so the value is in place
            ' by its first tick.
            LiveIdCardNo = txtIdCardNumber.Text
            If LiveIdCardNo.Length > 0 Then
                StaffImagesForm.MdiParent = Home
                If StaffImagesForm.Visible = True Then
                    StaffImagesForm.Focus()
                Else
                    StaffImagesForm.Show()
                End If
                ' The timer starts whether the form was already open or just shown, so both paths
                ' run the same selection step.
                StaffImagesForm.TimerSelectedShow.Start()
            Else
                MsgBox("No records selected")
            End If
        Else
            MsgBox("No records selected")
        End If
    End Sub

    '==========================================================================
    ' NAME: Private Sub TimerShowRecords_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowRecords.Tick
    '==========================================================================
    ' FUNCTION: Timer to show records after the page has been loaded
    '==========================================================================
    Private Sub TimerShowRecords_Tick(sender As Object, e As EventArgs) Handles TimerShowRecords.Tick
        ' Stopping the timer first makes the load run once per start.
        TimerShowRecords.Stop()
        SearchRecord = False
        EditRecord = False
        NewRecord = False
        ' The expiry handlers read OldRecord, so browse mode must be set before a record is shown
        ' for the near-expiry colours to apply.
        OldRecord = True
        'Loading Groups Info
        LoadGroup()
        'Loading SubGroup if any 
        LoadSubGroup()
        LoadNationalitys()
        CountRecordQty()
        If TotalRecordsQty > IndexRdsManage Then
            ShowData(IndexRdsManage)
        Else
            lblMessage.Text = "More Then Selected Record Not Found!"
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub btnStaffMoreInfo_Click(sender As Object, e As EventArgs) Handles btnStaffMoreInfo.Click
    '==========================================================================
    ' FUNCTION: Open staff more info
    '==========================================================================
    Private Sub btnStaffMoreInfo_Click(sender As Object, e As EventArgs) Handles btnStaffMoreInfo.Click
        ' Outside browse mode the click is ignored with no message.
        If EditRecord = False And NewRecord = False And OldRecord = True Then
            StaffMoreInfo.MdiParent = Home
            StaffMoreInfo.TimerLoadForm.Start()
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub btnAttendance_Click(sender As Object, e As EventArgs) Handles btnAttendance.Click
    '==========================================================================
    ' FUNCTION: Open the attendance form
    '==========================================================================
    Private Sub btnAttendance_Click(sender As Object, e As EventArgs) Handles btnAttendance.Click
        If EditRecord = False And NewRecord = False And OldRecord = True Then
            AttendanceForm.MdiParent = Home
            ' The ID number is stored before the attendance timer starts, on both paths.
            AttLiveIdNumber = txtIdCardNumber.Text
            If AttendanceForm.Visible = True Then
                AttendanceForm.TimerSelectedStaffAttShow.Start()
            Else
                AttendanceForm.Show()
                AttendanceForm.TimerSelectedStaffAttShow.Start()
            End If
        End If
    End Sub
    '==========================================================================
    ' NAME: Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
    '==========================================================================
    ' FUNCTION: Print out button to activate the printing of the current record
    '==========================================================================
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim Result As DialogResult
        ' Printing is allowed only in plain browse mode. Any other mode just plays the error
        ' sound.
        If NewRecord = True Or SearchRecord = True Or OldRecord = False Or EditRecord = True Then
            System.Media.SystemSounds.Hand.Play()
        Else
            Result = Nothing
            Result = MessageBox.Show("Do You Want to Print Out This Employee Record ?",
            "Printing out a document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.No Then
                Exit Sub
            End If

            ' With no installed printer at all, the print dialog is never opened.
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count <= 0 Then
                MessageBox.Show("installed printer not found", "printer point", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Cancelling the print dialog opens the preview instead; OK prints straight away.
            If (PrintDialogDetails.ShowDialog <> DialogResult.OK) Then
                PrintPreviewDialogDetails.Document = printDoc
                PrintPreviewDialogDetails.ShowDialog()
            Else
                printDoc.Print()
            End If
        End If
    End Sub

    Private Sub printDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        Dim g As Integer
        ' The printer named in the settings replaces the one picked in the dialog. An empty
        ' setting cancels the job, and since the preview also runs the document's print events, it
        ' cancels the preview too.
        If My.Settings.PrinterName.Length > 0 Then
            printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        Else
            MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Try
            ' The first A4 size the printer reports is used. If it reports none, the current paper
            ' size stays.
            For g = 0 To (printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1)
                If printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(g).Kind = Printing.PaperKind.A4 Then
                    printDoc.DefaultPageSettings.PaperSize = printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(g)
                    Exit For
                End If
            Next
            ' Each job is set to portrait and one copy.
            printDoc.DefaultPageSettings.Landscape = False
            printDoc.PrinterSettings.Copies = 1

        Catch ex As Exception
            ' Errors here are only shown; the job is not cancelled and printing goes on.
            MsgBox("BeginPrint Error Found!" & vbNewLine & ex.Message)
        End Try
    End Sub

End Class

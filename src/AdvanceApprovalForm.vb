' Runs a data-entry window for staff advance payments stored in an OleDb table. It browses the
' rows with a positive amount one at a time, searches them by ID card number, adds new rows with a
' scanned approval document and edits existing ones. Four mode flags (browse, search, new, edit)
' decide what each button, shortcut and text event may do, and each transition assigns all four.
' Showing a record fills the fields, looks up the staff name, rebuilds the per-staff history grid
' with its totals and restarts a countdown timer. Only when that countdown ends do two background
' workers read the staff photo and the document image from a second database file named in the
' settings. Their completion handlers drop any result that no longer matches the record on screen.
Imports System.IO
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class AdvanceApprovalForm
    ''' <summary>
    ''' Mode flags. The handlers below test combinations of them, so every transition assigns all
    ''' four. Load, Cancel, Delete, ShowDataAdvance and the form timer all return to browse mode
    ''' (OldModeAdvance).
    ''' </summary>
    Dim SearchModeAdvance, EditModeAdvance, OldModeAdvance, NewModeAdvance As Boolean
    ''' <summary>
    ''' Zero-based position in AdvanceTable of the record on screen. ShowDataAdvance reads its row
    ''' at this field, so callers set it before calling.
    ''' </summary>
    Dim IndexAdvance As Int32 = 0
    ''' <summary>
    ''' Cached advance rows with a positive amount, ordered by SerialNo. CountRecords refills it,
    ''' and navigation and the ID search read it.
    ''' </summary>
    Dim AdvanceTable As New DataTable
    ''' <summary>
    ''' SerialNo of the displayed row (column 0 of AdvanceTable). Update, delete and the
    ''' document-image worker use it as their key. It starts at 0, which btnDelete refuses.
    ''' </summary>
    Dim rrRecrordNo As Int32 = 0
    ''' <summary>
    ''' Tick countdown before the image workers start. It is reset to 10 each time a record is
    ''' shown.
    ''' </summary>
    Dim ImgTime As Int32 = 10
    ''' <summary>
    ''' Images decoded on the worker threads and handed to the completion handlers, which run back
    ''' on the UI thread.
    ''' </summary>
    Dim Rimage, RDocImg As Image

    'This Function For ReadOnly True
    Sub ReadOnlyTrue()
        ' Locks every input for browsing, including the ID box. ReadOnlyfalse does not unlock that
        ' box, so an edit cannot move an advance to another staff member.
        txtIdCardNumber.ReadOnly = True
        dtpAdvanceDate.Enabled = False
        txtAdvanceAmount.ReadOnly = True
        txtApprovedBy.ReadOnly = True
        ComboBoxPaidBy.Enabled = False
    End Sub

    'This Function For ReadOnly false
    Sub ReadOnlyfalse()
        ' Unlocks the editable fields but not txtIdCardNumber. btnNew unlocks that box separately,
        ' and the edit branch of btnSave relies on it still being read-only.
        dtpAdvanceDate.Enabled = True
        txtAdvanceAmount.ReadOnly = False
        txtApprovedBy.ReadOnly = False
        ComboBoxPaidBy.Enabled = True
    End Sub

    'This Function for Clear Form
    Sub ClearForm()

        ' Empties every field shown for a record, including both pictures. The date resets to
        ' today, so a new entry starts dated now.
        lblSerialNo.Text = Nothing
        txtName.Text = Nothing
        txtIdCardNumber.Text = Nothing
        dtpAdvanceDate.Value = Today.Date
        txtAdvanceAmount.Text = Nothing
        txtApprovedBy.Text = Nothing
        PictureBoxStaffImage.Image = Nothing
        PictureBoxDocument.Image = Nothing
        ComboBoxPaidBy.Text = Nothing
    End Sub

    'Load From
    Private Sub AdvanceApprovalForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form opens inside the main MDI window in browse mode with the cache loaded. Nothing
        ' here picks a record to display.
        Me.MdiParent = Home
        SearchModeAdvance = False
        EditModeAdvance = False
        OldModeAdvance = True
        NewModeAdvance = False
        'Count all Records
        CountRecords()
    End Sub

    'This Function For Count Records
    Sub CountRecords()
        Try
            AdvanceTable.Clear()
            ' Only rows with AdvanceAmount above zero enter the navigation cache, so negative rows
            ' appear in the history grid but cannot be stepped to. The table name is concatenated
            ' because a table name cannot be an OleDb parameter.
            Dim SelCom As New OleDbCommand("select * from " & DFAdvanceTableName & " where AdvanceAmount > 0 order by SerialNo ASC", conDBM)
            ConnectOledb()
            ' lblAllSerial then holds the row count as text, and other methods read the total back
            ' from it with Val.
            AdvanceTable.Load(SelCom.ExecuteReader)
            DisConnectOledb()
            '___________________
            lblAllSerial.Text = AdvanceTable.Rows.Count
        Catch ex As Exception
            ' Any failure leaves an empty cache and a count of 0. If the advance table does not
            ' exist it is created, so the next load can succeed.
            AdvanceTable.Clear()
            lblAllSerial.Text = "0"
            If doesTableExist(DFAdvanceTableName) = True Then
            Else
                Call CreateNewTableAdvance()
            End If
        End Try

    End Sub

    'This Function For Showing Data
    Sub ShowDataAdvance(ByVal position As Int32)
        ' Showing a record always returns to browse mode, whatever mode the caller was in.
        SearchModeAdvance = False
        EditModeAdvance = False
        OldModeAdvance = True
        NewModeAdvance = False
        Try
            ' With no cached rows the fields are cleared and the serial label shows 0, which later
            ' makes btnEdit refuse to start editing.
            If Val(lblAllSerial.Text) > 0 Then
                ClearForm()
                ' Columns are read by position: 0 serial key, 1 ID card, 2 date, 3 amount, 4
                ' approver, 5 paid-by.
                rrRecrordNo = AdvanceTable.Rows(IndexAdvance).Item(0).ToString
                DFAdvanceEntryLiveId = AdvanceTable.Rows(IndexAdvance).Item(1).ToString
                txtIdCardNumber.Text = DFAdvanceEntryLiveId
                dtpAdvanceDate.Value = Convert.ToDateTime(AdvanceTable.Rows(IndexAdvance).Item(2))
                txtAdvanceAmount.Text = AdvanceTable.Rows(IndexAdvance).Item(3).ToString
                ' The amount is shown with three decimals; a stored 12.5 shows as 12.500.
                txtAdvanceAmount.Text = Format(Val(txtAdvanceAmount.Text), "0.000")
                txtApprovedBy.Text = AdvanceTable.Rows(IndexAdvance).Item(4).ToString
                ComboBoxPaidBy.Text = AdvanceTable.Rows(IndexAdvance).Item(5).ToString
                ' The label shows the 1-based position in the cache, not the SerialNo. btnEdit
                ' only needs it to be above 0.
                lblSerialNo.Text = IndexAdvance + 1
                Try
                    ' Looks up the staff name for the row's ID. If the ID is not in the staff
                    ' records, the name stays empty and a beep signals it. Errors in this lookup
                    ' are ignored so the rest of the record still shows.
                    Dim Comm As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE " &
                                             "(IdCardNumber=@IdCard)", conDBM)
                    Comm.Parameters.AddWithValue("@IdCard", DFAdvanceEntryLiveId)
                    Dim DDtable As New DataTable
                    ConnectOledb()
                    DDtable.Clear()
                    DDtable.Load(Comm.ExecuteReader)
                    DisConnectOledb()
                    If (DDtable.Rows.Count > 0) Then
                        txtIdCardNumber.Text = DDtable.Rows(0).Item(0).ToString
                        txtName.Text = DDtable.Rows(0).Item(1).ToString
                    Else
                        txtName.Focus()
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Catch ex As Exception
                End Try
                ' Restarting the countdown here means quick navigation keeps postponing the image
                ' loads, so only the record the user stops on is fetched from the image database.
                ImgTime = 10
                TimerWait.Start()
            Else
                ClearForm()
                lblSerialNo.Text = 0
            End If
            ' The record is shown locked, and the history grid below is rebuilt for the ID now in
            ' the text box.
            ReadOnlyTrue()
            txtAdvanceAmount.Focus()
            'This Function show After Avance List
            ShowAllAdvanceRecords()

        Catch ex As Exception
            MsgBox("ShowData Error Found ! " & ex.Message)
            ' On an error the grid and totals are reset, while fields filled before the failure
            ' stay as they were.
            Call ClearAllDetails()
        End Try
    End Sub

    'This Function Clear Last Records
    Sub ClearAllDetails()
        ' Empties the history grid and resets its row count and totals to zero, with the hold
        ' figure in black.
        dgvRecordList.Rows.Clear()
        dgvRecordList.DataSource = Nothing
        lblTrnsectionQty.Text = "0 Rows"
        lblTotalTook.Text = "0.000"
        lblTotalGave.Text = "0.000"
        lblTotalHold.Text = "0.000"
        lblTotalHold.ForeColor = Color.Black
    End Sub

    'This Function Showing All Advance Record
    Sub ShowAllAdvanceRecords()
        'This Function Clear All records Grid for Reload
        ClearAllDetails()
        Try
            Dim recordTable As New DataTable
            Dim grdTrsQty As Double
            Dim CheckAmount As Double
            ' With an ID in the box, only that staff member's advances are listed. With the box
            ' empty, every advance row of every staff member is listed and totalled.
            If txtIdCardNumber.Text.Length > 0 Then
                Dim Comm As New OleDbCommand("select * from " & DFAdvanceTableName & " where " & _
                                          "IdCardNumber=@IdCard " & _
                                          "order by SerialNo ASC", _
                                          conDBM)
                Comm.Parameters.AddWithValue("@IdCard", txtIdCardNumber.Text)
                recordTable.Clear()
                ConnectOledb()
                recordTable.Load(Comm.ExecuteReader)
            Else
                Dim Comm As New OleDbCommand("select * from " & DFAdvanceTableName & " order by SerialNo ASC", conDBM)
                recordTable.Clear()
                ConnectOledb()
                recordTable.Load(Comm.ExecuteReader)
            End If
            DisConnectOledb()
            ' Grid cells are filled by hand in this order: 0 ID, 1 date, 2 approver, 3 paid-by, 4
            ' amount. The totals below read the amount back from cell 4.
            If Not recordTable.Rows.Count <= 0 Then
                For i = 0 To recordTable.Rows.Count - 1
                    'First Add the rows in the dgv
                    dgvRecordList.Rows.Add()
                    'Fill The Values of the Customer Row .. Row Number d is  the Same as the dgv cell
                    dgvRecordList.Rows(i).Cells(0).Value = recordTable.Rows(i).Item(1)
                    dgvRecordList.Rows(i).Cells(1).Value = recordTable.Rows(i).Item(2)
                    dgvRecordList.Rows(i).Cells(2).Value = recordTable.Rows(i).Item(4)
                    dgvRecordList.Rows(i).Cells(3).Value = recordTable.Rows(i).Item(5)
                    dgvRecordList.Rows(i).Cells(4).Value = recordTable.Rows(i).Item(3)
                Next
                'Counting Transsection Rows
                lblTrnsectionQty.Text = dgvRecordList.RowCount & " Rows"

                'Count Total TOOk
                Dim TookCount As Double = 0
                ' Positive amounts are summed as taken and negative amounts as given back, and
                ' zeros count in neither. For amounts 100, 50 and -30 this gives Took 150.000 and
                ' Gave 30.000.
                For i2 = 0 To dgvRecordList.RowCount - 1
                    grdTrsQty = dgvRecordList.Rows(i2).Cells(4).Value
                    If grdTrsQty > 0 Then
                        TookCount = TookCount + grdTrsQty
                    End If
                Next
                lblTotalTook.Text = (Math.Abs(TookCount))
                lblTotalTook.Text = Format(Val(lblTotalTook.Text), "0.000")

                'Count Total Gave
                Dim TotalGave As Double = 0
                For i3 = 0 To dgvRecordList.RowCount - 1
                    CheckAmount = dgvRecordList.Rows(i3).Cells(4).Value
                    If CheckAmount < 0 Then
                        TotalGave = TotalGave + CheckAmount
                    End If
                Next
                lblTotalGave.Text = (Math.Abs(TotalGave))
                lblTotalGave.Text = Format(Val(lblTotalGave.Text), "0.000")

                'calculate Diff ---------------
                lblTotalHold.Text = Val(lblTotalGave.Text) - Val(lblTotalTook.Text)
                ' Hold is given minus taken, so the example above gives 30 - 150 = -120.000, shown
                ' in black. Only a positive hold turns red. In new mode, txtIdCardNumber_KeyDown
                ' reports a negative hold as an outstanding amount.
                lblTotalHold.Text = Format(Val(lblTotalHold.Text), "0.000")
                If Val(lblTotalHold.Text) > 0 Then
                    lblTotalHold.ForeColor = Color.Red
                Else
                    lblTotalHold.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            MsgBox("All Records Showing Error Found ! " & ex.Message)
        End Try
    End Sub

    'image Load Background worker
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        ' Runs on a worker thread and opens its own connection to the image database named in the
        ' settings, so it never uses the connection conDBM used elsewhere in the form.
        Dim conSource As OleDbConnection = Nothing
        Try
            Dim Command As OleDbCommand
            Dim Reader As OleDbDataReader
            Dim Mstream As System.IO.MemoryStream
            Dim binaryData() As Byte
            Dim userImage As Image
            ' Cleared first so a failed load leaves no picture from an earlier record.
            Rimage = Nothing
            Dim IdCard As String = CStr(e.Argument)
            conSource = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                            "Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; " & _
                                            "Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            conSource.Open()
            Command = New OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable _
                                        & " where IdCardNumber=@IdCard", conSource)
            Command.Parameters.AddWithValue("@IdCard", IdCard)
            Reader = Command.ExecuteReader()
            ' Only the first matching row is read. If there is none, the cast or decode throws,
            ' and the catch leaves Rimage empty with no Result set.
            Reader.Read()
            binaryData = DirectCast(Reader("StaffImg"), Byte())
            Mstream = New IO.MemoryStream(binaryData)
            userImage = Image.FromStream(Mstream, True)
            Rimage = userImage
            ' The ID is returned as the result so the completion handler can tell whether the form
            ' still shows the same staff member.
            e.Result = IdCard
            conSource.Close()
        Catch ex As Exception
            Rimage = Nothing
        Finally
            ' Closing in Finally covers the failure path. On success the connection is closed a
            ' second time, which OleDbConnection accepts.
            If conSource IsNot Nothing Then
                conSource.Close()
            End If
        End Try
    End Sub

    'image clear Background worker
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            ' A late result for a staff member no longer on screen is discarded. After a failed
            ' load Result is Nothing, so the picture box keeps whatever ClearForm left there.
            If txtIdCardNumber.Text.Equals(e.Result) Then
                PictureBoxStaffImage.Image = Rimage
            End If
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    'Move to the Last Record
    Public Sub ShowLastRecord()
        ' Reloads the cache first so the last index reflects the current rows; with 7 rows the
        ' index becomes 6.
        CountRecords()
        If lblAllSerial.Text.Length > 0 Then
            If Val(lblAllSerial.Text) > 0 Then
                IndexAdvance = Val(lblAllSerial.Text) - 1
                ShowDataAdvance(IndexAdvance)
            End If
        End If
    End Sub

    'Mouse Click Records mached
    Private Sub dgvRecordList_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvRecordList.MouseDoubleClick
        ' Double-clicking a history row only beeps while adding or editing.
        If Not EditModeAdvance And Not NewModeAdvance Then
            Dim cRecName As String
            If dgvRecordList.RowCount > 0 Then
                ' Takes the ID from column 0 of the first selected row.
                cRecName = dgvRecordList.SelectedRows(0).Cells(0).Value

                ' In browse mode the search button is clicked first to switch to search mode. Only
                ' then does the Enter sent below reach the search branch of
                ' txtIdCardNumber_KeyDown.
                If OldModeAdvance Then
                    'This function show for seerch For Id Card
                    btnSearch.PerformClick()
                    ' Focus is set before the text and the Enter key, so TextChanged colours the
                    ' ID green and SendKeys delivers Enter to this box.
                    txtIdCardNumber.Focus()
                    txtIdCardNumber.Text = cRecName
                Else
                    'This Fucntion id the IdCardTxtbox not emty 
                    txtIdCardNumber.Focus()
                    txtIdCardNumber.Text = cRecName
                End If

                SendKeys.Send("{ENTER}")
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    'Search Record with the DetailID
    Private Sub txtIdCardNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdCardNumber.KeyDown
        ' Three branches by mode. In search mode Enter looks the ID up in the cache. In new mode
        ' it shows the staff member's history and warns about an outstanding balance. In any other
        ' mode Enter works as Tab.
        If Not EditModeAdvance And Not OldModeAdvance And SearchModeAdvance And Not NewModeAdvance Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Exit Sub
                End If

                ' txtIdCardNumber_TextChanged sets green only when the ID exists in the staff
                ' records, so the colour serves as the validity check here.
                If txtIdCardNumber.ForeColor = Color.Green Then

                    If AdvanceTable.Rows.Count > 0 Then
                        Dim CNameNo As String
                        Dim Staffkey, StaffkeyIndex As Int32
                        Dim MatchFound = False
                        Try
                            Staffkey = 0
                            StaffkeyIndex = 0
                            MatchFound = False
                            ' Among cached rows for this ID, picks the one with the largest serial
                            ' key. Staffkey starts at 0 and only rises, so a serial of 0 or less
                            ' never matches. For serials 3, 7 and 5, the row with 7 is shown.
                            For i = 0 To AdvanceTable.Rows.Count - 1
                                CNameNo = AdvanceTable.Rows(i).Item(1).ToString
                                'Match found
                                If CNameNo = Convert.ToString(txtIdCardNumber.Text) Then
                                    StaffkeyIndex = Convert.ToInt32(AdvanceTable.Rows(i).Item(0))
                                    If StaffkeyIndex > Staffkey Then
                                        Staffkey = Convert.ToInt32(AdvanceTable.Rows(i).Item(0))
                                        IndexAdvance = i
                                        MatchFound = True
                                    End If
                                End If
                            Next
                            If MatchFound = True Then
                                ShowDataAdvance(IndexAdvance)
                            Else
                                MsgBox("No Records found for this Employee!")
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("MisMatch2 : " & ex.Message)
                            Exit Sub
                        End Try
                    Else
                        MsgBox("The database was found to be empty!")
                    End If
                Else
                    MsgBox("Wrong Id Card Number!")
                    txtIdCardNumber.Focus()
                End If
            End If
        ElseIf Not EditModeAdvance And Not OldModeAdvance And Not SearchModeAdvance And NewModeAdvance Then
            If e.KeyCode = Keys.Enter Then
                ' The history is loaded for the typed ID before the amount is entered, so a
                ' negative hold (more taken than given back) is reported first.
                If txtIdCardNumber.ForeColor = Color.Green Then
                    ShowAllAdvanceRecords()
                    If lblTotalHold.Text.Length > 0 Then
                        If Val(lblTotalHold.Text) < 0 Then
                            System.Windows.Forms.MessageBox.Show("This employee has an old outstanding amount of : " & Format(Val(lblTotalHold.Text), "0.000") & "", "The old advance payment has not been completed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
                    e.SuppressKeyPress = True
                    ' After the check, Enter moves focus to the next field, like the other KeyDown
                    ' handlers.
                    SendKeys.Send("{TAB}")
                Else
                    MsgBox("Wrong Id Card Number!")
                    txtIdCardNumber.Focus()
                End If
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    'This Fucntion For Text Changed and Chage the Color
    Private Sub txtIdCardNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIdCardNumber.TextChanged
        Try
            ' And binds tighter than Or, so this runs in search mode or in new mode.
            If Not EditModeAdvance And Not OldModeAdvance And SearchModeAdvance Or NewModeAdvance Then
                If txtIdCardNumber.Text.Length > 0 Then
                    Dim CNameNo As String
                    Dim CNumbr As String = txtIdCardNumber.Text.ToString
                    ' All staff IDs are loaded and compared as strings in the loop below.
                    Dim SalIDCmd As OleDbCommand = New OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " ", conDBM)
                    Dim SalIdTable As DataTable = New DataTable
                    SalIdTable.Clear()
                    ConnectOledb()
                    SalIdTable.Load(SalIDCmd.ExecuteReader)
                    DisConnectOledb()
                    Dim IdColorFound As Boolean = False
                    If SalIdTable.Rows.Count > 0 Then
                        For i = 0 To SalIdTable.Rows.Count - 1
                            CNameNo = Nothing
                            CNameNo = SalIdTable.Rows(i).Item(0).ToString
                            If CNameNo = CNumbr Then
                                IdColorFound = True
                                Exit For
                            Else
                                IdColorFound = False
                            End If
                        Next
                        ' Green marks an ID found in the staff records and fills the name, red
                        ' marks an unknown ID, and an empty box goes back to black.
                        If IdColorFound = True Then
                            txtIdCardNumber.ForeColor = Color.Green
                            Try
                                Dim Comm As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE " & _
                                                             "(IdCardNumber=@IdCard)", conDBM)
                                Comm.Parameters.AddWithValue("@IdCard", txtIdCardNumber.Text)
                                Dim DDtable As New DataTable
                                ConnectOledb()
                                DDtable.Clear()
                                DDtable.Load(Comm.ExecuteReader)
                                DisConnectOledb()
                                If (DDtable.Rows.Count > 0) Then
                                    txtName.Text = DDtable.Rows(0).Item(1).ToString
                                Else
                                    txtName.Text = Nothing
                                End If
                            Catch ex As Exception
                            End Try
                        Else
                            txtName.Text = Nothing
                            txtIdCardNumber.ForeColor = Color.Red
                        End If
                    Else
                        txtName.Text = Nothing
                        txtIdCardNumber.ForeColor = Color.Red
                    End If
                Else
                    txtIdCardNumber.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            MsgBox("Match Id Color Error Found ! " & vbCrLf & ex.Message)
        End Try
    End Sub

    'Key Down Event for Shot Cuts
    Private Sub AdvanceApprovalForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form when browsing and leaves search mode by redisplaying the current
        ' record. While adding or editing it asks to cancel; And binds tighter than Or in that
        ' last test.
        If e.KeyCode = Keys.Escape Then
            If Not EditModeAdvance And Not NewModeAdvance And Not SearchModeAdvance And OldModeAdvance Then
                Me.Close()
            ElseIf Not EditModeAdvance And Not NewModeAdvance And SearchModeAdvance And Not OldModeAdvance Then
                ShowDataAdvance(IndexAdvance)
            ElseIf Not SearchModeAdvance And Not OldModeAdvance And EditModeAdvance Or NewModeAdvance Then
                btnCancel.PerformClick()
            End If
        End If
        'Search Button
        If e.KeyCode = Keys.F6 Then
            ' Function keys press the toolbar buttons. Each button checks the mode itself, so a
            ' key pressed in the wrong mode only beeps or does nothing.
            e.SuppressKeyPress = True
            btnSearch.PerformClick()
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
            ' The Delete key also presses the delete button, which exits outside browse mode, so
            ' the key deletes nothing while adding, editing or searching.
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If

        'go to FirstRecord
        If e.KeyCode = Keys.F And e.Shift = True Then
            ' Shift+F, L, B and N step to the first, last, previous and next record, only in
            ' browse mode. Each reloads the cache first so the bounds use the current row count,
            ' and beeps at that end or when there are no rows.
            e.SuppressKeyPress = True
            If OldModeAdvance Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexAdvance > 0 Then
                        IndexAdvance = 0
                        ShowDataAdvance(IndexAdvance)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If

        'go to End Record
        If e.KeyCode = Keys.L And e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeAdvance Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' With 5 rows the last index is 4, so pressing Shift+L at index 4 only beeps.
                    If IndexAdvance < (Val(lblAllSerial.Text) - 1) Then
                        IndexAdvance = (Val(lblAllSerial.Text) - 1)
                        ShowDataAdvance(IndexAdvance)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If

        'go to Previous Record
        If e.KeyCode = Keys.B And e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeAdvance Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexAdvance > 0 Then
                        IndexAdvance = IndexAdvance - 1
                        ShowDataAdvance(IndexAdvance)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If

        'go to Next Record
        If e.KeyCode = Keys.N And e.Shift = True Then
            e.SuppressKeyPress = True
            If OldModeAdvance Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexAdvance < (Val(lblAllSerial.Text) - 1) Then
                        IndexAdvance = IndexAdvance + 1
                        ShowDataAdvance(IndexAdvance)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub

    ' Search Customer Button for Search Mode
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Search starts only from browse mode. With the ID box now empty, ShowAllAdvanceRecords
        ' lists every staff member's advances until an ID is searched.
        If Not EditModeAdvance And Not NewModeAdvance And Not SearchModeAdvance And OldModeAdvance Then
            OldModeAdvance = False
            EditModeAdvance = False
            SearchModeAdvance = True
            NewModeAdvance = False
            ClearForm()
            txtIdCardNumber.Enabled = True
            txtIdCardNumber.ReadOnly = False
            txtIdCardNumber.Focus()
            'This Function show After Avance List
            ShowAllAdvanceRecords()
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    'This Function Editor Button For Edit Mode
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Editing needs browse mode and a displayed record (serial label above 0). The approver
        ' box is preset to the logged-in name, and saving stores AdminLoginName with the time
        ' either way.
        If Not EditModeAdvance And Not SearchModeAdvance And OldModeAdvance And Not NewModeAdvance Then
            If Not lblSerialNo.Text.Length <= 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    OldModeAdvance = False
                    EditModeAdvance = True
                    SearchModeAdvance = False
                    NewModeAdvance = False
                    ReadOnlyfalse()
                    txtApprovedBy.Text = AdminLoginName
                    txtAdvanceAmount.Focus()
                Else
                    MessageBox.Show("Please add the first record!", " Advance records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    'This Function for NewMode
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' A new entry can start from browse mode or from search mode.
        If (Not EditModeAdvance And Not NewModeAdvance And SearchModeAdvance) Or (OldModeAdvance) Then
            EditModeAdvance = False
            NewModeAdvance = True
            OldModeAdvance = False
            SearchModeAdvance = False
            ClearForm()
            ReadOnlyfalse()
            txtIdCardNumber.Focus()
            ' Unlocked here because ReadOnlyfalse leaves the ID box untouched.
            txtIdCardNumber.ReadOnly = False

            txtApprovedBy.Text = AdminLoginName
            ' The serial label stays empty until the saved row is shown again.
            lblSerialNo.Text = Nothing
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    'Cancel Button
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Adding or editing asks for confirmation and then reloads the record at IndexAdvance,
        ' discarding typed changes. Leaving search needs no confirmation.
        If EditModeAdvance Or NewModeAdvance Then
            'Close change confirmation
            Dim result As DialogResult = New DialogResult
            result = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                EditModeAdvance = False
                NewModeAdvance = False
                OldModeAdvance = True
                SearchModeAdvance = False
                ClearForm()
                ' IndexAdvance was not changed by New, so cancelling a new entry returns to the
                ' record shown before it.
                ShowDataAdvance(IndexAdvance)
            End If
        ElseIf SearchModeAdvance Then
            EditModeAdvance = False
            NewModeAdvance = False
            OldModeAdvance = True
            SearchModeAdvance = False
            ShowDataAdvance(IndexAdvance)
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    'Save Process
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Adding requires the ID, an amount of at least 1 and a paid-by choice, then the document
        ' picture. The ID must also match exactly one staff row.
        If Not EditModeAdvance And NewModeAdvance And Not SearchModeAdvance And Not OldModeAdvance Then
            If txtIdCardNumber.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus()
                Exit Sub
            End If

            If txtAdvanceAmount.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Enter Advance Amount!")
                txtAdvanceAmount.Focus()
                Exit Sub
            End If
            ' Val below 1 rejects 0.5 as well as 0.
            If Val(txtAdvanceAmount.Text) < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Enter Advance Amount!")
                txtAdvanceAmount.Focus()
                Exit Sub
            End If
            If ComboBoxPaidBy.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Paid By!")
                ComboBoxPaidBy.Focus()
                Exit Sub
            End If

            If Not PictureBoxDocument.Image Is Nothing Then
                'Search In Original DB For Serial Confirm
                Dim CNumbr As String = txtIdCardNumber.Text.ToString
                ' The ID is checked against the staff records again at save time, because the
                ' green colour alone does not stop a save.
                Dim SalIDCmd As OleDbCommand = New OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=@IdCard ", conDBM)
                SalIDCmd.Parameters.AddWithValue("@IdCard", CNumbr)
                ConnectOledb()
                Dim SalIdTable As DataTable = New DataTable
                SalIdTable.Clear()
                SalIdTable.Load(SalIDCmd.ExecuteReader)
                DisConnectOledb()
                'This Function If Not Found This ID Number Validation
                If Not SalIdTable.Rows.Count = 1 Then
                    MessageBox.Show("This ID number is invalid!" & vbCrLf & "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Try
                        ' OleDb binds parameters by position, so their order must follow the
                        ' placeholders @va1 to @va6; their names do not matter.
                        Dim InsertRecord As OleDbCommand = New OleDbCommand("insert into " & DFAdvanceTableName & " " & _
                                                                  "(IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy, DocumentImg) " & _
                                                                  "values " & _
                                                                  "(@va1, @va2, @va3, @va4, @va5, @va6) ", conDBM)
                        InsertRecord.Parameters.AddWithValue("@va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                        InsertRecord.Parameters.AddWithValue("@va2", OleDbType.DBDate).Value = dtpAdvanceDate.Value.Date
                        InsertRecord.Parameters.AddWithValue("@va3", OleDbType.Double).Value = Convert.ToDouble(txtAdvanceAmount.Text)
                        ' The approver column stores the logged-in name and the current time
                        ' joined by " | ", not the text box value.
                        InsertRecord.Parameters.AddWithValue("@va4", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                        InsertRecord.Parameters.AddWithValue("@va5", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                        Dim IM As New MemoryStream()
                        ' The document picture is encoded as JPEG bytes before storing, whatever
                        ' format it was loaded from.
                        Dim Img As Bitmap = New Bitmap(PictureBoxDocument.Image)
                        Img.Save(IM, Drawing.Imaging.ImageFormat.Jpeg)
                        Dim DocumentImg() As Byte = IM.ToArray()
                        ' Add, with an explicit binary type, carries the JPEG bytes into
                        ' DocumentImg.
                        InsertRecord.Parameters.Add("@va6", OleDbType.VarBinary).Value = DocumentImg

                        ConnectOledb()
                        InsertRecord.ExecuteNonQuery()
                        DisConnectOledb()
                        'This Function For Confirm MessageBox
                        MsgBox("Saved Successfully")

                        'This is for Counotoing For All records
                        Call CountRecords()
                        ' This function Mvoe to the last record for show
                        IndexAdvance = Val(lblAllSerial.Text) - 1
                        ' CountRecords reloads the cache, and the last position of the
                        ' SerialNo-ordered list is shown.
                        ShowDataAdvance(IndexAdvance)
                    Catch ex As Exception
                        ' Any insert failure lands here, and the message assumes the cause is an
                        ' advance already recorded for that date.
                        MessageBox.Show("Advance has already been Added on this date" & vbCrLf & ex.Message, "This staff is being expanded again", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            Else
                'This msg is for uploading the Advance Approval document
                System.Windows.Forms.MessageBox.Show("Advance document not uploaded " & vbCrLf & " please upload the Advance Approval document")
            End If

            'Edit Save Section
        ElseIf EditModeAdvance And Not NewModeAdvance And Not SearchModeAdvance And Not OldModeAdvance Then
            ' Edit mode keeps the ID box read-only, so the save is refused if it has been
            ' unlocked.
            If txtIdCardNumber.ReadOnly = False Then
                MessageBox.Show("The update command is invalid!")
                txtIdCardNumber.Focus()
                Exit Sub
            End If
            If txtAdvanceAmount.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Enter Advance Amount!")
                txtAdvanceAmount.Focus()
                Exit Sub
            End If
            If Val(txtAdvanceAmount.Text) < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Enter Advance Amount!")
                txtAdvanceAmount.Focus()
                Exit Sub
            End If
            If txtIdCardNumber.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("invalid Id Card Number!")
                Exit Sub
            End If
            If ComboBoxPaidBy.Text.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("Please Paid By!")
                ComboBoxPaidBy.Focus()
                Exit Sub
            End If
            DFAdvanceEntryLiveId = txtIdCardNumber.Text

            If Not PictureBoxDocument.Image Is Nothing Then
                'Update Start()
                Try
                    ' The row is chosen by rrRecrordNo, concatenated into the SQL, and the ID card
                    ' column is not changed. Placeholders bind by position in the order of the set
                    ' list.
                    Dim UpCmd As New OleDbCommand("update " & DFAdvanceTableName & " set AdvanceDate=@AdDate, AdvanceAmount=@AdAmt, ApprovedBy=@ApprovedBy, PaidBy=@PaidBy where SerialNo=" & rrRecrordNo & " ", conDBM)
                    UpCmd.Parameters.AddWithValue("@AdDate", OleDbType.DBDate).Value = dtpAdvanceDate.Value.Date
                    UpCmd.Parameters.AddWithValue("@AdAmt", OleDbType.Double).Value = Convert.ToDouble(txtAdvanceAmount.Text)
                    UpCmd.Parameters.AddWithValue("@ApprovedBy", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                    UpCmd.Parameters.AddWithValue("@PaidBy", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                    UpCmd.Parameters.AddWithValue("@DocImg", OleDbType.VarBinary).Value = DBNull.Value

                    ConnectOledb()
                    UpCmd.ExecuteNonQuery()
                    DisConnectOledb()
                    Try
                        ' The document image is written in a separate update after the first one
                        ' has been applied. If only this one fails, the message is shown and the
                        ' form is not refreshed.
                        Dim UpCmd11 As New OleDbCommand("update " & DFAdvanceTableName & " set DocumentImg=@Image where SerialNo=" & rrRecrordNo & " ", conDBM)
                        Dim IM11 As New MemoryStream()
                        Dim Img11 As Bitmap = New Bitmap(PictureBoxDocument.Image)
                        Img11.Save(IM11, Drawing.Imaging.ImageFormat.Jpeg)
                        Dim Data11() As Byte = IM11.ToArray()
                        UpCmd11.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = Data11
                        ConnectOledb()
                        UpCmd11.ExecuteNonQuery()
                        DisConnectOledb()
                    Catch ex As Exception
                        MessageBox.Show("Failed to upload Document Image" & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                    'This Fucntion for Show Updating Confaiemation
                    MsgBox("Update Successfully")
                    'This function for updating Records Count
                    Call CountRecords()
                    'This function show to the current record
                    ShowDataAdvance(IndexAdvance)
                Catch ex As Exception
                    MessageBox.Show("Udating Error Found ! " & vbCrLf & ex.Message)
                End Try
            Else
                'Msg is visible for Document upload
                System.Windows.Forms.MessageBox.Show("Advance document not uploaded " & vbCrLf & " please upload the Advance Approval document")
            End If
        Else
            ' Save outside new or edit mode only plays the Hand sound.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    'This Fucntion for Image Path
    Private Sub PictureBoxDocument_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDocument.MouseDoubleClick
        ' A document picture can be chosen only while adding or editing. The previous picture is
        ' disposed before the new bitmap replaces it, and a file that cannot be read as an image
        ' leaves the old one in place.
        If EditModeAdvance Or NewModeAdvance Then
            Dim OFD As New OpenFileDialog
            OFD.Title = "Browse Picture"
            OFD.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
            ' The dialog's file name box is prefilled with LiveStaffName.
            OFD.FileName = LiveStaffName

            If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Try
                Dim bm As Bitmap = New Bitmap(OFD.FileName)
                If Not IsNothing(PictureBoxDocument.Image) Then
                    PictureBoxDocument.Image.Dispose()
                End If
                PictureBoxDocument.Image = bm
            Catch ex As Exception
                MsgBox("Not a valid image file.")
            End Try

        End If
    End Sub

    'Key Down for enter Press
    Private Sub txtAdvanceAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdvanceAmount.KeyDown
        ' Enter and Tab both format the amount to three decimals before moving on; 25 becomes
        ' 25.000.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtAdvanceAmount.Text.Length > 0 Then
                txtAdvanceAmount.Text = Format(Val(txtAdvanceAmount.Text), "0.000")
            End If
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Tab Then
            e.SuppressKeyPress = True
            If txtAdvanceAmount.Text.Length > 0 Then
                txtAdvanceAmount.Text = Format(Val(txtAdvanceAmount.Text), "0.000")
            End If
            SendKeys.Send("{tab}")
        End If
    End Sub

    'Key Down for Advance Datetime picker
    Private Sub dtpAdvanceDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpAdvanceDate.KeyDown
        ' Enter moves focus to the next control, so keyboard entry flows through the fields.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    'Doc Image Background workder
    Private Sub BackgroundWorkerDoc_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerDoc.DoWork
        ' Follows the same pattern as the staff-image worker, but is keyed by the record's
        ' SerialNo, which is concatenated into the SQL as an integer.
        Dim conSource As OleDbConnection = Nothing
        Try
            Dim Command As OleDbCommand
            Dim Reader As OleDbDataReader
            Dim Mstream As System.IO.MemoryStream
            Dim binaryData() As Byte
            Dim userImage As Image
            RDocImg = Nothing
            Dim DocKey As Int32 = CInt(e.Argument)
            conSource = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                            "Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; " & _
                                            "Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            conSource.Open()
            Command = New OleDbCommand("select [SerialNo],[DocumentImg] from " & DFAdvanceTableName _
                                        & " where SerialNo=" & DocKey & "", conSource)
            Reader = Command.ExecuteReader()
            Reader.Read()
            binaryData = DirectCast(Reader("DocumentImg"), Byte())
            Mstream = New IO.MemoryStream(binaryData)
            userImage = Image.FromStream(Mstream, True)
            RDocImg = userImage
            ' Returning the key lets the completion handler ignore a document that belongs to a
            ' record no longer shown.
            e.Result = DocKey
            conSource.Close()
        Catch ex As Exception
            RDocImg = Nothing
        Finally
            If conSource IsNot Nothing Then
                conSource.Close()
            End If
        End Try
    End Sub

    'clear doc image background Worker
    Private Sub BackgroundWorkerDoc_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerDoc.RunWorkerCompleted
        Try
            ' Shown only if the serial still matches and the form is not adding a record, so a
            ' late load cannot overwrite a document the user is attaching.
            If rrRecrordNo.Equals(e.Result) And Not NewModeAdvance Then
                PictureBoxDocument.Image = RDocImg
            End If
        Catch ex As Exception
            RDocImg = Nothing
            PictureBoxDocument.Image = Nothing
        End Try
    End Sub

    'This Fucntion for Stop the image
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        ' Counts ImgTime down once per tick, so from 10 the workers start on the eleventh tick,
        ' and the count is reset for the next record.
        If ImgTime > 0 Then
            ImgTime = ImgTime - 1
        Else
            TimerWait.Stop()
            ImgTime = 10
            ' No record images are loaded into a new entry.
            If NewModeAdvance Then
                Exit Sub
            End If
            ' A worker still busy from an earlier record is not started again yet. Its picture
            ' box is emptied and the timer waits another round before trying again.
            If BackgroundWorkerStaffImage.IsBusy Then
                TimerWait.Start()
                Rimage = Nothing
                PictureBoxStaffImage.Image = Nothing
            Else
                ' The staff worker gets the ID text and the document worker the serial key,
                ' matching what each completion handler compares against.
                BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)
            End If
            If BackgroundWorkerDoc.IsBusy Then
                TimerWait.Start()
                RDocImg = Nothing
                PictureBoxDocument.Image = Nothing
            Else
                BackgroundWorkerDoc.RunWorkerAsync(rrRecrordNo)
            End If
        End If
    End Sub

    'KeyPress for number inly
    Private Sub txtAdvanceAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdvanceAmount.KeyPress
        Dim decimalSeparatorText As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Allows digits, Backspace and one decimal separator of the current culture. And binds
        ' tighter than Or, so the separator is accepted only while the text has none. With "." as
        ' separator, typing "." into 12.5 is rejected.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or (Asc(e.KeyChar) = Keys.Back) Or ((e.KeyChar) = decimalSeparatorText) _
          And (sender.Text.IndexOf(decimalSeparatorText) = -1))
    End Sub

    'This Function for Key down with ENter
    Private Sub txtApprovedBy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtApprovedBy.KeyDown
        ' Enter moves focus to the next control, like the other entry fields.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Stops itself after one tick. If the form is already visible it is only focused. Otherwise it
    ''' resets to browse mode, loads the cache, shows the last record if there is one, and then
    ''' shows the form.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible Then
            Me.Focus()
        Else

            SearchModeAdvance = False
            EditModeAdvance = False
            OldModeAdvance = True
            NewModeAdvance = False
            'Count all Records
            CountRecords()
            If AdvanceTable.Rows.Count > 0 Then
                IndexAdvance = AdvanceTable.Rows.Count - 1
                ShowDataAdvance(IndexAdvance)
            End If
            Me.Show()
        End If
    End Sub

    'button Deleting Clicking
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' Deletion needs browse mode and a displayed record. It then passes four checks in order:
        ' confirmation, the DeleteRecords setting, a non-empty password and a match with
        ' AdminDeletePass.
        If Not OldModeAdvance Then
            Exit Sub
        End If
        If rrRecrordNo <= 0 Then
            Exit Sub
        End If

        Dim result As DialogResult = New DialogResult
        result = MessageBox.Show("Do you want to Delete this record? " & vbCrLf & "Name : " & txtName.Text, "Confirmation of deletion?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If Not My.Settings.DeleteRecords Then
            MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim ResponseText As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
        ' InputBox returns an empty string when cancelled, which is caught here. The prefilled
        ' hint text is not empty, so leaving it unchanged goes on to the password comparison.
        If ResponseText.Length <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If
        If ResponseText = AdminDeletePass Then
            Try
                Dim DeleteRecord As OleDbCommand = New OleDbCommand("delete from " & DFAdvanceTableName & " " & _
                                                          "where SerialNo=@Va1", _
                                                          conDBM)
                ' The parameter is added with an explicit Integer type holding the displayed
                ' serial key.
                DeleteRecord.Parameters.Add("@Va1", OleDbType.Integer).Value = rrRecrordNo

                ConnectOledb()
                DeleteRecord.ExecuteNonQuery()
                DisConnectOledb()
                ' After deleting, the form returns to browse mode and, when rows remain, jumps to
                ' the last cached row.
                SearchModeAdvance = False
                EditModeAdvance = False
                OldModeAdvance = True
                NewModeAdvance = False
                CountRecords()
                If AdvanceTable.Rows.Count > 0 Then
                    IndexAdvance = AdvanceTable.Rows.Count - 1
                    ShowDataAdvance(IndexAdvance)
                End If
            Catch ex As Exception
                MsgBox("Not Deleted! " & ex.Message)
            End Try

        Else
            MsgBox("Wrong Password")
        End If
    End Sub
End Class

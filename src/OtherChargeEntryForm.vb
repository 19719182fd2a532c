' Windows Forms screen for browsing, searching, adding, editing and deleting per-employee charge
' records in an OleDb table, with a staff photo and a document image for each record. Four Boolean
' mode flags (Old for browsing, Search, New and Edit) decide what almost every button and key
' handler does, and the handlers move the form between these modes. CountRecords caches rows in
' OtherEntryTable. ShowDataOtherEntry fills the fields from the row at IndexOtherEntry, rebuilds
' the employee's list and totals, then starts a countdown timer that launches two background
' workers to load the images. Saving validates the fields and requires a document image, and an
' edit writes the fields and the image in two separate updates keyed on the record number shown.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Imaging

Public Class OtherChargeEntryForm

    ''' <summary>
    ''' Mode flags. Handlers test the whole set together, so exactly one should be True at a time:
    ''' Old means browsing saved records, Search means typing an ID to look one up, New means
    ''' entering a record, and Edit means changing the record shown.
    ''' </summary>
    Private SearchModeOtherEntry, EditModeOtherEntry, OldModeOtherEntry, NewModeOtherEntry As Boolean
    ''' <summary>
    ''' IndexOtherEntry is the zero-based row in OtherEntryTable that the form shows.
    ''' OtherEntryTable is the cached result of CountRecords and is what navigation and the
    ''' Search-mode lookup walk through.
    ''' </summary>
    Private IndexOtherEntry As Integer = 0, OtherEntryTable As New DataTable
    ''' <summary>
    ''' Column 0 of the record shown. It is the key used by the edit updates, by delete and by the
    ''' document-image worker, and 0 means no record is loaded, which blocks delete.
    ''' </summary>
    Private rrRecrordNo As Integer = 0

    ''' <summary>
    ''' Locks the entry controls, including the ID box, for browsing.
    ''' </summary>
    Public Sub ReadOnlyTrue()
        txtIdCardNumber.ReadOnly = True
        dtpOtherEntryDate.Enabled = False
        txtOtherEntryAmount.ReadOnly = True
        txtApprovedBy.ReadOnly = True
        ComboBoxPaidBy.Enabled = False
        txtRemark.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Unlocks every entry control except the ID box. btnNew unlocks the ID separately, so in Edit
    ''' mode the card number stays fixed, and the edit update never writes it.
    ''' </summary>
    Public Sub ReadOnlyfalse()
        dtpOtherEntryDate.Enabled = True
        txtOtherEntryAmount.ReadOnly = False
        txtApprovedBy.ReadOnly = False
        ComboBoxPaidBy.Enabled = True
        txtRemark.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Blanks every field and both pictures, and resets the date picker to today rather than
    ''' leaving it empty.
    ''' </summary>
    Public Sub ClearForm()
        lblSerialNo.Text = Nothing
        txtName.Text = Nothing
        txtIdCardNumber.Text = Nothing
        dtpOtherEntryDate.Value = Today.Date
        txtOtherEntryAmount.Text = Nothing
        txtApprovedBy.Text = Nothing
        PictureBoxStaffImage.Image = Nothing
        PictureBoxDocument.Image = Nothing
        ComboBoxPaidBy.Text = Nothing
        txtRemark.Text = Nothing
    End Sub

    Private Sub OtherChargeEntryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Attaches the form to Home as an MDI child and starts in browse mode. No record is
        ' displayed here; TimerLoadForm_Tick and ShowLastRecord do that.
        Me.MdiParent = Home
        SearchModeOtherEntry = False : EditModeOtherEntry = False : NewModeOtherEntry = False : OldModeOtherEntry = True
        CountRecords()
    End Sub
    ''' <summary>
    ''' Reloads the navigation cache and shows its row count in lblAllSerial, which the navigation
    ''' keys, ShowDataOtherEntry and save use as the record count.
    ''' </summary>
    Public Sub CountRecords()
        Try
            OtherEntryTable.Clear()
            ' Only rows with a positive DeductionAmount are cached, ordered by SerialNo, so
            ' navigation positions count only those rows while the lower grid lists every row for
            ' a card.
            Dim comDS As New OleDbCommand("select * from " & DFOtherChargeTableName & " where DeductionAmount > 0 order by SerialNo ASC", ModuleConnection.conDBM)
            ConnectOledb()
            OtherEntryTable.Load(comDS.ExecuteReader)
            DisConnectOledb()
            lblAllSerial.Text = OtherEntryTable.Rows.Count
        Catch ex As Exception
            System.Media.SystemSounds.Hand.Play()
            OtherEntryTable.Clear()
            lblAllSerial.Text = "0"
            If DoesTableExist(DFOtherChargeTableName) = False Then
                Call CreateNewTableOtherCharge()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The row displayed comes from the IndexOtherEntry field, so callers set that field before
    ''' calling. Showing a record always returns the form to browse mode.
    ''' </summary>
    Public Sub ShowDataOtherEntry(ByVal position As Integer)
        SearchModeOtherEntry = False : EditModeOtherEntry = False : OldModeOtherEntry = True : NewModeOtherEntry = False
        Try
            ' With a count of 0, the else branch clears the form and shows serial 0, which btnEdit
            ' treats as nothing to edit.
            If Val(lblAllSerial.Text) > 0 Then
                ClearForm()
                ' A stale IndexOtherEntry past the end of the cache throws here, and the outer
                ' catch only clears the list and totals.
                rrRecrordNo = OtherEntryTable.Rows(IndexOtherEntry).Item(0).ToString                                            'RecordId
                ' Stored in a value held outside this form and also reused for the name lookup
                ' below.
                DFOtherChargeEntryLiveId = OtherEntryTable.Rows(IndexOtherEntry).Item(1).ToString 'ID Card Number
                txtIdCardNumber.Text = DFOtherChargeEntryLiveId
                dtpOtherEntryDate.Value = Convert.ToDateTime(OtherEntryTable.Rows(IndexOtherEntry).Item(2)) 'Date
                txtOtherEntryAmount.Text = OtherEntryTable.Rows(IndexOtherEntry).Item(3).ToString                               'Amount
                ' Normalises the stored amount to three decimals, e.g. "12.5" becomes "12.500".
                txtOtherEntryAmount.Text = Format(Val(txtOtherEntryAmount.Text), "0.000")
                txtApprovedBy.Text = OtherEntryTable.Rows(IndexOtherEntry).Item(4).ToString                                ' Approved By
                txtRemark.Text = OtherEntryTable.Rows(IndexOtherEntry).Item(5).ToString                                     'Remark
                ComboBoxPaidBy.Text = OtherEntryTable.Rows(IndexOtherEntry).Item(6).ToString                                'Paid By
                ' One-based position shown to the user, e.g. index 0 shows 1.
                lblSerialNo.Text = IndexOtherEntry + 1                                                                      ' Serial Number
                Try
                    ' Looks up the staff name for the card. If no staff row matches, the name
                    ' stays blank and a beep signals it. Errors here are swallowed so the record
                    ' still displays.
                    Dim comBMI As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE (IdCardNumber=@IdCard)", conDBM)
                    comBMI.Parameters.AddWithValue("@IdCard", DFOtherChargeEntryLiveId)
                    Dim TableBMI As New DataTable
                    ConnectOledb()
                    TableBMI.Clear()
                    TableBMI.Load(comBMI.ExecuteReader)
                    DisConnectOledb()
                    If TableBMI.Rows.Count > 0 Then
                        txtIdCardNumber.Text = TableBMI.Rows(0).Item(0).ToString
                        txtName.Text = TableBMI.Rows(0).Item(1).ToString
                    Else
                        txtName.Focus()
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Catch ex As Exception
                End Try

                ' Resets the countdown to 10 ticks before the images are fetched. Moving quickly
                ' between records keeps resetting it, so image loading starts only once the user
                ' stops on a record.
                ImgTime = 10
                TimerWait.Start()
            Else
                ClearForm()
                lblSerialNo.Text = 0
            End If
            ReadOnlyTrue()
            txtOtherEntryAmount.Focus()
            ' Rebuilds the lower grid and totals for the card just shown.
            ShowAllOtherEntryRecords()
        Catch ex As Exception
            Call ClearAllDetails()
        End Try
    End Sub

    Public Sub ClearAllDetails()
        ' Empties the grid and resets the count and the three totals to zero, with the hold total
        ' back to black.
        dgvRecordList.Rows.Clear()
        dgvRecordList.DataSource = Nothing : lblTrnsectionQty.Text = "0 Rows" : lblTotalTook.Text = "0.000" : lblTotalGave.Text = "0.000" : lblTotalHold.Text = "0.000"
        lblTotalHold.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Fills the grid with every charge row for the card in the ID box, or with all rows when the
    ''' box is empty, then totals the positive amounts (Took) and the negative amounts (Gave).
    ''' Unlike CountRecords, this query has no amount filter, so negative rows appear here and count
    ''' toward Gave. Any error leaves the grid and totals as ClearAllDetails set them.
    ''' </summary>
    Public Sub ShowAllOtherEntryRecords()
        Call ClearAllDetails()
        Try
            Dim TblTransection As New DataTable
            If txtIdCardNumber.Text.Length > 0 Then
                Dim comTra As New OleDbCommand("select * from " & DFOtherChargeTableName & " where IdCardNumber=@IdCard order by SerialNo ASC", conDBM)
                comTra.Parameters.AddWithValue("@IdCard", txtIdCardNumber.Text)
                TblTransection.Clear() : ConnectOledb()
                TblTransection.Load(comTra.ExecuteReader)
            Else
                Dim comTra As New OleDbCommand("select * from " & DFOtherChargeTableName & " order by SerialNo ASC", conDBM)
                TblTransection.Clear() : ConnectOledb()
                TblTransection.Load(comTra.ExecuteReader)
            End If
            DisConnectOledb()
            If TblTransection.Rows.Count > 0 Then
                For ir As Integer = 0 To TblTransection.Rows.Count - 1
                    dgvRecordList.Rows.Add()
                    ' Grid cell 5 holds the amount, and the totals below read it from there rather
                    ' than from the table.
                    dgvRecordList.Rows(ir).Cells(0).Value = TblTransection.Rows(ir).Item(1)  ' IdCardNumber
                    dgvRecordList.Rows(ir).Cells(1).Value = TblTransection.Rows(ir).Item(2)  ' Date
                    dgvRecordList.Rows(ir).Cells(2).Value = TblTransection.Rows(ir).Item(4)  'Approved by
                    dgvRecordList.Rows(ir).Cells(3).Value = TblTransection.Rows(ir).Item(5)  'Remark
                    dgvRecordList.Rows(ir).Cells(4).Value = TblTransection.Rows(ir).Item(6)  'PaidBy
                    dgvRecordList.Rows(ir).Cells(5).Value = TblTransection.Rows(ir).Item(3)  'Amount
                Next
                lblTrnsectionQty.Text = dgvRecordList.RowCount & " Rows" : Dim TookbalanceAmt As Double = 0, TookAmt As Double
                ' Sums only positive amounts. Math.Abs below does not change this sum, which is
                ' already non-negative.
                For intRow As Integer = 0 To dgvRecordList.RowCount - 1 'Total Took
                    TookAmt = dgvRecordList.Rows(intRow).Cells(5).Value
                    If TookAmt > 0 Then
                        TookbalanceAmt += TookAmt
                    End If
                Next
                lblTotalTook.Text = Math.Abs(TookbalanceAmt)
                lblTotalTook.Text = Format(Val(lblTotalTook.Text), "0.000")
                Dim GavebalanceAmt As Double = 0, GaveAmt As Double
                ' Sums only negative amounts, then takes the absolute value. For example, -20 and
                ' -5 give 25.000.
                For intRow As Integer = 0 To dgvRecordList.RowCount - 1 'Total Gave
                    GaveAmt = dgvRecordList.Rows(intRow).Cells(5).Value
                    If GaveAmt < 0 Then
                        GavebalanceAmt += GaveAmt
                    End If
                Next
                lblTotalGave.Text = Math.Abs(GavebalanceAmt)
                lblTotalGave.Text = Format(Val(lblTotalGave.Text), "0.000")
                ' Hold is Gave minus Took. With rows 50 and -20: Took 50.000, Gave 20.000, Hold
                ' -30.000 in black. It turns red only when Gave exceeds Took.
                lblTotalHold.Text = Val(lblTotalGave.Text) - Val(lblTotalTook.Text)
                lblTotalHold.Text = Format(Val(lblTotalHold.Text), "0.000")
                If Val(lblTotalHold.Text) > 0 Then
                    lblTotalHold.ForeColor = Color.Red
                Else
                    lblTotalHold.ForeColor = Color.Black
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread with the card number as its argument and opens its own connection
    ''' built from the settings values instead of using conDBM. It hands the decoded photo back
    ''' through the Rimage field.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Dim RootOS As String
        Try
            Rimage = Nothing
            ' Echoes the argument into the result before anything can fail, so the completion
            ' handler can still tell which card this run was for.
            e.Result = e.Argument
            Using ConString As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
                ConString.Open()
                RootOS = "select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=@IdCard"
                Dim cbBMI As New OleDbCommand(RootOS, ConString)
                cbBMI.Parameters.AddWithValue("@IdCard", CStr(e.Argument))
                Dim rd As OleDbDataReader = cbBMI.ExecuteReader()
                ' When no row matches, Read returns False and the cast below throws. A null image
                ' column also throws. Both cases end with Rimage as Nothing.
                rd.Read()
                Dim imageData As Byte() = DirectCast(rd("StaffImg"), Byte())
                Dim cdc As New MemoryStream(imageData)
                Dim backImage As Image = Image.FromStream(cdc, True)
                Rimage = backImage
                ConString.Close()
            End Using
        Catch ex As Exception
            Rimage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Applies the photo only if the ID box still holds the card this run was started for. This
    ''' drops a result that arrives after the user has moved on.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            If CStr(e.Result) = txtIdCardNumber.Text Then PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing : PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Enter behaves differently by mode. In Search it loads the card's latest cached record. In
    ''' New it shows the card's history and warns about an outstanding balance. In every other mode
    ''' it moves to the next control. Green text, set by TextChanged, is the signal that the card
    ''' exists.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If EditModeOtherEntry = False And OldModeOtherEntry = False And SearchModeOtherEntry = True And NewModeOtherEntry = False Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Exit Sub
                ElseIf txtIdCardNumber.ForeColor = Color.Green Then
                    If OtherEntryTable.Rows.Count > 0 Then
                        Try
                            Dim RecordId_1 As Integer = 0, IdCard As String, IDnddm As Integer = 0, FoundId As Boolean = False
                            ' Scans the cache for the matching card and keeps the row with the
                            ' highest column-0 value. For example, matches with 3 and 7 pick 7.
                            ' Only values above 0 can be selected.
                            For inID As Integer = 0 To OtherEntryTable.Rows.Count - 1
                                IdCard = OtherEntryTable.Rows(inID).Item(1).ToString()
                                If IdCard = Convert.ToString(txtIdCardNumber.Text) Then
                                    IDnddm = Convert.ToInt32(OtherEntryTable.Rows(inID).Item(0))
                                    If IDnddm > RecordId_1 Then
                                        RecordId_1 = Convert.ToInt32(OtherEntryTable.Rows(inID).Item(0))
                                        IndexOtherEntry = inID
                                        FoundId = True
                                    End If
                                End If
                            Next
                            If FoundId = True Then
                                ' Showing the record switches the form back to browse mode.
                                ShowDataOtherEntry(IndexOtherEntry)
                            Else
                                MsgBox("No Records found for this Employee!")
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("MisMatch2 : " & ex.Message)
                            Exit Sub
                        End Try
                    Else
                        ' Reached when the positive-amount cache is empty, even if the table holds
                        ' other rows.
                        MsgBox("The database was found to be empty!")
                    End If
                Else
                    MsgBox("Wrong Id Card Number!")
                    txtIdCardNumber.Focus()
                End If
            Else
            End If

        ElseIf EditModeOtherEntry = False And OldModeOtherEntry = False And SearchModeOtherEntry = False And NewModeOtherEntry = True Then
            If e.KeyCode = Keys.Enter Then
                If txtIdCardNumber.ForeColor = Color.Green Then
                    ' Refreshes the list and totals for this card before the balance check reads
                    ' lblTotalHold.
                    Call ShowAllOtherEntryRecords()
                    If lblTotalHold.Text.Length > 0 Then
                        ' A negative hold means Took exceeds Gave. For example, Took 50 and Gave
                        ' 20 give -30.000, which triggers the warning.
                        If Val(lblTotalHold.Text) < 0 Then
                            MessageBox.Show("This employee has an old outstanding amount of : " & Format(Val(lblTotalHold.Text), "0.000") & "", "The old OtherEntry payment has not been completed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                    e.SuppressKeyPress = True : SendKeys.Send("{TAB}")
                Else
                    MsgBox("Wrong Id Card Number!")
                    txtIdCardNumber.Focus()
                End If
            Else
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Colours the ID box as the user types: green when the card exists in the staff records table,
    ''' red when it does not, and black when the box is empty. The KeyDown handler relies on green.
    ''' Because And binds tighter than Or, this runs in Search mode or whenever NewModeOtherEntry is
    ''' True. Each keystroke reloads every card number from the staff table.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As System.EventArgs) Handles txtIdCardNumber.TextChanged
        Try
            If EditModeOtherEntry = False And OldModeOtherEntry = False And SearchModeOtherEntry = True Or NewModeOtherEntry = True Then
                If txtIdCardNumber.Text.Length > 0 Then
                    Dim CardId As String = txtIdCardNumber.Text.ToString()
                    Dim CommandLad As New System.Data.OleDb.OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " ", conDBM)
                    Dim TableMxy As New DataTable
                    TableMxy.Clear()
                    ConnectOledb()
                    TableMxy.Load(CommandLad.ExecuteReader)
                    DisConnectOledb()
                    Dim ISMatch As Boolean = False
                    If TableMxy.Rows.Count > 0 Then
                        Dim ExitCardNo As String = Nothing
                        For intR As Integer = 0 To TableMxy.Rows.Count - 1
                            ExitCardNo = Nothing
                            ExitCardNo = TableMxy.Rows(intR).Item(0).ToString
                            If ExitCardNo = CardId Then
                                ISMatch = True
                                Exit For
                            End If
                            ISMatch = False
                        Next
                        If ISMatch = True Then
                            txtIdCardNumber.ForeColor = Color.Green
                            Try
                                ' Fills in the staff name for the matched card. Lookup errors are
                                ' ignored, and the colour is already set by this point.
                                Dim comBMI As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE (IdCardNumber=@IdCard)", conDBM)
                                comBMI.Parameters.AddWithValue("@IdCard", txtIdCardNumber.Text)
                                Dim TableExitCard As New DataTable
                                ConnectOledb()
                                TableExitCard.Clear()
                                TableExitCard.Load(comBMI.ExecuteReader)
                                DisConnectOledb()
                                If TableExitCard.Rows.Count > 0 Then
                                    txtName.Text = TableExitCard.Rows(0).Item(1).ToString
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
            MsgBox("Match Id Color Error Found ! " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Form-wide shortcuts: Escape, F6 search, F8 edit, F9 new, F10 save, F12 and Delete for
    ''' delete, and Shift+F/L/B/N for first, last, back and next.
    ''' </summary>
    Private Sub OtherChargeEntryForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' In browse mode Escape closes the form. In Search it redisplays the current record.
            ' The third test groups as (Edit=True with Search and Old False) Or New=True and
            ' routes to Cancel, which asks for confirmation.
            If EditModeOtherEntry = False And NewModeOtherEntry = False And SearchModeOtherEntry = False And OldModeOtherEntry = True Then
                Me.Close()
            ElseIf EditModeOtherEntry = False And NewModeOtherEntry = False And SearchModeOtherEntry = True And OldModeOtherEntry = False Then
                Call ShowDataOtherEntry(IndexOtherEntry)
            ElseIf SearchModeOtherEntry = False And OldModeOtherEntry = False And EditModeOtherEntry = True Or NewModeOtherEntry = True Then
                btnCancel.PerformClick()
            End If
        End If

        'Search By F6
        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True : btnSearch.PerformClick()
        End If

        'Edit by F8
        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True : btnEdit.PerformClick()
        End If

        'New by F9
        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True : btnNew.PerformClick()
        End If

        'Save by F10
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True : btnSave.PerformClick()
        End If

        'Delete by F12
        If e.KeyCode = Keys.F12 Then
            e.SuppressKeyPress = True : btnDelete.PerformClick()
        End If

        'Delete by Delete key
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True : btnDelete.PerformClick()
        End If

        ' Each navigation key reloads the cache first so its bounds match the current count. It
        ' beeps instead of moving when not browsing, when there are no records, or when already at
        ' that end.
        If e.KeyCode = Keys.F AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherEntry = True Then
                Call CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexOtherEntry > 0 Then
                        IndexOtherEntry = 0 : Call ShowDataOtherEntry(IndexOtherEntry)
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
        If e.KeyCode = Keys.L AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherEntry = True Then
                Call CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    ' The last valid index is count - 1. For example, 5 records give index 4.
                    If IndexOtherEntry < Val(lblAllSerial.Text) - 1 Then
                        IndexOtherEntry = Val(lblAllSerial.Text) - 1 : Call ShowDataOtherEntry(IndexOtherEntry)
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
        If e.KeyCode = Keys.B AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherEntry = True Then
                Call CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexOtherEntry > 0 Then
                        IndexOtherEntry = IndexOtherEntry - 1 : Call ShowDataOtherEntry(IndexOtherEntry)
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
        If e.KeyCode = Keys.N AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeOtherEntry = True Then
                Call CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexOtherEntry < Val(lblAllSerial.Text) - 1 Then
                        IndexOtherEntry = IndexOtherEntry + 1 : Call ShowDataOtherEntry(IndexOtherEntry)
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

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        ' Only allowed from browse mode. It clears the form, unlocks the ID box for typing, and
        ' lists all rows because the ID box is now empty.
        If EditModeOtherEntry = False And NewModeOtherEntry = False And SearchModeOtherEntry = False And OldModeOtherEntry = True Then
            OldModeOtherEntry = False : EditModeOtherEntry = False : SearchModeOtherEntry = True : NewModeOtherEntry = False
            Call ClearForm()
            txtIdCardNumber.Enabled = True : txtIdCardNumber.ReadOnly = False : txtIdCardNumber.Focus()
            Call ShowAllOtherEntryRecords()
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        ' Requires a displayed record, which means a serial above 0. The approver box is filled
        ' with the logged-in admin, although save stores the login name plus a timestamp rather
        ' than this text.
        If EditModeOtherEntry = False And SearchModeOtherEntry = False And OldModeOtherEntry = True And NewModeOtherEntry = False Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    OldModeOtherEntry = False : EditModeOtherEntry = True : SearchModeOtherEntry = False : NewModeOtherEntry = False
                    Call ReadOnlyfalse()
                    txtApprovedBy.Text = AdminLoginName
                    txtOtherEntryAmount.Focus()
                Else
                    MessageBox.Show("Please add the first record!", " OtherEntry records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        ' Grouped as (Edit=False And New=False And Search=True) Or Old=True, so a new entry can
        ' start from Search or from browse mode.
        If EditModeOtherEntry = False And NewModeOtherEntry = False And SearchModeOtherEntry = True Or OldModeOtherEntry = True Then
            EditModeOtherEntry = False : NewModeOtherEntry = True : OldModeOtherEntry = False : SearchModeOtherEntry = False
            Call ClearForm()
            Call ReadOnlyfalse()
            txtIdCardNumber.Focus()
            txtIdCardNumber.ReadOnly = False
            txtApprovedBy.Text = AdminLoginName
            lblSerialNo.Text = Nothing
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Edit and New ask for confirmation before discarding input. Search returns to browsing
    ''' without asking. Both paths redisplay the record at IndexOtherEntry.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        If EditModeOtherEntry = True Or NewModeOtherEntry = True Then
            Dim reply As DialogResult
            reply = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If reply = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            EditModeOtherEntry = False : NewModeOtherEntry = False : OldModeOtherEntry = True : SearchModeOtherEntry = False
            Call ClearForm()
            Call ShowDataOtherEntry(IndexOtherEntry)
        Else
            If SearchModeOtherEntry = True Then
                EditModeOtherEntry = False : NewModeOtherEntry = False : OldModeOtherEntry = True : SearchModeOtherEntry = False
                Call ShowDataOtherEntry(IndexOtherEntry)
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both branches share the same field checks. New inserts a row, Edit updates the row whose key
    ''' is rrRecrordNo, and any other mode only plays the error sound.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If EditModeOtherEntry = False And NewModeOtherEntry = True And SearchModeOtherEntry = False And OldModeOtherEntry = False Then
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus() : Exit Sub
            ElseIf txtOtherEntryAmount.Text.Length < 1 Then
                MessageBox.Show("Please Enter OtherEntry Amount!")
                txtOtherEntryAmount.Focus() : Exit Sub
            ElseIf Val(txtOtherEntryAmount.Text) < 1 Then
                MessageBox.Show("Please Enter OtherEntry Amount!")
                txtOtherEntryAmount.Focus() : Exit Sub
            ElseIf txtApprovedBy.Text.Length < 1 Then
                MessageBox.Show("Approved By Empty!")
                txtApprovedBy.Focus() : Exit Sub
            ElseIf txtRemark.Text.Length < 1 Then
                MessageBox.Show("Transaction Remark Empty Found!")
                txtRemark.Focus() : Exit Sub
            ElseIf ComboBoxPaidBy.Text.Length < 1 Then
                MessageBox.Show("Please Paid By!")
                ComboBoxPaidBy.Focus() : Exit Sub
            End If
            ' A document image is required. Without one, nothing is written.
            If PictureBoxDocument.Image IsNot Nothing Then
                Dim IdCard As String = txtIdCardNumber.Text.ToString()
                Dim CommandmtX As New System.Data.OleDb.OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=@IdCard ", conDBM)
                CommandmtX.Parameters.AddWithValue("@IdCard", IdCard)
                ConnectOledb() : Dim TabknX As New DataTable
                TabknX.Clear()
                TabknX.Load(CommandmtX.ExecuteReader)
                DisConnectOledb()
                ' The card must match exactly one staff record. Both zero matches and duplicate
                ' matches are refused.
                If TabknX.Rows.Count <> 1 Then
                    MessageBox.Show("This ID number is invalid!" & ControlChars.NewLine & "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Try
                    Dim UnidcmX As New OleDbCommand("insert into " & DFOtherChargeTableName & " (IdCardNumber, DeductionDate, DeductionAmount, ApprovedBy, Remark, PaidBy, DocumentImg) values (@va1, @va2, @va3, @va4, @va5, @va6, @va7) ", conDBM)
                    ' OleDb matches parameters to placeholders by position, so the order of these
                    ' Add calls must follow the column list. The value assigned after each
                    ' AddWithValue is what gets sent.
                    UnidcmX.Parameters.AddWithValue("@va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                    UnidcmX.Parameters.AddWithValue("@va2", OleDbType.DBDate).Value = dtpOtherEntryDate.Value.Date
                    UnidcmX.Parameters.AddWithValue("@va3", OleDbType.Double).Value = Convert.ToDouble(txtOtherEntryAmount.Text)
                    ' ApprovedBy stores the logged-in name joined to the current date and time,
                    ' not the approver textbox.
                    UnidcmX.Parameters.AddWithValue("@va4", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                    UnidcmX.Parameters.AddWithValue("@va5", OleDbType.VarChar).Value = txtRemark.Text
                    UnidcmX.Parameters.AddWithValue("@va6", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                    Dim mstu As New MemoryStream
                    ' Copies the displayed image into a new Bitmap and encodes it as JPEG,
                    ' whatever format was loaded.
                    Using newBitmap As New Bitmap(PictureBoxDocument.Image)
                        newBitmap.Save(mstu, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End Using
                    Dim bty() As Byte = mstu.ToArray
                    ' This is the seventh parameter added, so by position it fills the DocumentImg
                    ' placeholder.
                    UnidcmX.Parameters.Add("@va6", OleDbType.VarBinary).Value = bty
                    ConnectOledb() : UnidcmX.ExecuteNonQuery() : DisConnectOledb()
                    MsgBox("Saved Successfully")
                    Call CountRecords()
                    ' Jumps to the last cached row, which is the new record when it has the
                    ' highest SerialNo and a positive amount.
                    IndexOtherEntry = Val(lblAllSerial.Text) - 1
                    Call ShowDataOtherEntry(IndexOtherEntry)
                Catch ex As Exception
                    MessageBox.Show("OtherEntry has already been Added on this date" & vbNewLine & ex.Message, "This staff is being expanded again", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                MessageBox.Show("The increase document was not uploaded " & vbNewLine & " please upload the increase document")
            End If
        ElseIf EditModeOtherEntry = True And NewModeOtherEntry = False And SearchModeOtherEntry = False And OldModeOtherEntry = False Then
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus() : Exit Sub
            ElseIf txtOtherEntryAmount.Text.Length < 1 Then
                MessageBox.Show("Please Enter OtherEntry Amount!")
                txtOtherEntryAmount.Focus() : Exit Sub
            ElseIf Val(txtOtherEntryAmount.Text) < 1 Then
                MessageBox.Show("Please Enter OtherEntry Amount!")
                txtOtherEntryAmount.Focus() : Exit Sub
            ElseIf txtApprovedBy.Text.Length < 1 Then
                MessageBox.Show("Approved By Empty!")
                txtApprovedBy.Focus() : Exit Sub
            ElseIf txtRemark.Text.Length < 1 Then
                MessageBox.Show("Transaction Remark Empty Found!")
                txtRemark.Focus() : Exit Sub
            ElseIf ComboBoxPaidBy.Text.Length < 1 Then
                MessageBox.Show("Please Paid By!")
                ComboBoxPaidBy.Focus() : Exit Sub
            End If
            ' Updates the shared current-card value before writing.
            DFOtherChargeEntryLiveId = txtIdCardNumber.Text
            If PictureBoxDocument.Image IsNot Nothing Then
                Try
                    ' The first update writes every field except the image. The card number is
                    ' never changed, and the record key is concatenated into the SQL from
                    ' rrRecrordNo.
                    Dim UpdIncome As New OleDbCommand("update " & DFOtherChargeTableName & " set DeductionDate=@AdDate, DeductionAmount=@AdAmt, ApprovedBy=@ApprovedBy, Remark=@Remark, PaidBy=@PaidBy where SerialNo=" & rrRecrordNo & " ", conDBM)
                    UpdIncome.Parameters.AddWithValue("@AdDate", OleDbType.DBDate).Value = dtpOtherEntryDate.Value.Date
                    UpdIncome.Parameters.AddWithValue("@AdAmt", OleDbType.Double).Value = Convert.ToDouble(txtOtherEntryAmount.Text)
                    UpdIncome.Parameters.AddWithValue("@ApprovedBy", OleDbType.VarChar).Value = AdminLoginName & " | " & Now
                    UpdIncome.Parameters.AddWithValue("@Remark", OleDbType.VarChar).Value = txtRemark.Text
                    UpdIncome.Parameters.AddWithValue("@PaidBy", OleDbType.VarChar).Value = ComboBoxPaidBy.Text
                    UpdIncome.Parameters.AddWithValue("@DocImg", OleDbType.VarBinary).Value = DBNull.Value
                    ConnectOledb() : UpdIncome.ExecuteNonQuery() : DisConnectOledb()
                    Try
                        ' The image is written in a second update after the first has already run,
                        ' so a failure here leaves the new field values saved with the old image
                        ' and skips the refresh.
                        Dim UpdDoc As New OleDbCommand("update " & DFOtherChargeTableName & " set DocumentImg=@Image where SerialNo=" & rrRecrordNo & " ", conDBM)
                        Dim ms8 As New MemoryStream
                        Using newBitmap As New Bitmap(PictureBoxDocument.Image)
                            newBitmap.Save(ms8, System.Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                        Dim D8t() As Byte = ms8.ToArray
                        UpdDoc.Parameters.AddWithValue("@Image", OleDbType.VarBinary).Value = D8t
                        ConnectOledb() : UpdDoc.ExecuteNonQuery() : DisConnectOledb()
                    Catch ex As Exception
                        MessageBox.Show("Failed to upload Document Image" & vbNewLine & ex.Message) : Exit Sub
                    End Try
                    MsgBox("Update Successfully")
                    Call CountRecords()
                    ' Redisplays the same index after reloading, which returns the form to browse
                    ' mode.
                    Call ShowDataOtherEntry(IndexOtherEntry)
                Catch ex As Exception
                    MessageBox.Show("Udating Error Found ! " & vbNewLine & ex.Message)
                End Try
            Else
                MessageBox.Show("The increase document was not uploaded " & vbNewLine & " please upload the increase document")
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Only in Edit or New mode, double-clicking loads an image file into the document picture. The
    ''' previous image is disposed only after the new file has loaded successfully, so a bad file
    ''' leaves the old image in place.
    ''' </summary>
    Private Sub PictureBoxDocument_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDocument.MouseDoubleClick
        If EditModeOtherEntry = True Or NewModeOtherEntry = True Then
            Dim newBro As New OpenFileDialog()
            newBro.Title = "Browse Picture"
            newBro.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG)|*.BMP;*.JPG;*.GIF;*.PNG;*.JPEG"
            newBro.FileName = LiveStaffName
            If newBro.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Try
                Dim nb8m As New System.Drawing.Bitmap(newBro.FileName)
                If Not (IsNothing(PictureBoxDocument.Image)) Then
                    PictureBoxDocument.Image.Dispose()
                End If
                PictureBoxDocument.Image = nb8m
            Catch
                MsgBox("Not a valid image file.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter and Tab both reformat the amount through AmountText, then move focus on by sending a
    ''' Tab.
    ''' </summary>
    Private Sub txtOtherEntryAmount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtOtherEntryAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtOtherEntryAmount.Text.Length > 0 Then
                txtOtherEntryAmount.Text = AmountText(txtOtherEntryAmount.Text)
            End If
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Tab Then
            e.SuppressKeyPress = True
            If txtOtherEntryAmount.Text.Length > 0 Then
                txtOtherEntryAmount.Text = AmountText(txtOtherEntryAmount.Text)
            End If
            SendKeys.Send("{tab}")
        End If
    End Sub
    Private Sub dtpOtherEntryDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpOtherEntryDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True : SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Worker-thread counterpart of the staff-photo loader. It takes the record key as its argument
    ''' and returns the decoded document through RDocImg, which is Nothing when the row or image is
    ''' missing or fails to decode.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerDoc.DoWork
        Dim RootOS As String
        Try
            RDocImg = Nothing
            e.Result = e.Argument
            Using ConString As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
                ConString.Open()
                RootOS = "select [SerialNo],[DocumentImg] from " & DFOtherChargeTableName & " where SerialNo=" & CInt(e.Argument) & ""
                Dim cbBMI As New OleDbCommand(RootOS, ConString)
                Dim rd As OleDbDataReader = cbBMI.ExecuteReader()
                rd.Read()
                Dim imageData As Byte() = DirectCast(rd("DocumentImg"), Byte())
                Dim cdc As New MemoryStream(imageData)
                Dim backImage As Image = Image.FromStream(cdc, True)
                RDocImg = backImage
                ConString.Close()
            End Using
        Catch ex As Exception
            RDocImg = Nothing
        End Try
    End Sub

    Private Sub BackgroundWorkerDoc_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerDoc.RunWorkerCompleted
        Try
            ' Applies the document only if the form still shows the record it was requested for.
            If CInt(e.Result) = rrRecrordNo Then PictureBoxDocument.Image = RDocImg
        Catch ex As Exception
            RDocImg = Nothing : PictureBoxDocument.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Countdown consumed by TimerWait_Tick. 10 ticks elapse after the last ShowDataOtherEntry
    ''' before the image workers start.
    ''' </summary>
    Dim ImgTime As Integer = 10
    ''' <summary>
    ''' Images handed from the DoWork handlers to their completion handlers.
    ''' </summary>
    Dim Rimage As System.Drawing.Image, RDocImg As System.Drawing.Image
    Private Sub TimerWait_Tick(sender As Object, e As System.EventArgs) Handles TimerWait.Tick
        ' Counts down to zero, then stops the timer once, resets the count and starts both loaders
        ' for the current card and record.
        If ImgTime > 0 Then
            ImgTime = ImgTime - 1
        Else
            TimerWait.Stop() : ImgTime = 10
            ' A worker still running from an earlier request is not restarted. Its picture is
            ' cleared instead.
            If BackgroundWorkerStaffImage.IsBusy Then
                BackgroundWorkerStaffImage.Dispose() : Rimage = Nothing : PictureBoxStaffImage.Image = Nothing
            Else
                PictureBoxStaffImage.Image = Nothing : BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)
            End If
            If BackgroundWorkerDoc.IsBusy Then
                BackgroundWorkerDoc.Dispose() : RDocImg = Nothing : PictureBoxDocument.Image = Nothing
            Else
                PictureBoxDocument.Image = Nothing : BackgroundWorkerDoc.RunWorkerAsync(rrRecrordNo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the cache and shows its last row. With an empty cache it does nothing, leaving the
    ''' form as it was.
    ''' </summary>
    Public Sub ShowLastRecord()
        Call CountRecords()
        If lblAllSerial.Text.Length > 0 Then
            If Val(lblAllSerial.Text) > 0 Then
                IndexOtherEntry = Val(lblAllSerial.Text) - 1 : Call ShowDataOtherEntry(IndexOtherEntry)
            End If
        End If
    End Sub

    Private Sub txtOtherEntryAmount_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOtherEntryAmount.KeyPress
        'Allow only digits, backspace and a single decimal separator
        Dim Res As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' And binds tighter than Or, so a key passes if it is a digit, a backspace, or the
        ' culture's decimal separator when the box has none yet. For example, with "12.5" a second
        ' "." is rejected.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or e.KeyChar = Res And sender.Text().IndexOf(Res) = -1)
    End Sub

    Private Sub txtApprovedBy_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtApprovedBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True : SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a grid row looks up that row's card. From browse mode it first enters
    ''' Search, which clears the form. Setting the text triggers the colour check, and the sent
    ''' Enter runs the Search lookup in txtIdCardNumber_KeyDown. In New or Edit it only beeps.
    ''' </summary>
    Private Sub dgvRecordList_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dgvRecordList.MouseDoubleClick
        If EditModeOtherEntry = False And NewModeOtherEntry = False Then
            If dgvRecordList.RowCount > 0 Then
                Dim testId As String : testId = dgvRecordList.SelectedRows(0).Cells(0).Value
                If OldModeOtherEntry = True Then
                    btnSearch.PerformClick() : txtIdCardNumber.Focus() : txtIdCardNumber.Text = testId
                Else
                    txtIdCardNumber.Focus() : txtIdCardNumber.Text = testId
                End If
                SendKeys.Send("{ENTER}")
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' One-shot startup. If the form is already visible it only takes focus; otherwise it joins
    ''' Home, enters browse mode, shows the last record, then displays itself.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As System.EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop() : If Me.Visible = True Then : Me.Focus() : Exit Sub
        End If
        Me.MdiParent = Home
        SearchModeOtherEntry = False : EditModeOtherEntry = False : NewModeOtherEntry = False : OldModeOtherEntry = True
        Call CountRecords()
        If OtherEntryTable.Rows.Count > 0 Then
            IndexOtherEntry = OtherEntryTable.Rows.Count - 1 : Call ShowDataOtherEntry(IndexOtherEntry)
        End If
        Me.Show()
    End Sub

    ''' <summary>
    ''' Delete works only in browse mode with a loaded record. It then needs a Yes, the
    ''' DeleteRecords setting switched on, and a password equal to AdminDeletePass. InputBox returns
    ''' an empty string on Cancel, which ends with a beep.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If Not OldModeOtherEntry = True Then
        ElseIf Not rrRecrordNo > 0 Then
        Else
            Dim reply As DialogResult = MessageBox.Show("Do you want to Delete this record? " & vbNewLine & "Name : " & txtName.Text, "Confirmation of deletion?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If reply = DialogResult.No Then Exit Sub
            If Not My.Settings.DeleteRecords = True Then
                MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            Else
                Dim variableX As String = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
                If variableX.Length <= 0 Then
                    System.Media.SystemSounds.Beep.Play() : Exit Sub
                Else
                    If variableX = AdminDeletePass Then
                        Try
                            Dim SxDel As New OleDbCommand("delete from " & DFOtherChargeTableName & " where SerialNo=@Va1", conDBM)
                            SxDel.Parameters.Add("@Va1", OleDbType.Integer).Value = rrRecrordNo
                            ConnectOledb()
                            SxDel.ExecuteNonQuery()
                            DisConnectOledb()
                            SearchModeOtherEntry = False : EditModeOtherEntry = False : OldModeOtherEntry = True : NewModeOtherEntry = False
                            ' After deleting, the form reloads the cache and shows the last
                            ' remaining record, if any.
                            CountRecords()
                            If OtherEntryTable.Rows.Count > 0 Then
                                IndexOtherEntry = OtherEntryTable.Rows.Count - 1 : Call ShowDataOtherEntry(IndexOtherEntry)
                            End If
                        Catch ex As Exception
                            MsgBox("Not Deleted! " & ex.Message) : Exit Sub
                        End Try
                    Else
                        MsgBox("Wrong Password")
                    End If
                End If
            End If
        End If
    End Sub

End Class

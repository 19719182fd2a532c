' A form that lists salary increment records filtered by an id card prefix and a date range, and
' can copy the list to the clipboard. LoadRecords queries the increment table into iListTable and
' then fills the grid row by row, looking up each staff name in the staff table with a second
' query. Both queries use the shared connection conDBM, opened with ConnectOledb and closed with
' DisConnectOledb around each use. The form's startup timer, the retrieve button, the Enter key
' and both date pickers all end in LoadRecords.
Imports System.Data.OleDb

Public Class SalaryIncrementList

    ''' <summary>
    ''' Holds the latest query result and is reused by every load, so it is cleared before each new
    ''' query.
    ''' </summary>
    Dim iListTable As New DataTable
    Sub LoadRecords()
        ' Emptying the table and the grid first means a failed query leaves nothing from the
        ' previous load behind.
        iListTable.Clear()
        dgvIList.Rows.Clear()
        dgvIList.DataSource = Nothing
        GroupBoxRowsQty.Text = "Rows : " & dgvIList.Rows.Count
        Try
            ' OleDb matches parameters by position, so the three AddWithValue calls must stay in
            ' the same order as @IdCard, @Dt1 and @Dt2 in the text.
            Dim IListCmd As New OleDbCommand("select SerialNo,IdCardNumber,IncrementDate,IncrementAmount,Remark from " & DFIncrementSalaryTableName & " where IdCardNumber like @IdCard and IncrementDate between @Dt1 and @Dt2 ", conDBM)
            ' The trailing % turns the box into a prefix match: "12" matches "123" and "1299", and
            ' an empty box matches every id card.
            IListCmd.Parameters.AddWithValue("@IdCard", txtIdCard.Text & "%")
            ' Setting Value replaces the object passed to AddWithValue, so the parameter carries
            ' only the picker's date, with its time part dropped.
            IListCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value() = DTPFromDate.Value.Date
            IListCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value() = dtpToDate.Value.Date
            ConnectOledb()
            iListTable.Load(IListCmd.ExecuteReader)
            DisConnectOledb()

            If iListTable.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To iListTable.Rows.Count - 1 Step 1
                    ' Grid row i is filled from table row i, which depends on the grid having been
                    ' emptied at the start.
                    dgvIList.Rows.Add()
                    dgvIList.Rows(i).Cells(0).Value = iListTable.Rows(i).Item(0)
                    dgvIList.Rows(i).Cells(1).Value = iListTable.Rows(i).Item(1)
                    ' Runs one extra query per listed row; a missing or failing lookup leaves the
                    ' name blank and still keeps the row.
                    Try '// Identifying the StaffName from Staff Record using IdCard
                        ConnectOledb()

                        Dim stfNameCmd As New OleDbCommand("select IdCardNumber,StaffName from " & DFRecordsTblName & " where IdCardNumber=@IdCard", conDBM)
                        stfNameCmd.Parameters.AddWithValue("@IdCard", iListTable.Rows(i).Item(1))
                        Dim stfNameRdr As OleDbDataReader
                        stfNameRdr = stfNameCmd.ExecuteReader
                        ' Read moves to the first matching staff record; if several share the id
                        ' card, only the first name is shown.
                        stfNameRdr.Read()

                        If stfNameRdr.HasRows Then
                            dgvIList.Rows(i).Cells(2).Value = stfNameRdr("StaffName")
                        Else
                            dgvIList.Rows(i).Cells(2).Value = ""
                        End If

                        DisConnectOledb()
                    Catch ex As Exception
                        dgvIList.Rows(i).Cells(2).Value = ""
                        DisConnectOledb()
                    End Try

                    ' Grid column 2 holds the staff name, so the date, amount and remark each sit
                    ' one column to the right of their place in the query.
                    dgvIList.Rows(i).Cells(3).Value = iListTable.Rows(i).Item(2)
                    dgvIList.Rows(i).Cells(4).Value = iListTable.Rows(i).Item(3)
                    dgvIList.Rows(i).Cells(5).Value = iListTable.Rows(i).Item(4)
                Next
                GroupBoxRowsQty.Text = "Rows : " & dgvIList.Rows.Count
            Else
                iListTable.Clear()
                dgvIList.Rows.Clear()
                dgvIList.DataSource = Nothing
                GroupBoxRowsQty.Text = "Rows : " & dgvIList.Rows.Count
            End If

        Catch ex As Exception
            ' Any failure clears the whole list, but the row count label keeps its earlier text.
            iListTable.Clear()
            dgvIList.Rows.Clear()
            dgvIList.DataSource = Nothing
            System.Media.SystemSounds.Hand.Play()
            MsgBox("Record Loading Error : " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' The timer is stopped first so this setup runs only once.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()

        LoadRecords()

        Try
            ' Auto mode is switched on before the dates are assigned, so the ValueChanged handlers
            ' snap the range, and each assignment also reloads the list.
            DtAutoSet.Checked = True
            dtpToDate.Format = DateTimePickerFormat.Custom
            dtpToDate.CustomFormat = "dd/MM/yyyy"
            DTPFromDate.Format = DateTimePickerFormat.Custom
            DTPFromDate.CustomFormat = "dd/MM/yyyy"

            dtpToDate.Value = LastDayOfMonth(Today.Date)
            DTPFromDate.Value = FirstDayOfMonth(dtpToDate.Value)

        Catch ex As Exception
            System.Media.SystemSounds.Hand.Play()
            MsgBox("Date Format Error : " & ex.Message)
        End Try
        Show()
        Dim iListToolTip As New System.Windows.Forms.ToolTip
        iListToolTip.Show("Double click to copy data.", dgvIList)
    End Sub

    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        LoadRecords()
    End Sub

    ''' <summary>
    ''' SuppressKeyPress stops the Enter key from reaching the text box after the reload starts.
    ''' </summary>
    Private Sub txtIdCard_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCard.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            LoadRecords()
        End If
    End Sub

    ''' <summary>
    ''' With a filter typed, the first Escape clears it and a second Escape closes the form.
    ''' </summary>
    Private Sub SalaryIncrementList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If txtIdCard.Text.Length <= 0 Then
                Me.Close()
            Else
                txtIdCard.Text = Nothing
                txtIdCard.Focus()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub dtpToDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpToDate.ValueChanged
        ' Assigning Value inside this handler raises ValueChanged again, and each pass calls
        ' LoadRecords, so one change can load the list several times.
        If DtAutoSet.Checked = True Then
            Try
                dtpToDate.MinDate = Convert.ToDateTime("01/01/2018")
                Dim dt As DateTime
                dt = dtpToDate.Value.Date
                dtpToDate.Value = LastDayOfMonth(dt)
                DTPFromDate.Value = FirstDayOfMonth(dtpToDate.Value)
            Catch ex As Exception
            End Try
        Else
            Try
                ' In manual mode the end date may not fall before the start date; if setting the
                ' minimum throws, the end date is moved to the start date.
                dtpToDate.MinDate = DTPFromDate.Value.Date
            Catch ex As Exception
                dtpToDate.Value = DTPFromDate.Value.Date
            End Try
        End If
        LoadRecords()
    End Sub

    Private Sub DTPFromDate_ValueChanged(sender As Object, e As EventArgs) Handles DTPFromDate.ValueChanged
        If DtAutoSet.Checked = True Then
            Try
                DTPFromDate.MaxDate = Convert.ToDateTime("01/01/2100")
                Dim dt As DateTime
                dt = DTPFromDate.Value
                dt.AddMonths(-1)
                dtpToDate.Value = LastDayOfMonth(dt)
                DTPFromDate.Value = FirstDayOfMonth(dtpToDate.Value)
            Catch ex As Exception
            End Try
        Else
            Try
                ' In manual mode the start date may not fall after the end date; if setting the
                ' maximum throws, the start date is moved to the end date.
                DTPFromDate.MaxDate = dtpToDate.Value
            Catch ex As Exception
                DTPFromDate.Value = dtpToDate.Value
            End Try
        End If
        LoadRecords()
    End Sub


    Private Sub lblCopy_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblCopy.MouseDoubleClick

        Dim dgvCopy As System.Windows.Forms.DialogResult

        If dgvIList.RowCount > 0 Then
            dgvCopy = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dgvCopy = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Try
                ' Header text is included, the form is disabled and every cell is selected only
                ' while the copy runs, and those settings are then restored.
                dgvIList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                Enabled = False
                dgvIList.MultiSelect = True
                dgvIList.SelectAll()

                My.Computer.Clipboard.SetDataObject(dgvIList.GetClipboardContent())
                dgvIList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                dgvIList.MultiSelect = False
                Enabled = True
                System.Media.SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Catch ex As Exception
                MsgBox(ex.Message)
                Enabled = True
                dgvIList.MultiSelect = False
            End Try
        Else
            ' With an empty grid nothing is copied and only a warning sound plays.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

End Class

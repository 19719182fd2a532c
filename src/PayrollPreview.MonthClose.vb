' Finishes the payroll preview once its background load completes, and controls closing a month.
' The completion handler compares the ID cards in the slip grid with active employee records,
' totals cash, card and deduction amounts into labels, and copies the collected errors into the
' two visible error lists. Only after that does it enable the close button. ProssesingChecking
' looks for a month marker in the processing table to decide whether the month is already posted.
' btnMonthClose_Click refuses to close while checks fail, then inserts the markers and reruns
' ProssesingChecking.
Imports System.Data.OleDb
Partial Public Class PayrollPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each summary block has its own Try, so a failure in one does not stop the others or the
    ''' final enabling of btnMonthClose.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerDoc.RunWorkerCompleted

        lblTotalRows.Text = dgvSlipShow.RowCount

        Try
            Dim dtIdCart As New DataTable
            dtIdCart.Clear()
            Dim comboIdScard As New ComboBox
            comboIdScard.Items.Clear()
            ' Every active record is loaded only so that its row count becomes the expected staff
            ' total shown in lblTotalActiveStaffs.
            Dim dataAdapIdCa = New OleDbCommand("select IdCardNumber, Present from " & DFRecordsTblName & " where Present='Active' ", PayRollCOnnecntion)
            dtIdCart.Load(dataAdapIdCa.ExecuteReader)

            ' Each grid row's ID card in column 1 is queried on its own, and a row with no active
            ' match becomes a hard error that blocks closing. Example: 10 grid rows, of which 9
            ' match, against 11 active records gives 9 and 11, and the close is refused with a
            ' difference of 2.
            For I = 0 To dgvSlipShow.RowCount - 1
                Dim QueryStatementName = "select IdCardNumber, Present from " & DFRecordsTblName & " where IdCardNumber=? And Present='Active' "
                Dim dataAdap As New OleDbCommand(QueryStatementName, PayRollCOnnecntion)
                dataAdap.Parameters.AddWithValue("?", Convert.ToString(dgvSlipShow.Rows(I).Cells(1).Value))
                Dim rdrA As OleDbDataReader = dataAdap.ExecuteReader
                rdrA.Read()
                If rdrA.HasRows = True Then
                    'EMployee Exists
                    comboIdScard.Items.Add(dgvSlipShow.Rows(I).Cells(1).Value)
                Else

                    'NoEmployeee
                    ErorrComboHard.Items.Add(dgvSlipShow.Rows(I).Cells(1).Value & " | Inactive employee's attendance found")

                End If
            Next

            ' comboIdScard serves only as a counter of matched rows, so an ID that appears twice
            ' in the grid is counted twice.
            lblShowActiveStaffs.Text = comboIdScard.Items.Count
            lblTotalActiveStaffs.Text = dtIdCart.Rows.Count
        Catch exx As Exception
            lblShowActiveStaffs.Text = 0
            lblTotalActiveStaffs.Text = 0
            ' The zero counts would pass the month close check, so the failure is a hard error.
            ErorrComboHard.Items.Add("Active staff check | " & exx.Message)
        End Try

        Try
            ' If closing the connection throws, the handler returns here, so the totals stay unset
            ' and btnMonthClose stays disabled.
            PayRollCOnnecntion.Close()
        Catch ex As Exception
            Exit Sub
        End Try

        Dim PaidInCash As Double = 0
        Dim PaidInCard As Double = 0
        Try
            For I = 0 To dgvSlipShow.RowCount - 1

                ' Column 7 holds the pay mode. Only the exact text "CASH" counts as cash, and any
                ' other value, including an empty cell, adds the column 32 amount to card.
                Dim StrPaidModeCol As String = dgvSlipShow.Rows(I).Cells(7).Value
                Select Case StrPaidModeCol
                           'Cash
                    Case "CASH"
                        PaidInCash = PaidInCash + Convert.ToDouble(dgvSlipShow.Rows(I).Cells(32).Value)
                    Case Else
                        PaidInCard = PaidInCard + Convert.ToDouble(dgvSlipShow.Rows(I).Cells(32).Value)
                End Select


            Next
            lblCashPaid.Text = PaidInCash
            ' Round-trips through Val and Format to show three decimals, for example 1234.5
            ' becomes "1234.500".
            lblCashPaid.Text = Format(Val(lblCashPaid.Text), "0.000")

            lblCardPaid.Text = PaidInCard
            lblCardPaid.Text = Format(Val(lblCardPaid.Text), "0.000")

            lblSubTotalAmt.Text = PaidInCash + PaidInCard
            lblSubTotalAmt.Text = Format(Val(lblSubTotalAmt.Text), "0.000")
        Catch ex As Exception
            lblCashPaid.Text = "0.000"
            lblCardPaid.Text = "0.000"
            lblSubTotalAmt.Text = "0.000"
        End Try

        Dim QACutAmount As Double = 0
        Dim QOtherAllowance As Double = 0
        Try
            For ROw = 0 To dgvSlipShow.RowCount - 1
                ' Columns 25 and 29 are summed with their signs and shown as magnitudes, for
                ' example -150 and -25.5 display as "175.500".
                QACutAmount = QACutAmount + Convert.ToDouble(dgvSlipShow.Rows(ROw).Cells(25).Value)
                QOtherAllowance = QOtherAllowance + Convert.ToDouble(dgvSlipShow.Rows(ROw).Cells(29).Value)
            Next
            lblAdvCutAmt.Text = Math.Abs(QACutAmount)
            lblAdvCutAmt.Text = Format(Val(lblAdvCutAmt.Text), "0.000")

            lblOthChrCutAmt.Text = Math.Abs(QOtherAllowance)
            lblOthChrCutAmt.Text = Format(Val(lblOthChrCutAmt.Text), "0.000")
        Catch ex As Exception
            lblAdvCutAmt.Text = "0.000"
            lblOthChrCutAmt.Text = "0.000"
        End Try

        Try
            ErorrComboOptional.Refresh()
            ' btnMonthClose_Click reads the visible lists filled here, not ErorrComboOptional or
            ' ErorrComboHard, and each list drops open when it is not empty.
            For EO = 0 To ErorrComboOptional.Items.Count - 1
                ComboBoxErrorNormal.Items.Add(ErorrComboOptional.Items(EO).ToString)
            Next
            If ComboBoxErrorNormal.Items.Count > 0 Then ComboBoxErrorNormal.DroppedDown = True

            ErorrComboHard.Refresh()
            For EO = 0 To ErorrComboHard.Items.Count - 1
                ComboBoxErrorHard.Items.Add(ErorrComboHard.Items(EO).ToString)
            Next
            If ComboBoxErrorHard.Items.Count > 0 Then ComboBoxErrorHard.DroppedDown = True
        Catch ex As Exception
            ' If copying fails, the visible hard list is emptied.
            ComboBoxErrorHard.Items.Clear()
        End Try

        ' In this code the button is enabled only here, so a close cannot start before the counts
        ' and error lists are in place.
        btnMonthClose.Enabled = True

    End Sub

    ''' <summary>
    ''' Sets PostedMonth and the visibility of btnMonthClose from the markers stored in the
    ''' processing table.
    ''' </summary>
    Public Sub ProssesingChecking()

        ' On the first run the table is created with a unique ProcessDataName, and the month is
        ' reported as unposted without a query because the new table is empty. If creation throws,
        ' the code falls through to the query.
        If doesTableExist(DFProsessingTable) = False Then
            Try
                Dim prosesafdTable = "CREATE TABLE " & DFProsessingTable & " ( ProcessDataName varchar(30) CONSTRAINT ProcessDataName UNIQUE)"
                ConnectOledb()
                Dim dataTabl As OleDbCommand = New OleDbCommand(prosesafdTable, conDBM)
                dataTabl.ExecuteNonQuery()
                dataTabl.Dispose()
                DisConnectOledb()
                PostedMonth = False
                Exit Sub

            Catch ex As Exception
            End Try
        End If

        Try
            ' The marker is "PayRoll" followed by the month name and the year, with no separators.
            ' It must match the text that btnMonthClose_Click inserts.
            Dim CurentMoth = "PayRoll" & MonthName(dtpMonthYear.Value.Month) & dtpMonthYear.Value.Year
            Dim QueryStatementName = "select * from " & DFProsessingTable & " where ProcessDataName=?"
            Dim dataAdap As New OleDbCommand(QueryStatementName, conDBM)
            dataAdap.Parameters.AddWithValue("?", CurentMoth)
            ConnectOledb()
            Dim rdrA As OleDbDataReader = dataAdap.ExecuteReader
            rdrA.Read()
            If rdrA.HasRows = True Then
                PostedMonth = True
                btnMonthClose.Visible = False
            Else
                PostedMonth = False
                btnMonthClose.Visible = True
            End If

            DisConnectOledb()
        Catch ex As Exception
            ' A failed lookup treats the month as posted but leaves the button's visibility as it
            ' was.
            PostedMonth = True
        End Try

    End Sub

    Private Sub btnMonthClose_Click(sender As Object, e As EventArgs) Handles btnMonthClose.Click

        ' The checks run in order: an empty grid, hard errors, optional errors (which the user may
        ' accept), then the active staff count match.
        If dgvSlipShow.RowCount <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If

        If ComboBoxErrorHard.Items.Count > 0 Then
            System.Media.SystemSounds.Beep.Play()
            ComboBoxErrorHard.DroppedDown = True
            Exit Sub
        End If

        If ComboBoxErrorNormal.Items.Count > 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(ComboBoxErrorNormal.Items.Count & " Error Found !" & vbCrLf & " Do you Continue ?", "Worning Message", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If answer = System.Windows.Forms.DialogResult.No Then
                ComboBoxErrorNormal.DroppedDown = True
                Exit Sub
            End If
        End If

        ' The counts are compared through Val of the label text, so the zeros written after a
        ' failed staff check compare as equal.
        If Not Val(lblShowActiveStaffs.Text) = Val(lblTotalActiveStaffs.Text) Then
            System.Media.SystemSounds.Beep.Play()
            MessageBox.Show("Total active employees : " & Val(lblTotalActiveStaffs.Text) & vbCrLf & _
                            "Total attendance found!: " & Val(lblShowActiveStaffs.Text) & vbCrLf & _
                            "Total Different Found! : " & Val(lblTotalActiveStaffs.Text) - Val(lblShowActiveStaffs.Text) & vbCrLf & _
                            "Attendance does not match with active employees," & vbCrLf & "please check attendance details and deactivate inactive employees", "Payroll Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Closing records the payroll marker and the month's attendance table name, which
            ' AttendanceForm.ApprovalStatusChecking reads to show the month as "Posted".
            Try
                ' One command is reused for both markers, and its parameters are cleared each time
                ' so that only one value binds to the single placeholder. Because of the UNIQUE
                ' constraint, a repeated marker throws; the message is shown and any remaining
                ' insert is skipped.
                Dim postCommand As New OleDbCommand("insert into " & DFProsessingTable & " (ProcessDataName) values (?)", conDBM)
                ConnectOledb()
                For Each processName In {"PayRoll" & MonthName(dtpMonthYear.Value.Month) & dtpMonthYear.Value.Year, tblAttendanceMontsName}
                    postCommand.Parameters.Clear()
                    postCommand.Parameters.AddWithValue("?", processName)
                    postCommand.ExecuteNonQuery()
                Next
                DisConnectOledb()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Re-reads the markers so the button hides once the payroll marker exists.
            ProssesingChecking()
        End If

    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from reaching the text box, and the search runs
            ' through btnRetreive instead.
            e.SuppressKeyPress = True
            btnRetreive.PerformClick()
        End If
    End Sub

    Private Sub txtIdCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdCard.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnRetreive.PerformClick()
        End If
    End Sub

End Class

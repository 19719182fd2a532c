''' <summary>
''' Shows one staff member's advance records, filtered by the ID card number that the load handler
''' copies from StaffMoreInfo. LoadRecords reads the matching rows into a DataTable and fills the
''' grid. It totals the amounts and colors each row and the total label by sign. LoadRecords runs on
''' load, can run again once per start of TimerLoadForm, and is Public so other code can refresh it.
''' Escape triggers the close button. The copy button puts the whole grid, with headers, on the
''' clipboard.
''' </summary>
Public Class BioAdvance

    Private Sub BioAdvance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblStaffIdCardNo.Text = StaffMoreInfo.lblIdCard.Text
        lblStaffName.Text = StaffMoreInfo.lblName.Text
        LoadRecords()
    End Sub

    Public Sub LoadRecords()
        Try
            dgvRecords.Rows.Clear()
            Dim cmd As OleDb.OleDbCommand
            Dim dt As DataTable
            Dim sum As Double = 0
            dt = New DataTable
            ' OleDb binds the ? placeholder by position, so the "@IdCardNumber" name below is only
            ' a label. Ascending date order puts the oldest advance first.
            cmd = New OleDb.OleDbCommand("select IdCardNumber, AdvanceDate, AdvanceAmount, PaidBy from " & ModuleIds.DFAdvanceTableName & " where IdCardNumber=? order by AdvanceDate ASC", ModuleConnection.conDBM)
            cmd.Parameters.AddWithValue("@IdCardNumber", lblStaffIdCardNo.Text)
            ConnectOledb()
            ' DataTable.Load reads every row before returning, so the connection can be closed
            ' right after.
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()
            If dt.Rows.Count > 0 Then
                ' Grid row i matches table row i only because the grid was cleared at the start.
                ' IdCardNumber is skipped, and date, amount and PaidBy go to cells 0 to 2.
                For i As Integer = 0 To dt.Rows.Count - 1
                    dgvRecords.Rows.Add()
                    dgvRecords.Rows(i).Cells(0).Value = Convert.ToDateTime(dt.Rows(i).Item(1))
                    sum = sum + Convert.ToDouble(dt.Rows(i).Item(2))
                    dgvRecords.Rows(i).Cells(1).Value = Convert.ToDouble(dt.Rows(i).Item(2))
                    ' A zero amount is not positive, so it is shown in lime.
                    If Convert.ToDouble(dt.Rows(i).Item(2)) > 0 Then dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Yellow Else dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Lime
                    dgvRecords.Rows(i).Cells(2).Value = Convert.ToString(dt.Rows(i).Item(3))
                Next
                ' Amounts 50 and -20.5 sum to 29.5, shown as "29.500 OMR" in yellow.
                lblAccessAmt.Text = Format(Val(sum), "0.000") & " OMR"
                If sum = 0 Then
                    lblAccessAmt.ForeColor = Color.Black
                    lblAccsessinfo.ForeColor = Color.Black
                ElseIf sum > 0 Then
                    lblAccessAmt.ForeColor = Color.Yellow
                    lblAccsessinfo.ForeColor = Color.Yellow
                Else
                    lblAccessAmt.ForeColor = Color.Lime
                    lblAccsessinfo.ForeColor = Color.Lime
                End If
            Else
                ' With no rows the total uses MintCream, unlike the black used when rows exist but
                ' sum to zero.
                dgvRecords.Rows.Clear()
                lblAccessAmt.Text = "0.000 OMR"
                lblAccessAmt.ForeColor = Color.MintCream
                lblAccsessinfo.ForeColor = Color.MintCream
            End If
        Catch ex As Exception
            ' Any failure, such as a null date or amount, leaves an empty grid and a zero total
            ' and shows the error message.
            dgvRecords.Rows.Clear()
            lblAccessAmt.Text = "0.000 OMR"
            lblAccessAmt.ForeColor = Color.MintCream
            lblAccsessinfo.ForeColor = Color.MintCream
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopping first makes each Start of the timer cause a single reload.
        TimerLoadForm.Stop()
        LoadRecords()
    End Sub

    Private Sub BioAdvance_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            btnClose.PerformClick()
        End If
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If dgvRecords.RowCount > 0 Then
            Dim DResult As New DialogResult
            DResult = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DResult = Windows.Forms.DialogResult.No Then Exit Sub
            Try
                ' MultiSelect is enabled only so SelectAll can take every cell. Both settings are
                ' turned back afterwards so the grid cannot be copied or multi-selected by hand.
                dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                Me.Enabled = False
                dgvRecords.MultiSelect = True
                dgvRecords.SelectAll()
                My.Computer.Clipboard.SetDataObject((Me.dgvRecords.GetClipboardContent()))
                dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                dgvRecords.MultiSelect = False
                Me.Enabled = True
                Call System.Media.SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Enabled = True
                dgvRecords.MultiSelect = False
            End Try
        Else
            ' An empty grid only gives an error beep.
            Call System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
End Class

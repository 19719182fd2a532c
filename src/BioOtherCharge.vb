' Shows one staff member's other-charge records in a grid, using the ID card number and name
' already shown on the StaffMoreInfo form. LoadRecords queries the table named by
' DFOtherChargeTableName through conDBM and fills the grid oldest first. It also adds up the
' amounts into a total label, colouring positive values yellow and the rest lime. The same load
' can run again from a one-shot timer. The grid can be copied with its headers to the clipboard,
' and Escape closes the form.
Imports System.Data.OleDb
Public Class BioOtherCharge
    Private Sub BioOtherCharge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The ID label must be filled before LoadRecords runs, because the query parameter is read
        ' from it.
        lblStaffIdCardNo.Text = StaffMoreInfo.lblIdCard.Text
        lblStaffName.Text = StaffMoreInfo.lblName.Text
        LoadRecords()
    End Sub
    Sub LoadRecords()
        Try
            dgvRecords.Rows.Clear()
            Dim dt As New DataTable
            ' OleDb binds ? placeholders by position, so the name given to the parameter below is
            ' not matched; only its order counts.
            Dim adp As New OleDbCommand("select IdCardNumber, DeductionDate, DeductionAmount, PaidBy, Remark from " & DFOtherChargeTableName & " where IdCardNumber=? order by DeductionDate ASC", conDBM)
            adp.Parameters.AddWithValue("@IdCardNumber", lblStaffIdCardNo.Text)
            ' The connection is open only around the read; dt.Load consumes the whole reader
            ' before DisConnectOledb runs.
            Call ConnectOledb()
            dt.Load(adp.ExecuteReader)
            Call DisConnectOledb()
            If (dt.Rows.Count > 0) Then
                Dim TotalOtherCharge As Double = 0
                For i = 0 To dt.Rows.Count - 1
                    ' The grid was cleared first and rows are added in order, so grid row i always
                    ' matches data row i.
                    dgvRecords.Rows.Add()
                    dgvRecords.Rows(i).Cells(0).Value = CDate(dt.Rows(i).Item(1))

                    TotalOtherCharge += CDbl(dt.Rows(i).Item(2))

                    dgvRecords.Rows(i).Cells(1).Value = CDbl(dt.Rows(i).Item(2))
                    ' An amount of zero falls into the Else branch and shows lime, while a zero
                    ' total below shows black.
                    If CDbl(dt.Rows(i).Item(2)) > 0 Then
                        dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Yellow
                    Else
                        dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Lime
                    End If
                    dgvRecords.Rows(i).Cells(2).Value = Convert.ToString(dt.Rows(i).Item(3))
                    dgvRecords.Rows(i).Cells(3).Value = Convert.ToString(dt.Rows(i).Item(4))
                Next

                ' For example, amounts 5.5 and -2 give a total of 3.5, shown as "3.500 OMR" in
                ' yellow.
                lblAccessAmt.Text = Format(Val(TotalOtherCharge), "0.000") & " OMR"

                If TotalOtherCharge = 0 Then
                    lblAccessAmt.ForeColor = Color.Black
                    lblAccsessinfo.ForeColor = Color.Black
                ElseIf TotalOtherCharge > 0 Then
                    lblAccessAmt.ForeColor = Color.Yellow
                    lblAccsessinfo.ForeColor = Color.Yellow
                Else
                    lblAccessAmt.ForeColor = Color.Lime
                    lblAccsessinfo.ForeColor = Color.Lime
                End If
            Else
                dgvRecords.Rows.Clear()
                lblAccessAmt.Text = "0.000 OMR"
                lblAccessAmt.ForeColor = Color.MintCream
                lblAccsessinfo.ForeColor = Color.MintCream
            End If

        Catch ex As Exception
            ' Any failure, such as a value that CDate or CDbl cannot convert, leaves the grid
            ' empty and the total in its no-records state before the message appears.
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
        ' Stopping the timer first makes each start of the timer cause exactly one reload.
        TimerLoadForm.Stop()
        LoadRecords()
    End Sub

    Private Sub BioOtherCharge_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' SuppressKeyPress keeps Escape from reaching the focused control, and closing goes
            ' through btnClose so both paths share one handler.
            e.SuppressKeyPress = True
            btnClose.PerformClick()
        End If
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If dgvRecords.RowCount > 0 Then
            Dim response As System.Windows.Forms.DialogResult
            response = DialogResult.None
            response = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If response = DialogResult.No Then
                Exit Sub
            Else

                Try
                    ' Header text is included only for this copy, and copy mode is set to Disable
                    ' again once the content is on the clipboard.
                    dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                    Me.Enabled = False
                    dgvRecords.MultiSelect = True
                    dgvRecords.SelectAll()
                    My.Computer.Clipboard.SetDataObject(dgvRecords.GetClipboardContent())
                    dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                    dgvRecords.MultiSelect = False
                    Me.Enabled = True
                    System.Media.SystemSounds.Exclamation.Play()
                    MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Me.Enabled = True
                    dgvRecords.MultiSelect = False
                End Try
            End If
        Else
            ' When the grid is empty, only the system Hand sound plays and no dialog is shown.
            Call System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
End Class

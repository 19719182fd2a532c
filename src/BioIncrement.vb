''' <summary>
''' Shows one staff member's salary increment history, taking the ID card number and name from the
''' StaffMoreInfo labels when the form loads. LoadRecords queries the increment table by the ID card
''' number held in the label, fills the grid in date order and colours each row and the total by the
''' amount's sign. Each timer tick stops the timer and reloads once. Escape goes through the close
''' button. Copy places the whole grid, with headers, on the clipboard.
''' </summary>
Public Class BioIncrement
    Private Sub BioIncrement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblStaffIdCardNo.Text = StaffMoreInfo.lblIdCard.Text
        lblStaffName.Text = StaffMoreInfo.lblName.Text

        LoadRecords()
    End Sub
    Sub LoadRecords()
        Try
            dgvRecords.Rows.Clear()
            Dim dt As New DataTable
            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand _
                ("select IdCardNumber, IncrementDate, IncrementAmount, Remark, ApprovedBy from " & DFIncrementSalaryTableName & " where IdCardNumber=? order by IncrementDate ASC", conDBM)
            ' OleDb binds "?" parameters by position, so this single value fills the one
            ' placeholder; the ID label must already be set, as Load does before calling here.
            cmd.Parameters.AddWithValue("?", lblStaffIdCardNo.Text)
            ConnectOledb()
            ' DataTable.Load copies the rows out of the reader, so the connection can be closed
            ' straight after.
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()

            If dt.Rows.Count > 0 Then
                Dim TotalAmnts As Double = 0
                For i As Integer = 0 To dt.Rows.Count - 1

                    ' Grid row i lines up with table row i only because the grid was cleared at
                    ' the top of this method.
                    dgvRecords.Rows.Add()
                    dgvRecords.Rows(i).Cells(0).Value = Convert.ToDateTime(dt.Rows(i).Item(1))
                    TotalAmnts = TotalAmnts + Convert.ToDouble(dt.Rows(i).Item(2))
                    dgvRecords.Rows(i).Cells(1).Value = Convert.ToDouble(dt.Rows(i).Item(2))
                    ' Positive increments show yellow; zero or negative ones show lime.
                    If Convert.ToDouble(dt.Rows(i).Item(2)) > 0 Then
                        dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Yellow
                    Else
                        dgvRecords.Rows(i).DefaultCellStyle.ForeColor = Color.Lime
                    End If

                    dgvRecords.Rows(i).Cells(2).Value = Convert.ToString(dt.Rows(i).Item(3))
                    dgvRecords.Rows(i).Cells(3).Value = Convert.ToString(dt.Rows(i).Item(4))
                Next

                ' For example, amounts 12.5 and -2.25 sum to 10.25 and display as "10.250 OMR".
                lblAccessAmt.Text = Format(Val(TotalAmnts), "0.000") & " OMR"

                ' A zero total is black, positive is yellow and negative is lime; MintCream is
                ' kept for the no-rows and error cases.
                If TotalAmnts = 0 Then
                    lblAccessAmt.ForeColor = Color.Black
                    lblAccsessinfo.ForeColor = Color.Black
                ElseIf TotalAmnts > 0 Then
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
            ' Resets to the same state as an empty result, then shows the error text.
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
        ' Stopping first means one tick gives exactly one reload.
        TimerLoadForm.Stop()
        Call LoadRecords()
    End Sub
    'KEY PRESS -ESC-
    Private Sub BioAdvance_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            btnClose.PerformClick()
        End If
    End Sub
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If dgvRecords.RowCount > 0 Then
            Dim result As DialogResult
            result = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then Exit Sub
            Try
                ' GetClipboardContent returns nothing while the copy mode is Disable, so it is
                ' switched on only for this copy. The form is disabled meanwhile so no input
                ' interrupts the selection.
                Me.dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                Me.Enabled = False
                Me.dgvRecords.MultiSelect = True
                Me.dgvRecords.SelectAll()
                My.Computer.Clipboard.SetDataObject(Me.dgvRecords.GetClipboardContent())
                Me.dgvRecords.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                Me.dgvRecords.MultiSelect = False
                Me.Enabled = True
                System.Media.SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
                Enabled = True
                Me.dgvRecords.MultiSelect = False
            End Try
        Else
            ' With no rows there is nothing to copy, so it only beeps.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
End Class

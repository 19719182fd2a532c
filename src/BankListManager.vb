Imports System.Data.OleDb

Public Class BankListManager

    Private DtTable As New DataTable
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopped first so the load runs only once. The form is shown after the data is in place.
        TimerLoadForm.Stop()
        dgvList.DataSource = Nothing
        CountRecords()
        Show()
    End Sub

    Sub CountRecords()
        Try
            ' Clear keeps the same bound table and its columns, and Load refills it.
            DtTable.Clear()
            Dim cmd As OleDbCommand = New OleDbCommand("select * from " & DFBankTableName & " order by BankName ASC", conDBM)
            ConnectOledb()
            DtTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            GroupBoxQty.Text = "Rows : " & DtTable.Rows.Count
            dgvList.DataSource = DtTable
        Catch ex As Exception
            dgvList.DataSource = Nothing
            GroupBoxQty.Text = "Rows : 0"
            ' On any load failure the table is created if it is missing. The grid stays empty
            ' until the next reload.
            If (doesTableExist(DFBankTableName)) = False Then
                CreateNewTableBankName()
            End If
        End Try
    End Sub

    Private Sub txtBankName_TextChanged(sender As Object, e As EventArgs) Handles txtBankName.TextChanged
        FilterRecords()
    End Sub

    Sub FilterRecords()
        ' An empty box shows the full list.
        If txtBankName.Text.Length <= 0 Then
            CountRecords()
            Exit Sub
        End If
        Try
            DtTable.Clear()
            Dim cmd As OleDbCommand = New OleDbCommand("select * from " & DFBankTableName & " where " & "BankName like @Filter " & "order by BankName ASC", conDBM)
            ' Prefix match: typing HD searches for HD%. OleDb binds parameters by position, not by
            ' name. The box is upper-case only and at most 30 characters.
            cmd.Parameters.AddWithValue("@Filter", txtBankName.Text & "%")
            ConnectOledb()
            DtTable.Load(cmd.ExecuteReader)
            DisConnectOledb()
            GroupBoxQty.Text = "Rows : " & DtTable.Rows.Count
            dgvList.DataSource = DtTable
        Catch ex As Exception
            dgvList.DataSource = Nothing
            GroupBoxQty.Text = "Rows : 0"
        End Try
    End Sub

    Private Sub txtBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBankName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtBankName.Text.Length > 0 Then
                Dim newBankName As String = txtBankName.Text
                ' This local table hides the form's DtTable, so the duplicate check leaves the
                ' grid's data alone.
                Dim DtTable As New DataTable
                Try
                    DtTable.Clear()
                    Dim cmd As OleDbCommand = New OleDbCommand("select * from " & DFBankTableName & " where BankName=@BankName", conDBM)
                    cmd.Parameters.AddWithValue("@BankName", newBankName)
                    ConnectOledb()
                    DtTable.Load(cmd.ExecuteReader)
                    DisConnectOledb()
                Catch ex As Exception
                End Try
                ' If the lookup throws, the table stays empty and the insert is still tried.
                If DtTable.Rows.Count > 0 Then
                    System.Media.SystemSounds.Beep.Play()
                Else
                    Try
                        Dim sql = "insert into " & DFBankTableName & " (BankName) values (@Va1)"
                        Dim cmd As New OleDbCommand(sql, conDBM)
                        cmd.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = newBankName
                        ConnectOledb()
                        cmd.ExecuteNonQuery()
                        DisConnectOledb()
                        ' The box still holds the new name, so the refreshed list shows it.
                        FilterRecords()
                    Catch ex As Exception
                        MsgBox("Save Error : " & ex.Message)
                    End Try
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub

    Private Sub dgvList_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvList.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' Delete is refused while the box is empty, so a bank can only be deleted from a filtered
        ' list.
        If txtBankName.Text.Length <= 0 Then
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If
        Dim BankName As String
        If dgvList.RowCount > 0 Then
            BankName = dgvList.SelectedRows(0).Cells(0).Value
            Dim Dgr As New DialogResult
            Dgr = MessageBox.Show("Do you want to delete ?" & vbNewLine & BankName, "Deletion", _
                                          MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If Dgr = Windows.Forms.DialogResult.No Then Exit Sub

            ' Starts True so that a failed ATM-card lookup blocks the delete instead of allowing
            ' it.
            Dim ExistAtmCard As Boolean = True
            Dim DtTable As New DataTable
            Try
                DtTable.Clear()
                Dim cmd As OleDbCommand = New OleDbCommand("select BankName from " & DFAtmCardsTableName & " where BankName=@BankName", conDBM)
                cmd.Parameters.AddWithValue("@BankName", BankName)
                ConnectOledb()
                DtTable.Load(cmd.ExecuteReader)
                DisConnectOledb()
                If DtTable.Rows.Count <= 0 Then ExistAtmCard = False
            Catch ex As Exception
            End Try

            If ExistAtmCard = False Then
                Try
                    Dim sql As String = "delete from " & DFBankTableName & " where BankName=@BankName"
                    Dim cmd As New OleDbCommand(sql, conDBM)
                    cmd.Parameters.AddWithValue("@BankName", BankName)
                    ConnectOledb()
                    cmd.ExecuteNonQuery()
                    DisConnectOledb()
                    FilterRecords()
                Catch ex As Exception
                    MsgBox("Delete Error : " & ex.Message)
                End Try
            Else
                MessageBox.Show(BankName & " Cannot delete! " & vbNewLine & DtTable.Rows.Count & " ATM Cards Found!", "Deletion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End If
        System.Media.SystemSounds.Beep.Play()
    End Sub

    Private Sub BankListManager_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub dgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvList.CellMouseDoubleClick
        If dgvList.RowCount > 0 Then
            txtBankName.Text = dgvList.SelectedRows(0).Cells(0).Value.ToString
        End If
        Exit Sub
    End Sub

    Private Sub BankListManager_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' With KeyPreview on, the form sees Escape first. Suppressing it keeps it from
            ' reaching the focused control.
            e.SuppressKeyPress = True
            ' The first Escape clears the box and the second closes the window.
            If txtBankName.Text.Length <= 0 Then
                Close()
            Else
                txtBankName.Text = Nothing
                txtBankName.Focus()
            End If
        End If
    End Sub
End Class

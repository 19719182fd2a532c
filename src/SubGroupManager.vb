' Maintains a table of sub-groups, each tied to a parent group, through a form with a group combo
' box, a sub-group text box and a grid. Every database call opens the shared connection with
' ConnectOledb, runs one query and closes it with DisConnectOledb before the grid or combo box is
' updated. Loading, filtering, insert and delete all end by refilling the grid. After a change,
' the open RecordManager form's sub-group list is reloaded as well. Deletion is a two-step path:
' the click handler stores the chosen sub-group in DltStringSubGroup, and DeleteSubGroup refuses
' while records still use it.
Imports System.Data.OleDb
Public Class SubGroupManager
    ''' <summary>
    ''' Counts timer ticks so the first grid load is deferred until the form has been shown.
    ''' </summary>
    Dim stv As Integer = 0
    ''' <summary>
    ''' Holds the sub-group picked for deletion between the confirmation in btnDelete_Click and
    ''' DeleteSubGroup, and is reset to Nothing after a successful delete.
    ''' </summary>
    Dim DltStringSubGroup As String = Nothing

    ''' <summary>
    ''' Fills the grid with every sub-group sorted by name, then rebuilds the group list even when
    ''' the grid query failed.
    ''' </summary>
    Sub LoadAllRecords()
        Try
            ConnectOledb()
            Dim Dt As New DataTable
            Dt.Clear()
            DgvSubGroup.DataSource = Nothing
            Dim sda As New OleDbDataAdapter("select * FROM " & DFSubGroup & " ORDER BY SubGroup ASC", conDBM)
            sda.Fill(Dt)
            DisConnectOledb()
            DgvSubGroup.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Section Name Load Error Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        LoadGroup()
    End Sub
    Sub FilterGroupRecords()
        Try
            ConnectOledb()
            Dim Dt As New DataTable
            Dt.Clear()
            DgvSubGroup.DataSource = Nothing
            ' Only rows whose group equals the combo box text exactly are shown.
            Dim sda As New OleDbDataAdapter("select * FROM " & DFSubGroup & " where Groups = @Va1 ORDER BY SubGroup ASC", conDBM)
            sda.SelectCommand.Parameters.AddWithValue("@Va1", ComboBoxGroup.Text)
            sda.Fill(Dt)
            DisConnectOledb()
            DgvSubGroup.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Section Name Load Error Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the combo box from the first column of the group table; when the table is empty the
    ''' existing items are left in place, and on error they are cleared.
    ''' </summary>
    Sub LoadGroup()
        Try
            Dim cmd As New OleDbCommand("select * from " & DFGroup & " order by Groups", conDBM)
            Dim dt As New DataTable

            dt.Clear()
            ConnectOledb()
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()

            If dt.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For i = 0 To dt.Rows.Count - 1
                    ComboBoxGroup.Items.Add(dt.Rows(i).Item(0))
                Next
            End If
        Catch ex As Exception
            ComboBoxGroup.Items.Clear()
            MsgBox("Group Name Loading Error  : " & vbNewLine & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Matches the group as a prefix and the sub-group anywhere in its name, so group "Sa" and text
    ''' "ma" become Groups like 'Sa%' and SubGroup like '%ma%'.
    ''' </summary>
    Sub FilterSectionRecordsShow()
        Try
            ConnectOledb()
            Dim Dt As New DataTable
            Dt.Clear()
            DgvSubGroup.DataSource = Nothing
            Dim sda As New OleDbDataAdapter("select * FROM " & DFSubGroup & " where Groups like @Va1 and SubGroup like @Va2 ORDER BY SubGroup ASC", conDBM)
            sda.SelectCommand.Parameters.AddWithValue("@Va1", ComboBoxGroup.Text & "%")
            sda.SelectCommand.Parameters.AddWithValue("@Va2", "%" & txtSubGroup.Text & "%")
            sda.Fill(Dt)
            DisConnectOledb()

            DgvSubGroup.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, " Filter Error ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the group and sub-group from the inputs, refreshes this grid and any visible
    ''' RecordManager, then clears the text box for the next entry.
    ''' </summary>
    Sub InsertCashierName()
        Try
            ConnectOledb()
            Dim insert As New OleDbCommand("insert into " & DFSubGroup & " (Groups, SubGroup) VALUES (@Va1, @Va2)", conDBM)
            ' OleDb binds parameters by position, not by name, so these must stay in the same
            ' order as the placeholders in the SQL.
            insert.Parameters.Add("@Va1", OleDbType.Char).Value = ComboBoxGroup.Text.ToString
            insert.Parameters.Add("@Va2", OleDbType.Char).Value = txtSubGroup.Text.ToString
            insert.ExecuteNonQuery()
            DisConnectOledb()

            MessageBox.Show(txtSubGroup.Text, "Saved Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadAllRecords()
            ' While RecordManager is editing or adding a record its sub-group list is just
            ' reloaded; otherwise the current selection text is saved and put back after the
            ' reload.
            If RecordManager.Visible = True Then
                If EditRecord = True Or NewRecord = True Then
                    RecordManager.LoadSubGroup()
                Else
                    Dim Sub_Group As String = RecordManager.ComboBoxSubGroup.Text
                    RecordManager.LoadSubGroup()
                    RecordManager.ComboBoxSubGroup.Text = Sub_Group
                End If
            End If
            ' Clearing the text fires txtSubGroup_TextChanged, which reloads all records again.
            txtSubGroup.Text = Nothing
            txtSubGroup.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Counts records in the records table that use this sub-group under a group starting with the
    ''' combo box text; the sub-group row is removed only when that count is zero.
    ''' </summary>
    Sub DeleteSubGroup()
        Try
            Dim Dt As New DataTable
            Dim Dlt As New OleDbCommand("select * from " & DFRecordsTblName & " where Groups like @Va0 and SubGroup=@Va1 ", conDBM)
            Dlt.Parameters.AddWithValue("@Va0", ComboBoxGroup.Text & "%")
            Dlt.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = DltStringSubGroup
            Dt.Clear()
            ConnectOledb()
            Dt.Load(Dlt.ExecuteReader)
            DisConnectOledb()
            ' With dependent records the delete is refused and DltStringSubGroup stays set.
            If Dt.Rows.Count > 0 Then
                MessageBox.Show(Dt.Rows.Count & " Records Found!" & vbNewLine & "Please Update/Delete Staff Records First", "SubGroup Name Not Deleted", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ConnectOledb()
                Dim dlte As New OleDbCommand
                dlte.Connection = conDBM
                dlte.CommandType = CommandType.Text
                ' The group is matched exactly against the selected row's group, so only that
                ' row's sub-group is removed.
                dlte.CommandText = "delete from " & DFSubGroup & " where Groups = @Va1 and SubGroup=@Va2"
                dlte.Parameters.AddWithValue("@Va1", DgvSubGroup.SelectedCells(0).Value.ToString)
                dlte.Parameters.AddWithValue("@Va2", DltStringSubGroup)
                dlte.ExecuteNonQuery()
                DisConnectOledb()
                MessageBox.Show(DltStringSubGroup, "Deleted Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DltStringSubGroup = Nothing

                LoadAllRecords()

                If RecordManager.Visible = True Then
                    If EditRecord = True Or NewRecord = True Then
                        RecordManager.LoadSubGroup()
                    Else
                        Dim Sub_Group As String = RecordManager.ComboBoxSubGroup.Text
                        RecordManager.LoadSubGroup()
                        RecordManager.ComboBoxSubGroup.Text = Sub_Group
                    End If
                End If

                txtSubGroup.Text = Nothing
                txtSubGroup.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Deleting Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub SubGroupManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TimerLoadBankForm.Start()
    End Sub

    ''' <summary>
    ''' Ticks are counted from zero: the first two ticks raise stv to 1 and then 2, and the third
    ''' sees stv &gt; 1, stops the timer, loads the grid and resets stv for a later start.
    ''' </summary>
    Private Sub TimerLoadBankForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadBankForm.Tick
        If stv > 1 Then
            TimerLoadBankForm.Stop()
            LoadAllRecords()
            stv = 0
        Else
            stv = stv + 1
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Saving needs both a sub-group name and a group, and then runs only after the user
        ' answers Yes.
        If txtSubGroup.Text.Length > 0 And ComboBoxGroup.Text.Length > 0 Then
            Dim Result As String = MessageBox.Show("Do you want to save this record?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Result = vbYes Then
                InsertCashierName()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only letters A-Z and a-z, space and backspace reach the text box; VB evaluates And before
    ''' Or, so the test reads as lowercase, uppercase or space, and any other key is swallowed.
    ''' </summary>
    Private Sub txtSubGroup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSubGroup.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        Else
            If Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122 Or Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Or Asc(e.KeyChar) = 32 Then
            Else
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each edit re-queries the table, so the grid narrows as the user types and shows everything
    ''' again once the box is empty.
    ''' </summary>
    Private Sub txtSubGroup_TextChanged(sender As Object, e As EventArgs) Handles txtSubGroup.TextChanged
        If txtSubGroup.Text.Length > 0 Then
            FilterSectionRecordsShow()
        Else
            LoadAllRecords()
        End If
    End Sub

    ''' <summary>
    ''' Reads the first two selected cells as group and sub-group into the inputs; if either is
    ''' missing, both inputs are blanked.
    ''' </summary>
    Private Sub DgvSubGroup_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvSubGroup.CellDoubleClick
        Try
            Dim Sub_Group As String = DgvSubGroup.SelectedCells.Item(1).Value.ToString
            ComboBoxGroup.Text = DgvSubGroup.SelectedCells.Item(0).Value.ToString
            txtSubGroup.Text = Sub_Group
        Catch ex As Exception
            ComboBoxGroup.Text = ""
            txtSubGroup.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' The second selected cell supplies the sub-group name, and My.Settings.DeleteRecords must be
    ''' True before DeleteSubGroup runs.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DgvSubGroup.RowCount > 0 Then
            DltStringSubGroup = DgvSubGroup.SelectedCells(1).Value.ToString
            Dim Result As String = MessageBox.Show("Do you want to Delete this record? " & vbNewLine & DltStringSubGroup, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Result = vbYes Then
                If DltStringSubGroup.Length > 0 Then
                    If My.Settings.DeleteRecords = False Then
                        MessageBox.Show("Not Allowed", "Deleting Section Name?", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    DeleteSubGroup()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab to move focus to the next control, and the key itself is suppressed
    ''' so no beep or newline follows.
    ''' </summary>
    Private Sub txtSubGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub ComboBoxGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' These mouse handlers give focus back to the form itself, so its keyboard shortcuts can
    ''' receive keys.
    ''' </summary>
    Private Sub SubGroupManager_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        Me.Focus()
    End Sub

    Private Sub GroupBox1_MouseHover(sender As Object, e As EventArgs) Handles GroupBox1.MouseHover
        Me.Focus()
    End Sub
    Private Sub GroupBox2_MouseHover(sender As Object, e As EventArgs) Handles GroupBox2.MouseHover
        Me.Focus()
    End Sub

    Private Sub DgvSubGroup_MouseClick(sender As Object, e As MouseEventArgs) Handles DgvSubGroup.MouseClick
        Me.Focus()
    End Sub

    Private Sub GroupBox3_MouseHover(sender As Object, e As EventArgs) Handles GroupBox3.MouseHover
        Me.Focus()
    End Sub

    Private Sub txtSubGroup_MouseClick(sender As Object, e As MouseEventArgs) Handles txtSubGroup.MouseClick
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Esc closes the form, F10 acts as the Save button and Delete acts as the Delete button, each
    ''' going through the button's own checks.
    ''' </summary>
    Private Sub SubGroupManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            Me.Close()
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True
            btnDelete.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Choosing a group from the list narrows the grid to that group's sub-groups.
    ''' </summary>
    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged
        FilterGroupRecords()
    End Sub

    ''' <summary>
    ''' When already visible the form is only brought into focus; otherwise its data is loaded
    ''' before it is shown.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            LoadAllRecords()
            Me.Show()
        End If
    End Sub
End Class

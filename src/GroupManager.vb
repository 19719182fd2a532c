' Manages a table of groups and their in-charge names, listing them in a grid and letting the user
' filter, add, update and delete rows. Every query opens the shared connection with ConnectOledb,
' runs, and closes it with DisConnectOledb before the grid is rebound. Typing in txtGroup filters
' the grid live, and that filtered grid then decides whether Save inserts or updates. Delete
' passes the chosen group through the DltStringSubGroup field and removes it only when no record
' in the records table still uses it. After an insert or delete, an open RecordManager reloads its
' group list.
Imports System.Data.OleDb
Public Class GroupManager
    ''' <summary>
    ''' Tick counter for TimerLoadBankForm: it climbs 0, 1, 2 on successive ticks, so the grid loads
    ''' on the third tick, and the counter is reset to 0 for the next run.
    ''' </summary>
    Private stv As Integer = 0
    ''' <summary>
    ''' Group name picked in btnDelete_Click and read by DeleteCashierName; it is cleared once a
    ''' delete succeeds.
    ''' </summary>
    Private DltStringSubGroup As String = Nothing
    Public Sub LoadGroup()
        Try
            ConnectOledb()
            Dim Da As OleDbDataAdapter
            Dim Dt As New DataTable
            Dt.Clear()
            ' Unbinding before the refill keeps the grid from showing stale rows while the new
            ' table is filled.
            DgvSectionList.DataSource = Nothing
            Da = New OleDbDataAdapter("select * FROM " & DFGroup & " ORDER BY Groups ASC", conDBM)
            Da.Fill(Dt)
            DisConnectOledb()
            DgvSectionList.DataSource = Dt
        Catch ex As Exception
            ' The connection is closed on failure here too, so a failed load does not leave it
            ' open for the next query.
            DisConnectOledb()
            MessageBox.Show(ex.Message, " Filter Error ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Public Sub FilterGroupRecordsShow()
        Try
            ConnectOledb()
            Dim Da As OleDbDataAdapter
            Dim Dt As New DataTable
            Dt.Clear()
            DgvSectionList.DataSource = Nothing
            Da = New OleDbDataAdapter("select * FROM " & DFGroup & " where Groups like @Va1 ORDER BY Groups ASC", conDBM)
            ' The typed text is wrapped in wildcards, so typing "ab" matches any group containing
            ' "ab", such as "Labour".
            Da.SelectCommand.Parameters.AddWithValue("@Va1", "%" & txtGroup.Text & "%")
            Da.Fill(Dt)
            DisConnectOledb()
            DgvSectionList.DataSource = Dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, " Filter Error ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Public Sub InsertCashierName()
        Try
            ConnectOledb()
            Dim CmdAddNew As New OleDbCommand("insert into " & DFGroup & " (Groups, InCharge) VALUES (@Va1, @Va2)", conDBM)
            CmdAddNew.Parameters.Add("@Va1", OleDbType.Char).Value = txtGroup.Text.ToString
            CmdAddNew.Parameters.Add("@Va2", OleDbType.Char).Value = txtInChargeName.Text.ToString
            CmdAddNew.ExecuteNonQuery()
            DisConnectOledb()
            MessageBox.Show(txtGroup.Text, "Saved Successfully", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' The list is refreshed with the filter still applied, so the new row shows before the
            ' text box is cleared.
            FilterGroupRecordsShow()
            If RecordManager.Visible Then
                ' While RecordManager is editing or creating, its group list is simply reloaded;
                ' otherwise the current group and subgroup choices are saved and put back after
                ' the reload.
                If EditRecord = True Or NewRecord = True Then
                    RecordManager.LoadGroup()
                Else
                    Dim GroupReload = RecordManager.ComboBoxGroup.Text
                    Dim SubGroupReload = RecordManager.ComboBoxSubGroup.Text
                    RecordManager.LoadGroup()
                    RecordManager.ComboBoxGroup.Text = GroupReload
                    RecordManager.ComboBoxSubGroup.Text = SubGroupReload
                End If
            End If
            txtGroup.Text = Nothing
            txtGroup.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Public Sub DeleteCashierName()
        Try
            Dim dtUpdtCheck As New DataTable
            ' A group still referenced by any row of the records table must not be deleted, so it
            ' is looked up first.
            Dim ProcedureCmd As New OleDbCommand("select * from " & DFRecordsTblName & " where Groups=@Va1 ", conDBM)
            ProcedureCmd.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = DltStringSubGroup
            dtUpdtCheck.Clear()
            ConnectOledb()
            dtUpdtCheck.Load(ProcedureCmd.ExecuteReader)
            DisConnectOledb()
            ' Example: with 3 matching records the user sees "3 Records Found!" and the group row
            ' stays.
            If dtUpdtCheck.Rows.Count > 0 Then
                MessageBox.Show(dtUpdtCheck.Rows.Count & " Records Found!" & vbNewLine & "Please Update/Delete Staff Records First", "Group Name Not Deleted", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                Call ConnectOledb()
                Dim ProcedureCmd2 As New OleDbCommand
                ProcedureCmd2.Connection = conDBM
                ProcedureCmd2.CommandType = CommandType.Text
                ProcedureCmd2.CommandText = "delete from " & DFGroup & " where Groups=@Va1"
                ProcedureCmd2.Parameters.AddWithValue("@Va1", DltStringSubGroup)
                ProcedureCmd2.ExecuteNonQuery()
                Call DisConnectOledb()
                MessageBox.Show(DltStringSubGroup, "Deleted Successfully", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                DltStringSubGroup = Nothing
                LoadGroup()
                If RecordManager.Visible Then
                    If EditRecord = True Or NewRecord = True Then
                        RecordManager.LoadGroup()
                    Else
                        Dim GroupReload = RecordManager.ComboBoxGroup.Text
                        Dim SubGroupReload = RecordManager.ComboBoxSubGroup.Text
                        RecordManager.LoadGroup()
                        RecordManager.ComboBoxGroup.Text = GroupReload
                        RecordManager.ComboBoxSubGroup.Text = SubGroupReload
                    End If
                End If
                txtGroup.Text = Nothing
                txtGroup.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Deleting Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub TimerLoadBankForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadBankForm.Tick
        ' Ticks 1 and 2 only advance stv; tick 3 stops the timer and loads the grid.
        If stv > 1 Then
            TimerLoadBankForm.Stop()
            LoadGroup()
            stv = 0
        Else
            stv = stv + 1
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtGroup.Text.Length > 0 Then
            ' Save has three outcomes. Any row count other than one inserts, unless a row's first
            ' cell equals the typed group. A row whose first cell equals the typed group updates
            ' its in-charge. One row that does not match does nothing.
            If DgvSectionList.RowCount <> 1 AndAlso Not GroupListed() Then
                Dim fResult1 As String = MessageBox.Show("Do you want to save this record?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If fResult1 = vbYes Then
                    Call InsertCashierName()
                End If
            Else
                If GroupListed() Then
                    If txtInChargeName.Text.Length > 0 Then
                        Try
                            ConnectOledb()
                            ' OleDb binds parameters by position, not by name, so InCharge (@Va2)
                            ' must be added before Groups (@Va1) to match their order in the SQL.
                            Dim command As New OleDb.OleDbCommand("update " & DFGroup & " set InCharge = @Va2 where Groups = @Va1 ", conDBM)
                            command.Parameters.Add("@Va2", OleDbType.Char).Value = txtInChargeName.Text.ToString
                            command.Parameters.AddWithValue("@Va1", txtGroup.Text)
                            command.ExecuteNonQuery()
                            DisConnectOledb()
                            MessageBox.Show(txtGroup.Text, "In-Charge Name updated Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            FilterGroupRecordsShow()
                            ' Clearing the text fires txtGroup_TextChanged, which reloads the full
                            ' unfiltered list.
                            txtGroup.Text = Nothing
                            txtGroup.Focus()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "In-Charge Name Updating Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Exact comparison of each row's first cell with the typed group; Convert.ToString turns an
    ''' empty cell into an empty string, which cannot match because Save requires non-empty text.
    ''' </summary>
    Private Function GroupListed() As Boolean
        For Each row As DataGridViewRow In DgvSectionList.Rows
            If Convert.ToString(row.Cells(0).Value) = txtGroup.Text Then Return True
        Next
        Return False
    End Function
    Private Sub txtGroup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGroup.KeyPress
        ' Backspace (code 8) always passes; other keys are checked against the allowed set.
        If Asc(e.KeyChar) <> 8 Then
            ' VB gives And higher precedence than Or, so this reads as a-z, or A-Z, or space;
            ' anything else is cancelled by blanking the character and marking it handled.
            If Not (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122 Or Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Or Asc(e.KeyChar) = 32) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtGroup_TextChanged(sender As Object, e As EventArgs) Handles txtGroup.TextChanged
        ' Each change runs a database query: non-empty text filters the grid, and empty text
        ' restores the full list.
        If txtGroup.Text.Length > 0 Then
            FilterGroupRecordsShow()
        Else
            LoadGroup()
        End If
    End Sub
    Private Sub DgvSectionList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvSectionList.CellDoubleClick
        Try
            ' Reads the first two selected cells as group and in-charge; a missing cell or empty
            ' value throws and lands in the catch.
            txtGroup.Text = DgvSectionList.SelectedCells.Item(0).Value.ToString
            txtInChargeName.Text = DgvSectionList.SelectedCells.Item(1).Value.ToString
        Catch ex As Exception
            ' Clearing the group text also triggers a full reload through txtGroup_TextChanged.
            txtGroup.Text = ""
        End Try
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DgvSectionList.RowCount > 0 Then
            ' The first selected cell is taken as the group name, so the delete acts on the grid's
            ' current selection rather than on the typed text.
            DltStringSubGroup = DgvSectionList.SelectedCells.Item(0).Value.ToString
            Dim fResult3 As String = MessageBox.Show("Do you want to Delete this record? " & vbNewLine & DltStringSubGroup, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If fResult3 = vbYes Then
                ' A delete also needs a non-empty name and the DeleteRecords setting turned on;
                ' when the setting is off the user is told it is not allowed.
                If DltStringSubGroup.Length > 0 Then
                    If My.Settings.DeleteRecords = False Then
                        MessageBox.Show("Not Allowed", "Deleting Group?", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Call DeleteCashierName()
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub txtGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGroup.KeyDown
        ' Enter moves focus to the next control as Tab would, and the key itself is suppressed so
        ' it produces no beep or newline.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub ComboBoxGroup_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub GroupManager_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ' These mouse handlers pull focus back to the form itself.
        Me.Focus()
    End Sub
    Private Sub GroupBox1_MouseHover(sender As Object, e As EventArgs) Handles GroupBox1.MouseHover
        Me.Focus()
    End Sub
    Private Sub GroupBox2_MouseHover(sender As Object, e As EventArgs) Handles GroupBox2.MouseHover
        Me.Focus()
    End Sub
    Private Sub DgvSectionList_MouseClick(sender As Object, e As MouseEventArgs) Handles DgvSectionList.MouseClick
        Me.Focus()
    End Sub
    Private Sub GroupBox3_MouseHover(sender As Object, e As EventArgs) Handles GroupBox3.MouseHover
        Me.Focus()
    End Sub
    Private Sub txtGroup_MouseClick(sender As Object, e As MouseEventArgs) Handles txtGroup.MouseClick
        Me.Focus()
    End Sub
    Private Sub GroupManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Form-level shortcuts: Escape closes the form, F10 runs Save, and Delete runs the delete
        ' button with its confirmations and checks.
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
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stopped first so the load runs only once; the grid is filled before Me.Show, so the form
        ' appears with its data already loaded.
        TimerLoadForm.Stop()
        LoadGroup()
        stv = 0
        Me.Show()
    End Sub
End Class

' Lists, filters, adds and deletes nationality names in the country table through OLE DB, and
' shows the results in DgvCountryList. Each database step opens the shared connection with
' ConnectOledb, runs one query or command, closes it with DisConnectOledb, and then rebinds the
' grid. Typing in the name box filters the grid on every change. Save and Delete ask for
' confirmation, and Delete refuses while any staff record still uses that nationality. After a
' change, RecordManager's nationality list is reloaded if that form is visible.
Imports System.Data.OleDb

Public Class NationalityManager
    ''' <summary>
    ''' Counts timer ticks: tick 1 moves stv from 0 to 1, tick 2 from 1 to 2, and tick 3 sees 2 &gt;
    ''' 1, so it loads the grid and resets stv to 0.
    ''' </summary>
    Private stv As Integer = 0
    ''' <summary>
    ''' Name picked for deletion: set in btnDelete_Click, read by DeleteCountyName, and cleared only
    ''' after a successful delete.
    ''' </summary>
    Private StringNationality As String = Nothing

    Public Sub LoadAllNationalitys()
        Try
            Call ConnectOledb()
            Dim ds As New DataTable
            Dim adp As OleDbDataAdapter
            ds.Clear()
            ' The grid is unbound before the query runs, so if Fill throws, the grid stays empty
            ' instead of showing the old rows.
            DgvCountryList.DataSource = Nothing
            adp = New OleDbDataAdapter("select * FROM " & DFCountryTable & " order by Nationality", conDBM)
            adp.Fill(ds)
            Call DisConnectOledb()
            DgvCountryList.DataSource = ds
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Nationality Load Error Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub FilterCountryDgv()
        Try
            Call ConnectOledb()
            Dim ds As New DataTable
            Dim adp As OleDbDataAdapter
            ds.Clear()
            DgvCountryList.DataSource = Nothing
            adp = New OleDbDataAdapter("select * FROM " & DFCountryTable & " where Nationality like @F1 order by Nationality", conDBM)
            ' Wrapping the text in % matches it anywhere in the name, so "an" finds both "Indian"
            ' and "Canadian".
            adp.SelectCommand.Parameters.AddWithValue("@F1", "%" & txtNationalityName.Text & "%")
            adp.Fill(ds)
            Call DisConnectOledb()
            DgvCountryList.DataSource = ds
        Catch ex As Exception
            MessageBox.Show(ex.Message, " Filter Error ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub InsertNationality()
        'save nationality name
        Try
            Call ConnectOledb()

            Dim com As New OleDbCommand("insert into " & DFCountryTable & " (Nationality) VALUES (@A1)", conDBM)

            ' The text box is limited to letters and spaces by the KeyPress handler below.
            com.Parameters.Add("@A1", OleDbType.Char).Value = txtNationalityName.Text.ToString

            com.ExecuteNonQuery()
            Call DisConnectOledb()
            MessageBox.Show(txtNationalityName.Text, "Saved Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadAllNationalitys()
            ' While a record is being edited or added, the list is simply reloaded; otherwise the
            ' combo's current text is saved and put back so the shown choice survives the reload.
            If RecordManager.Visible = True Then
                If EditRecord = True Or NewRecord = True Then
                    RecordManager.LoadNationalitys()
                Else
                    Dim coun As String = RecordManager.ComboBoxCountry.Text
                    RecordManager.LoadNationalitys()
                    RecordManager.ComboBoxCountry.Text = coun
                End If
            End If


            ' Clearing the box fires TextChanged, which reloads the full list once more.
            txtNationalityName.Text = Nothing
            txtNationalityName.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub DeleteCountyName()
        Try
            Dim ds As New DataTable
            ' Any row in the records table with this nationality blocks the delete. The command
            ' only needs the connection open when ExecuteReader runs.
            Dim cm As OleDbCommand = New OleDbCommand("select * from " & DFRecordsTblName & " where Nationality=@Va1 order by ID", conDBM)
            ' The final .Value assignment replaces the value passed to AddWithValue, so the
            ' parameter holds StringNationality.
            cm.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = StringNationality
            ds.Clear()
            Call ConnectOledb()
            ds.Load(cm.ExecuteReader)
            Call DisConnectOledb()

            ' For example, 3 matching rows show "3 Records Found!" and nothing is deleted.
            If ds.Rows.Count > 0 Then
                MessageBox.Show(ds.Rows.Count & " Records Found!" & vbNewLine & "Please Update/Delete Staff Records First", "Nationality Not Deleted", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Call ConnectOledb()
            Dim cmd As OleDbCommand = New OleDbCommand
            cmd.Connection = conDBM
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "delete from " & DFCountryTable & " where Nationality=@Va1"
            cmd.Parameters.Add("@Va1", OleDbType.VarChar).Value = StringNationality
            cmd.ExecuteNonQuery()
            Call DisConnectOledb()
            MessageBox.Show(StringNationality, "Deleted Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
            StringNationality = Nothing
            LoadAllNationalitys()
            If RecordManager.Visible = True Then
                If EditRecord = True Or NewRecord = True Then
                    RecordManager.LoadNationalitys()
                Else
                    Dim coun As String = RecordManager.ComboBoxCountry.Text
                    RecordManager.LoadNationalitys()
                    RecordManager.ComboBoxCountry.Text = coun
                End If
            End If

            txtNationalityName.Text = Nothing
            txtNationalityName.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Deleting Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub NationalityManager_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load only starts the timer; the grid is filled a few ticks later by TimerLoadForm_Tick.
        TimerLoadForm.Start()
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        If stv > 1 Then
            TimerLoadForm.Stop()
            LoadAllNationalitys()
            If Me.Visible = False Then
                Me.Show()
            End If
            stv = 0
            Exit Sub
        End If
        stv = stv + 1
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' An empty name box does nothing and shows no message.
        If txtNationalityName.Text.Length > 0 Then
            Dim answer As String = MessageBox.Show("Do you want to save this record?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If answer = vbYes Then
                InsertNationality()
            End If
        End If
    End Sub

    Private Sub txtNationalityName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNationalityName.KeyPress
        ' Keys.Back is 8, the same code as the backspace character, so editing stays possible.
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub 'used for backspace
        ' Only ASCII a–z (97–122), A–Z (65–90) and space (32) get through; for example, '5' (53)
        ' or '-' (45) is dropped by marking the key handled.
        If Not (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) And Not (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) And Not (Asc(e.KeyChar) = 32) Then

            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    Private Sub txtNationalityName_TextChanged(sender As Object, e As EventArgs) Handles txtNationalityName.TextChanged
        If (txtNationalityName.Text.Length > 0) Then
            ' Each keystroke runs a new database query.
            FilterCountryDgv()
        Else
            LoadAllNationalitys()
        End If
    End Sub

    Private Sub DgvCountryList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCountryList.CellDoubleClick
        Try
            ' Takes the first selected cell, which is not necessarily the clicked one; a null
            ' value throws and clears the box.
            txtNationalityName.Text = DgvCountryList.SelectedCells(0).Value.ToString
        Catch ex As Exception
            txtNationalityName.Text = ""
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DgvCountryList.RowCount > 0 Then
            ' The value is read from the first selected cell before the confirmation, whatever
            ' column that cell is in.
            StringNationality = DgvCountryList.SelectedCells(0).Value.ToString
            Dim answer As String = MessageBox.Show("Do you want to Delete this record? " & vbCrLf & StringNationality, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If answer = vbYes Then
                If StringNationality.Length > 0 Then
                    ' The DeleteRecords setting is checked only after the user has confirmed.
                    If My.Settings.DeleteRecords = False Then
                        MessageBox.Show("Not Allowed", "Deleting", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    DeleteCountyName()
                End If
            End If
        End If
    End Sub

    Private Sub txtNationalityName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNationalityName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control, and SuppressKeyPress stops the key from also
            ' reaching the text box.
            SendKeys.Send("{TAB}")
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub NationalityManager_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ' Clicking the form, the grid or the text box, or hovering over a group box, moves focus
        ' to the form itself.
        Me.Focus()
    End Sub

    Private Sub GroupBox1_MouseHover(sender As Object, e As EventArgs) Handles GroupBox1.MouseHover
        Me.Focus()
    End Sub

    Private Sub GroupBox2_MouseHover(sender As Object, e As EventArgs) Handles GroupBox2.MouseHover
        Me.Focus()
    End Sub

    Private Sub DgvCountryList_MouseClick(sender As Object, e As MouseEventArgs) Handles DgvCountryList.MouseClick
        Me.Focus()
    End Sub

    Private Sub GroupBox3_MouseHover(sender As Object, e As EventArgs) Handles GroupBox3.MouseHover
        Me.Focus()
    End Sub

    Private Sub txtNationalityName_MouseClick(sender As Object, e As MouseEventArgs) Handles txtNationalityName.MouseClick
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Bound to the form's KeyDown despite its name: Escape closes the form, and F10 and Delete go
    ''' through the buttons, so their checks and confirmations still apply.
    ''' </summary>
    Private Sub ManageBankNames_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
End Class

' A form that loads the position table into one grid and the records of a chosen group into a
' second grid, then marks in red each record whose IdCardNumber equals the first cell of any
' position row. The delete button depends on the match button having run first: it uses the count
' kept in MatchQty and the red row colour to find which ids to delete from the position table. It
' then reloads the first grid. Picking a group resets the count label and refills the second grid.
Imports System.Data.OleDb

Public Class AtteDuplicateIdMatch
    ''' <summary>
    ''' Shared by the match and delete handlers; it sizes the delete array, so it has to cover every
    ''' row coloured red.
    ''' </summary>
    Dim MatchQty As Integer = 0

    Private Sub AtteDuplicateIdMatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAttendanceRecords()
        LoadSubGroup()
    End Sub

    Public Sub LoadAttendanceRecords()
        Try
            Dim dbdataset1 As DataTable = New DataTable()

            Dim DNQCmd1 As OleDbCommand
            dbdataset1.Clear()

            ' Reads the whole position table sorted by Groups; the row count goes into the group
            ' box caption, and on any failure the caption is set to 0 Rows.
            DNQCmd1 = New OleDbCommand("select * from " & DFPositionTable & " order by Groups ASC", conDBM)
            ConnectOledb()

            dbdataset1.Load(DNQCmd1.ExecuteReader())
            DisConnectOledb()
            dgvAllIds.DataSource = dbdataset1
            GroupBoxQty.Text = dbdataset1.Rows.Count & " Rows"
        Catch ex As Exception
            MessageBox.Show("Staff Records Finding Error Found!" & vbNewLine & ex.Message)
            GroupBoxQty.Text = "0 Rows"
        End Try
    End Sub

    Public Sub LoadSubGroup()
        Try
            Dim GroupDt As New DataTable
            Dim GroupCmd As OleDbCommand = New OleDbCommand("select * from " & DFGroup & " order by Groups", conDBM)
            GroupDt.Clear()
            ConnectOledb()
            GroupDt.Load(GroupCmd.ExecuteReader())
            DisConnectOledb()

            ' The combo list is only replaced when rows come back, so an empty result leaves the
            ' earlier items in place.
            If GroupDt.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                For x = 0 To GroupDt.Rows.Count - 1
                    ComboBoxSubGroup.Items.Add(GroupDt.Rows(x).Item(0))
                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("Section Name Loading Error  : " & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub ComboBoxSubGroup_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.TextChanged
        lblMatchIdsQty.Text = "Match Ids : 0"
        FilterRecordsShow()
    End Sub

    Public Sub FilterRecordsShow()
        Try
            Dim dbdataset1 As DataTable = New DataTable()
            Dim DNQCmd1 As OleDbCommand
            dgvMatchIds.DataSource = Nothing
            DNQCmd1 = New OleDbCommand("select [StaffName],[Groups],[IdCardNumber] from " & DFRecordsTblName & " where Groups like ? Order by Groups", conDBM)
            ' OleDb parameters are positional, so the name is ignored; appending % makes this a
            ' prefix match, e.g. "A" finds "A1" and "AB", and empty text finds every group.
            DNQCmd1.Parameters.AddWithValue("@Groups", ComboBoxSubGroup.Text & "%")
            dbdataset1.Clear()

            ConnectOledb()
            dbdataset1.Load(DNQCmd1.ExecuteReader())
            DisConnectOledb()
            ' With no rows the grid stays unbound, since its DataSource was cleared above.
            If dbdataset1.Rows.Count > 0 Then
                dgvMatchIds.DataSource = dbdataset1
            End If

        Catch ex As Exception
            MsgBox("Section Name Loading Error  : " & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub btnMatchIds_Click(sender As Object, e As EventArgs) Handles btnMatchIds.Click
        MatchQty = 0
        lblMatchIdsQty.Text = "Match Ids : 0"
        If dgvAllIds.RowCount > 0 Then
            If dgvMatchIds.RowCount > 0 Then
                Dim LookMatchIds As String = Nothing
                ' Compares every position row with every match row, so a match row hit by two
                ' position rows is counted twice: two position rows with id 105 and one record 105
                ' give MatchQty 2.
                For i = 0 To dgvAllIds.RowCount - 1
                    LookMatchIds = dgvAllIds.Rows(i).Cells(0).Value
                    For x = 0 To dgvMatchIds.RowCount - 1
                        If LookMatchIds = dgvMatchIds.Rows(x).Cells(2).Value Then
                            dgvMatchIds.Rows(x).DefaultCellStyle.BackColor = Color.Red
                            MatchQty = MatchQty + 1
                        End If
                    Next
                Next
                lblMatchIdsQty.Text = "Match Ids : " & MatchQty
            End If
        End If
    End Sub

    Private Sub btnMatchDelete_Click(sender As Object, e As EventArgs) Handles btnMatchDelete.Click
        Try
            If MatchQty > 0 Then
                ' Each red row was counted at least once during matching, so the red rows never
                ' outnumber MatchQty and the index stays inside the array.
                Dim MatchIdsArr(MatchQty - 1) As String
                Dim check As Integer = 0

                For x = 0 To dgvMatchIds.RowCount - 1
                    If dgvMatchIds.Rows(x).DefaultCellStyle.BackColor = Color.Red Then
                        MatchIdsArr(check) = dgvMatchIds.Rows(x).Cells(2).Value
                        check = check + 1
                    End If
                Next

                Dim DNQCmd1 As OleDbCommand
                ' Each id gets its own delete; on the first failure the loop exits, so earlier
                ' deletes remain and the first grid is not reloaded.
                For x = 0 To check - 1
                    Try
                        DNQCmd1 = New OleDbCommand("delete from " & DFPositionTable & " where IdCardNumber = ? ", conDBM)
                        ' A Nothing id is sent as an empty string.
                        DNQCmd1.Parameters.AddWithValue("@IdCardNumber", If(MatchIdsArr(x), String.Empty))
                        ConnectOledb()
                        DNQCmd1.ExecuteNonQuery()
                        DisConnectOledb()

                    Catch ex As Exception
                        MsgBox("Deleting Duplicate Ids Error  Found!" & vbNewLine & ex.Message)
                        Exit Sub
                    End Try
                Next
                ' Only the position grid is refreshed; the red rows and MatchQty keep their
                ' values.
                LoadAttendanceRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

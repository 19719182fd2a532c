''' <summary>
''' Lists staff records from the database table named by ModuleIds.DFRecordsTblName and lets the
''' user pick one to fill the BarcodePrint form. LoadList and SearchRecords each fill a DataTable
''' through conDBM, bracketed by ConnectOledb and DisConnectOledb, then copy StaffName, PassportNo
''' and IdCardNumber into grid columns 0, 1 and 2. An empty search box shows the full list, and any
''' other text filters it. The black toolstrip button marks the chosen mode, and a double-click
''' reads that colour to decide which column becomes the barcode number.
''' </summary>
Public Class RecordListForm

    Sub LoadList()
        Try
            ' The column order here fixes the grid layout that the double-click handler relies on:
            ' 0 is the name, 1 the passport number and 2 the ID card number.
            Dim cmd As New OleDb.OleDbCommand("select StaffName, PassportNo, IdCardNumber from " & ModuleIds.DFRecordsTblName & "", conDBM)
            Dim dt As New DataTable
            dt.Clear()
            ConnectOledb()
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()
            DataGridViewRecords.Rows.Clear()
            If dt.Rows.Count > 0 Then
                ' The grid was just cleared, so each Add appends at index i, and grid row i
                ' matches table row i.
                For i = 0 To dt.Rows.Count - 1
                    DataGridViewRecords.Rows.Add()
                    DataGridViewRecords.Rows(i).Cells(0).Value = dt.Rows(i)(0)
                    DataGridViewRecords.Rows(i).Cells(1).Value = dt.Rows(i)(1)
                    DataGridViewRecords.Rows(i).Cells(2).Value = dt.Rows(i)(2)
                Next
            Else
                DataGridViewRecords.Rows.Clear()
            End If
        Catch ex As Exception
            ' Closing the connection here keeps a failed load from leaving it open for the next
            ' query.
            DisConnectOledb()
            DataGridViewRecords.Rows.Clear()
            MsgBox("Loading Record Error Found!" & ex.Message)
            Exit Sub
        End Try
    End Sub

    Sub SearchRecords()
        Try
            Dim cmd As New OleDb.OleDbCommand("select StaffName, PassportNo, IdCardNumber from " & ModuleIds.DFRecordsTblName & "  where StaffName like ? or PassportNo like ? or IdCardNumber like ?", conDBM)
            ' OleDb binds "?" placeholders by position, not by name, so the three identical values
            ' must be added in the same order as the three LIKE clauses. The surrounding % makes
            ' the match a substring match: typing "12" matches "A1234" in any of the three
            ' columns.
            cmd.Parameters.AddWithValue("?", "%" & txtSearch.Text & "%")
            cmd.Parameters.AddWithValue("?", "%" & txtSearch.Text & "%")
            cmd.Parameters.AddWithValue("?", "%" & txtSearch.Text & "%")
            Dim dt As New DataTable
            dt.Clear()
            ConnectOledb()
            dt.Load(cmd.ExecuteReader)
            DisConnectOledb()
            DataGridViewRecords.Rows.Clear()
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    DataGridViewRecords.Rows.Add()
                    DataGridViewRecords.Rows(i).Cells(0).Value = dt.Rows(i)(0)
                    DataGridViewRecords.Rows(i).Cells(1).Value = dt.Rows(i)(1)
                    DataGridViewRecords.Rows(i).Cells(2).Value = dt.Rows(i)(2)
                Next
            Else
                DataGridViewRecords.Rows.Clear()
            End If
        Catch ex As Exception
            DisConnectOledb()
            DataGridViewRecords.Rows.Clear()
            MsgBox("Loading Record Error Found!" & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        BarcodePrint.Select()
    End Sub

    Private Sub RecordListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadList()
        ' Passport is the default mode. It is marked only by colour, because the double-click
        ' handler tests BackColor rather than any other state.
        ToolStripButtonPassport.BackColor = Color.Black
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If txtSearch.Text = "" Then
            LoadList()
        Else
            SearchRecords()
        End If

    End Sub

    ''' <summary>
    ''' This runs a database query on every keystroke. Clearing the box brings back the unfiltered
    ''' list.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text = "" Then
            LoadList()
        Else
            SearchRecords()
        End If
    End Sub

    Private Sub ToolStripButtonEmployee_Click(sender As Object, e As EventArgs) Handles ToolStripButtonEmployee.Click
        ' Exactly one button is black after each click. That colour is the only record of which
        ' mode is selected.
        ToolStripButtonIDCard.BackColor = Color.Green
        ToolStripButtonPassport.BackColor = Color.Green
        ToolStripButtonEmployee.BackColor = Color.Black


    End Sub

    Private Sub ToolStripButtonIDCard_Click(sender As Object, e As EventArgs) Handles ToolStripButtonIDCard.Click
        ToolStripButtonIDCard.BackColor = Color.Black
        ToolStripButtonPassport.BackColor = Color.Green
        ToolStripButtonEmployee.BackColor = Color.Green

    End Sub

    Private Sub ToolStripButtonPassport_Click(sender As Object, e As EventArgs) Handles ToolStripButtonPassport.Click
        ToolStripButtonIDCard.BackColor = Color.Green
        ToolStripButtonPassport.BackColor = Color.Black
        ToolStripButtonEmployee.BackColor = Color.Green

    End Sub

    Private Sub DataGridViewRecords_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewRecords.CellMouseDoubleClick
        Try
            If ToolStripButtonEmployee.BackColor = Color.Black Then
                ' In Employee mode, the staff name itself becomes the barcode number.
                BarcodePrint.txtBarcodeNumber.Text = DataGridViewRecords.SelectedRows(0).Cells(0).Value
            ElseIf ToolStripButtonIDCard.BackColor = Color.Black Then
                BarcodePrint.txtBarcodeNumber.Text = DataGridViewRecords.SelectedRows(0).Cells(2).Value
            Else
                ' Any mode other than Employee or ID card falls back to the passport column.
                BarcodePrint.txtBarcodeNumber.Text = DataGridViewRecords.SelectedRows(0).Cells(1).Value
            End If

            ' The name always comes from column 0, whichever mode is selected.
            BarcodePrint.txtBarcodeName.Text = DataGridViewRecords.SelectedRows(0).Cells(0).Value
            Me.Close()
            BarcodePrint.Select()
            BarcodePrint.btnPrintBarcode.Focus()
        Catch ex As Exception

        End Try

    End Sub
End Class

' Lists stored ATM cards in a grid, filtered by a prefix of the card ID typed into the text box.
' Loading runs one query for the matching cards, then two more queries per card: one for the
' owner's staff name and one for the card image. Each query opens and closes the shared connection
' around itself. The filter button, Enter and Escape all lead to the same reload, and the copy
' button puts the whole grid on the clipboard.
Imports System.Data.OleDb

Public Class AtmListForm
#Region "Form Events"
    ''' <summary>
    ''' Row index and card ID for the image query. Both are set for each row inside the loading
    ''' loop, just before that query uses them.
    ''' </summary>
    Dim IndexImg As Integer = 0
    Dim IdIndex As String = Nothing
    ''' <summary>
    ''' Stops itself first, so it fires only once. The form is shown with a zero row count, and no
    ''' rows appear until the filter runs.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        GroupBoxRowsQty.Text = "Rows : 0"
        Me.Show()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid on each call. Rows are added by hand, so grid row i matches result row i.
    ''' The row count label is updated only after every row is filled.
    ''' </summary>
    Sub LoadRecords()
        Try
            dgvAtmList.Rows.Clear()
            dgvAtmList.DataSource = Nothing
            GroupBoxRowsQty.Text = "Rows : 0"
            Dim dt As New DataTable
            Dim dc As New OleDbCommand("select IdCardNumber,BankName,CardNumber,ExpiryDate from " & DFAtmCardsTableName & " where IdCardNumber like ? order by IdCardNumber ASC", conDBM)
            ' Prefix match: the text "12" becomes "12%", which matches 12001 but not 31200. An
            ' empty box gives "%" and lists every card.
            dc.Parameters.AddWithValue("@IdCardNumber", txtIdCard.Text & "%")
            ConnectOledb()
            dt.Load(dc.ExecuteReader)
            DisConnectOledb()
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    dgvAtmList.Rows.Add()
                    dgvAtmList.Rows(i).Height = 150
                    Dim NameOwner As String = Nothing
                    Dim StrAtmCard As String = dt.Rows(i).Item(0).ToString
                    Try
                        Dim dcRecord As New OleDbCommand("select IdCardNumber,StaffName from " & DFRecordsTblName & " where IdCardNumber=?", conDBM)
                        dcRecord.Parameters.AddWithValue("@IdCardNumber", StrAtmCard)
                        ConnectOledb()
                        Dim drRecords As OleDbDataReader = dcRecord.ExecuteReader
                        ' Only the first matching record supplies the name. With no match, or if
                        ' the lookup fails, the cell shows the card ID followed by a blank line.
                        drRecords.Read()
                        If drRecords.HasRows Then
                            NameOwner = drRecords("StaffName").ToString
                        End If
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        NameOwner = Nothing
                    End Try
                    dgvAtmList.Rows(i).Cells(0).Value = StrAtmCard & vbCrLf & " " & NameOwner
                    ' Nulls in these fields show as empty text.
                    Dim AtmDets As String = dt.Rows(i).Item(1).ToString
                    AtmDets += vbCrLf & " " & dt.Rows(i).Item(2)
                    AtmDets += vbCrLf & " " & dt.Rows(i).Item(3)
                    dgvAtmList.Rows(i).Cells(1).Value = AtmDets
                    IndexImg = i
                    IdIndex = StrAtmCard
                    Try
                        Dim dr As OleDb.OleDbDataReader = Nothing
                        ConnectOledb()
                        Dim dcImg As OleDbCommand = New OleDbCommand("SELECT IdCardNumber,AtmImg FROM " & DFAtmCardsTableName & " WHERE IdCardNumber=?", conDBM)
                        dcImg.Parameters.AddWithValue("@IdCardNumber", IdIndex)
                        dr = dcImg.ExecuteReader()
                        dr.Read()
                        If dr.HasRows Then
                            ' A null image column makes this cast throw. The Catch below then
                            ' stores DBNull in the cell, and the row is kept.
                            Dim imageData As Byte() = CType(dr("AtmImg"), Byte())
                            dgvAtmList.Rows(IndexImg).Cells(2).Value = imageData
                        Else
                            dgvAtmList.Rows(IndexImg).Cells(2).Value = DBNull.Value
                        End If
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        dgvAtmList.Rows(IndexImg).Cells(2).Value = DBNull.Value
                    End Try
                Next
                GroupBoxRowsQty.Text = "Rows : " & dt.Rows.Count
            Else
                dgvAtmList.Rows.Clear()
                dgvAtmList.DataSource = Nothing
                GroupBoxRowsQty.Text = "Rows : 0"
            End If
        Catch ex As Exception
            dgvAtmList.Rows.Clear()
            dgvAtmList.DataSource = Nothing
            GroupBoxRowsQty.Text = "Rows : 0"
            If doesTableExist(DFAtmCardsTableName) = False Then
                CreateNewTableAtmCards()
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Column 2 holds the image bytes, so the shared formatter is given that column index.
    ''' </summary>
    Private Sub dgvAtmList_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvAtmList.CellFormatting
        FormatImageCell(e, 2)
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        LoadRecords()
    End Sub

    Private Sub txtIdCard_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCard.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnFilter.PerformClick()
        End If
        ' Escape clears a non-empty filter and reloads all cards. Escape on an empty box closes
        ' the form.
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If txtIdCard.Text.Length > 0 Then
                txtIdCard.Text = Nothing
                btnFilter.PerformClick()
                txtIdCard.Focus()
            Else
                Close()
            End If
        End If
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If dgvAtmList.RowCount > 0 Then
            Dim res As DialogResult = Nothing
            res = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.No Then
                Exit Sub
            End If
            Try
                ' Header text is included in the copy, and the form stays disabled while it runs.
                ' On failure, the Catch restores the form and single selection but leaves the copy
                ' mode as it was.
                dgvAtmList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                Me.Enabled = False
                dgvAtmList.MultiSelect = True
                dgvAtmList.SelectAll()
                My.Computer.Clipboard.SetDataObject(dgvAtmList.GetClipboardContent)
                dgvAtmList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                dgvAtmList.MultiSelect = False
                Me.Enabled = True
                System.Media.SystemSounds.Exclamation.Play()
                MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Enabled = True
                dgvAtmList.MultiSelect = False
            End Try
        Else
            ' An empty grid gives only the error sound, with no dialog.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

#End Region
#Region "Form Load"
    Private Sub AtmListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
#End Region
End Class

' Shows one month's attendance table in a grid, filtered by an ID-card prefix, and details for the
' selected staff member. The month picker picks which table is read, and both the picker and the
' debounced ID box feed LoadRecord. LoadRecord binds the rows, tints status cells through
' ColorFill and then calls ShowSelectedStaffName. ShowSelectedStaffName fills the labels and
' starts a background worker that loads and crops the photo. The worker and its completed handler
' pass the photo through the shared Rimage field and compare IDs, so a late result is not shown
' against a newer selection.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb

Public Class AttendanceList
#Region "************* Form Variable  *************"
    ''' <summary>
    ''' Holds the month table's name, rebuilt whenever the month picker changes; LoadRecord queries
    ''' whatever table it names.
    ''' </summary>
    Dim CurrentAttTableName As String = Nothing
    ''' <summary>
    ''' Counts timer ticks left before a typed ID filter is applied; each keystroke resets it to 10.
    ''' </summary>
    Dim wFilter As Integer = 10
    ''' <summary>
    ''' Written by the worker thread and read by the completed handler on the UI thread; it carries
    ''' the cropped photo between them.
    ''' </summary>
    Dim Rimage As Image
    ''' <summary>
    ''' Reused on each selection and cleared before each load, so it holds only the latest staff
    ''' lookup.
    ''' </summary>
    Dim Nametbl As DataTable = New DataTable()
#End Region
#Region "************* Function For All Records in Attendance List  *************"
    Sub LoadRecord()
        Try

            Dim DT As DataTable = New DataTable()
            DT.Clear()

            ' Unbinding first means an empty result leaves the grid empty rather than showing the
            ' previous month's rows.
            dgvAttendanceList.DataSource = Nothing

            ' The table name is concatenated because OLE DB parameters can only stand for values,
            ' not table names. Appending "%" gives a prefix match, so an empty box matches every
            ' ID.
            Dim sqlCmd = New OleDbCommand("select * from " & CurrentAttTableName & " where IdCardNumber like ? order by IdCardNumber", conDBM)
            sqlCmd.Parameters.AddWithValue("?", txtIdCardNumber.Text & "%")
            Call ConnectOledb()
            DT.Load(sqlCmd.ExecuteReader)
            Call DisConnectOledb()

            ' With no rows the grid stays unbound, RowCount is 0, and ShowSelectedStaffName then
            ' clears the detail labels.
            If DT.Rows.Count > 0 Then
                dgvAttendanceList.DataSource = DT
            End If

            If dgvAttendanceList.RowCount > 0 Then
                For i As Integer = 0 To dgvAttendanceList.Columns.Count - 1
                    dgvAttendanceList.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Shows the last column's numbers with three decimals, for example 2.5 as "2.500".
                dgvAttendanceList.Columns(dgvAttendanceList.Columns.Count - 1).DefaultCellStyle.Format = "0.000"

            End If

            Call ColorFill()

            GroupBoxRecordsQty.Text = DT.Rows.Count & " Records"
            Call ShowSelectedStaffName()

        Catch ex As Exception
            dgvAttendanceList.DataSource = Nothing
            GroupBoxRecordsQty.Text = "0 Records"
        End Try
    End Sub
#End Region
#Region "************* Function of DGV Color Filling  *************"
    Sub ColorFill()
        Try
            If dgvAttendanceList.RowCount > 0 Then
                Dim DBCNoOfday As Integer = 0
                Dim FirstDate As Date = ModuleIds.FirstDayOfMonth(dtpMonthYear.Value.Date)
                Dim LastDate As Date = ModuleIds.LastDayOfMonth(dtpMonthYear.Value.Date)
                ' Counts the days in the month. In a 30-day month the first and last days are 29
                ' days apart, so DBCNoOfday is 30 and the inner loop runs over columns 0 to 61.
                DBCNoOfday = DateDiff("d", FirstDate, LastDate, vbSunday) + 1
                For row As Integer = 0 To dgvAttendanceList.RowCount - 1
                    ' Each cell whose trimmed text equals one of six status letters gets that
                    ' letter's back colour. Any other text keeps its default colour.
                    For col As Integer = 0 To DBCNoOfday * 2 + 1
                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "F" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.Salmon
                            End If
                        End If

                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "C" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.Black
                            End If
                        End If

                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "H" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.DarkSalmon
                            End If
                        End If

                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "S" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.LimeGreen
                            End If
                        End If

                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "Y" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.Orange
                            End If
                        End If

                        If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim IsNot Nothing Then
                            If dgvAttendanceList.Rows(row).Cells(col).Value.ToString.Trim = "U" Then
                                dgvAttendanceList.Rows(row).Cells(col).Style.BackColor = Color.Blue
                            End If
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            MsgBox("Dgv Coloring Error Found ! : " & ex.Message)
        End Try
    End Sub
#End Region
#Region "************* On Load Form Date Time Picker Value Changed  *************"
    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged
        ' Builds the table name from the prefix, the full month name and the year. For March the
        ' name ends in "March" followed by the four-digit year.
        CurrentAttTableName = DFAttendanceTable & MonthName(dtpMonthYear.Value.Month, False) & dtpMonthYear.Value.Year
        Call LoadRecord()
    End Sub
#End Region
#Region "************* Retrieve Button Click  *************"
    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        ' Stops any pending debounce so the same filter is not loaded a second time when the timer
        ' fires.
        TimerTextChange.Stop()
        Call LoadRecord()
    End Sub
#End Region
#Region "************* Timer According to Id/Name Text Change  *************"
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        wFilter = 10
        TimerTextChange.Start()
    End Sub
#End Region
#Region "************* Function of Show Selected Staff Name with Details  *************"
    Sub ShowSelectedStaffName()
        If dgvAttendanceList.RowCount <= 0 Then
            lblEmployeeDetails.Text = Nothing
            lblWorkDaysShow.Text = Nothing
            PictureBoxStaffImage.Image = Nothing
            Exit Sub
        End If
        PictureBoxStaffImage.Image = Nothing
        Try
            ' Takes the value three columns from the end of the selected row for the work-days
            ' label.
            lblWorkDaysShow.Text = dgvAttendanceList.SelectedRows(0).Cells(dgvAttendanceList.Columns.Count - 3).Value.ToString
            ' If no row is selected, SelectedRows(0) throws, and the Catch clears the details
            ' label.
            Nametbl.Clear()
            Dim NameSqlcmd = New OleDbCommand("select * from " & DFRecordsTblName & " where IdCardNumber = ?", conDBM)
            NameSqlcmd.Parameters.AddWithValue("?", CStr(dgvAttendanceList.SelectedRows(0).Cells(0).Value))
            Call ConnectOledb()
            Nametbl.Load(NameSqlcmd.ExecuteReader)
            Call DisConnectOledb()
            If Nametbl.Rows.Count > 0 Then
                ' Joins the staff record's fields at positions 1, 8, 9 and 10 with " >> ". The
                ' positions follow the records table's column order.
                lblEmployeeDetails.Text = Nametbl.Rows(0).Item(1) & " >> " & Nametbl.Rows(0).Item(8) & " >> " & Nametbl.Rows(0).Item(9) & " >> " & Nametbl.Rows(0).Item(10)
                ' While a previous photo load is still running, no new load starts and the picture
                ' is left empty until that load ends and starts this one.
                If BackgroundWorkerStaffImage.IsBusy Then
                    BackgroundWorkerStaffImage.Dispose()
                    Rimage = Nothing
                    PictureBoxStaffImage.Image = Nothing
                Else
                    ' Passes the selected ID as the worker's argument, which is the only input the
                    ' worker receives.
                    PictureBoxStaffImage.Image = Nothing : BackgroundWorkerStaffImage.RunWorkerAsync(CStr(dgvAttendanceList.SelectedRows(0).Cells(0).Value))
                End If
            Else
                lblEmployeeDetails.Text = Nothing

            End If
        Catch ex As Exception
            lblEmployeeDetails.Text = Nothing
        End Try
    End Sub
#End Region
#Region "************* Function of DGV selection changed Show user name full identity  *************"
    Private Sub dgvAttendanceList_SelectionChanged(sender As Object, e As EventArgs) Handles dgvAttendanceList.SelectionChanged
        Call ShowSelectedStaffName()
    End Sub
#End Region
#Region "************* Open Attendance Form for Selected Staff  *************"
    Private Sub dgvAttendanceList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles dgvAttendanceList.MouseDoubleClick
        ' A double-click on an empty grid only beeps.
        If dgvAttendanceList.RowCount <= 0 Then System.Media.SystemSounds.Beep.Play() : Exit Sub
        ' Sets the shared month and ID before starting AttendanceForm's timer, so both values are
        ' in place when that timer runs.
        AttLiveDateMonth = dtpMonthYear.Value
        Try
            AttLiveIdNumber = dgvAttendanceList.SelectedRows(0).Cells(0).Value
            If AttendanceForm.Visible = True Then
                AttendanceForm.TimerAttListShow.Start()
            Else
                AttendanceForm.MdiParent = Home
                AttendanceForm.Show()
                AttendanceForm.TimerAttListShow.Start()
            End If

        Catch ex As Exception
            System.Media.SystemSounds.Beep.Play()
        End Try
    End Sub
#End Region
#Region "************* Timer Tick for Id Text Change Filter  *************"
    Private Sub TimerTextChange_Tick(sender As Object, e As EventArgs) Handles TimerTextChange.Tick
        ' Counts down from 10, then stops and loads on the tick after reaching 0. That is 11 ticks
        ' after the last keystroke, so typing quickly triggers only one query.
        If wFilter > 0 Then wFilter -= 1 Else TimerTextChange.Stop() : LoadRecord()
    End Sub
#End Region
#Region "************* Function For Coloring Dgv Cell  *************"
    Private Sub dgvAttendanceList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgvAttendanceList.RowsAdded
        Call ColoringRecords()
    End Sub
    Private Sub dgvAttendanceList_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgvAttendanceList.RowsRemoved
        Call ColoringRecords()
    End Sub

    Sub ColoringRecords()
        Try

        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "************* Starting Timer Load Form  *************"
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' Stops itself at once, so this setup runs only once per start.
        TimerLoadForm.Stop()
        If AttendanceForm.Visible = True Then
            ' Follows the attendance form's month when that form is open.
            dtpMonthYear.Value = AttendanceForm.dtpMonthYear.Value
        Else
            dtpMonthYear.Value = Today
        End If

        ' Setting the picker to the value it already has raises no ValueChanged event. Rebuilding
        ' the name and loading here makes sure the grid fills in that case too.
        Me.CurrentAttTableName = DFAttendanceTable & MonthName(dtpMonthYear.Value.Month, False) & dtpMonthYear.Value.Year
        If Visible = True Then
            Focus()
        Else
            Show()
        End If

        Call LoadRecord()

    End Sub
#End Region
#Region "************* Background Worker Function for Show Staff Images  *************"
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        ' The worker has its own connection, as the UI thread opens and closes the shared one on
        ' each selection. The ID is handed on so the completed handler can tell a stale photo.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
        ' Copies the ID into the result first, so it reaches the completed handler even when the
        ' load fails.
        e.Result = e.Argument
        Try
            Rimage = Nothing

            Dim cmdSi = New OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=?", con)
            cmdSi.Parameters.AddWithValue("?", CStr(e.Argument))
            Dim drd As OleDbDataReader

            con.Open()
            drd = cmdSi.ExecuteReader
            ' When the ID has no image row, reading StaffImg throws, and the Catch leaves Rimage
            ' empty.
            drd.Read()
            Dim brr() As Byte = drd("StaffImg")

            Dim mm As MemoryStream = New MemoryStream(brr)
            Dim img As Image = Image.FromStream(mm, True)

            ' A new bitmap starts fully transparent, so clipping the draw to an ellipse of the
            ' image's size leaves an oval photo with see-through corners.
            Dim bmp As Bitmap = New Bitmap(img.Width, img.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                Dim path As GraphicsPath = New GraphicsPath()
                path.AddEllipse(0, 0, img.Width, img.Height)
                Dim reg As Region = New Region(path)
                g.Clip = reg
                g.DrawImage(img, Point.Empty)
            End Using

            Rimage = bmp

            con.Close()
        Catch ex As Exception
            con.Close()
            Rimage = Nothing
        End Try
    End Sub
#End Region
#Region "************* Background Worker Run Complete Function  *************"
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            ' A selection changed during the load gets its own photo, not this one.
            If CStr(e.Result) <> CStr(dgvAttendanceList.SelectedRows(0).Cells(0).Value) Then ShowSelectedStaffName() : Exit Sub
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub
#End Region
#Region "************* Attendance List That Copy to Clipboard "
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click

        If dgvAttendanceList.RowCount > 0 Then
            Dim result As DialogResult = New DialogResult()
            result = System.Windows.Forms.MessageBox.Show("Do you want to Copy Records?", "Copy Records", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
            Try
                ' Header text is included only for this copy. Copy mode is disabled again
                ' afterwards, which stops Ctrl+C from copying the grid later.
                dgvAttendanceList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                ' The form stays disabled while every row is selected and copied, so the selection
                ' cannot change mid-copy.
                Me.Enabled = False
                dgvAttendanceList.MultiSelect = True
                dgvAttendanceList.SelectAll()
                My.Computer.Clipboard.SetDataObject(dgvAttendanceList.GetClipboardContent())
                dgvAttendanceList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                dgvAttendanceList.MultiSelect = False
                Me.Enabled = True
                System.Media.SystemSounds.Exclamation.Play()
                System.Windows.Forms.MessageBox.Show("The data has been copied successfully", "Copy Completed", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Re-enables the form and restores single selection even when the copy fails.
                Me.Enabled = True
                dgvAttendanceList.MultiSelect = False
            End Try
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
#End Region
End Class

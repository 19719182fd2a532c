' Builds a filtered payroll preview grid. Staff records are narrowed by name, nationality, group
' and ID-card prefixes, then matched by ID against the attendance table for the month chosen in
' dtpMonthYear. The matched rows fill dgvSlipShow, and a timer starts the document background
' worker once it is idle. The month's table name is kept in tblAttendanceMontsName: each date
' change sets it, and LoadRecordsAttendanceList reads it. On first load, the timer fills both
' filter combos, shows the form and sets the date, and that chain triggers the first retrieve.
Imports System.Data.OleDb
Imports System.ComponentModel


Partial Public Class PayrollPreview
    Inherits System.Windows.Forms.Form

#Region "Private Sub"

    Private Sub dtpMonthYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpMonthYear.ValueChanged
        Try
            ' The name is the attendance prefix followed by the full month name and the four-digit
            ' year, with no separators. Any error here is swallowed silently.
            tblAttendanceMontsName = ModuleIds.DFAttendanceTable & MonthName(dtpMonthYear.Value.Month, False) & dtpMonthYear.Value.Year
            btnRetreive.PerformClick()
        Catch ex As Exception

        End Try

    End Sub

    Sub LoadGroup()
        Try
            Dim cmd As OleDbCommand
            Dim dt As DataTable = New DataTable
            Dim i As Integer
            ' Only the first column of each group row is used, and rows come back sorted by
            ' Groups.
            cmd = New OleDbCommand("select * from " & ModuleIds.DFGroup & " order by Groups", ModuleConnection.conDBM)
            dt.Clear()
            ModuleConnection.ConnectOledb()
            dt.Load(cmd.ExecuteReader)

            ModuleConnection.DisConnectOledb()
            ' Both branches clear the list, so an empty table leaves the combo empty. A failure
            ' also empties it, with no message.
            If dt.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For i = 0 To dt.Rows.Count - 1
                    ComboBoxGroup.Items.Add(dt.Rows(i).Item(0))
                Next
            Else
                ComboBoxGroup.Items.Clear()
            End If
        Catch ex As Exception
            ModuleConnection.DisConnectOledb()
            ComboBoxGroup.Items.Clear()
        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ComboBoxCountry.Text = Nothing
        txtIdCard.Text = Nothing
        txtName.Text = Nothing
        ComboBoxGroup.Text = Nothing
        ' Setting the date raises ValueChanged only when it changes. The explicit click below
        ' makes sure a retrieve always happens, even though it may then run twice.
        dtpMonthYear.Value = Today.Date

        btnRetreive.PerformClick()

    End Sub
    Private Sub TimerLoadForm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoadForm.Tick
        ' The timer is stopped first so the load runs once. Later ticks on an already visible form
        ' only give it focus.
        TimerLoadForm.Stop()
        If Me.Visible = True Then
            Me.Focus()
        Else
            LoadGroup()
            LoadNationalitys()
            ' Shown first: the Retrieve click that ValueChanged performs acts only on a visible form.
            Me.Show()
            ' When the date differs, this raises ValueChanged, which sets the table name and
            ' performs the retrieve.
            dtpMonthYear.Value = Today.Date
            ProssesingChecking()
        End If

    End Sub

    Sub LoadNationalitys()
        Try
            Dim ConnDumr As System.Data.OleDb.OleDbCommand
            Dim dt As DataTable = New DataTable
            Dim i, j As Integer
            ConnDumr = New System.Data.OleDb.OleDbCommand("select * from " & ModuleIds.DFCountryTable & " order by Nationality", ModuleConnection.conDBM)
            dt.Clear()
            ModuleConnection.ConnectOledb()
            dt.Load(ConnDumr.ExecuteReader)

            ModuleConnection.DisConnectOledb()
            If dt.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                ' i and j advance together, so each row's first column is added in Nationality
                ' order. Unlike LoadGroup, a failure here shows a message.
                i = 0
                For j = 0 To dt.Rows.Count - 1
                    ComboBoxCountry.Items.Add(dt.Rows(i).Item(0))
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            ModuleConnection.DisConnectOledb()
            ComboBoxCountry.Items.Clear()
            MsgBox("Country Name Loading error : " & vbCrLf & ex.Message)
        End Try
    End Sub


    Private Sub btnRetreive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetreive.Click
        ' The grid and all four error combos are emptied before the reload refills them.
        btnMonthClose.Enabled = False
        dgvSlipShow.Rows.Clear()
        dgvSlipShow.DataSource = Nothing
        ErorrComboHard.Items.Clear()
        ErorrComboOptional.Items.Clear()
        ComboBoxErrorNormal.Items.Clear()
        ComboBoxErrorHard.Items.Clear()
        LoadRecordsAttendanceList()
    End Sub

    Sub LoadRecordsAttendanceList()
        Dim dt As DataTable = New DataTable
        dt.Clear()
        Dim dtAtd As DataTable = New DataTable
        dtAtd.Clear()
        dgvSlipShow.Rows.Clear()
        Try
            Dim objCmd As OleDbCommand
            Dim objCmd1 As OleDbCommand
            Dim i, tt, M As Integer
            Dim IdNumberA As String
            ' If the staff records table is missing, the master database is created and the grid
            ' is left empty.
            If ModuleIds.doesTableExist(ModuleIds.DFRecordsTblName) = False Then
                ModuleConnection.CreateMasterDbOledb()
                ModuleConnection.DisConnectOledb()
                Exit Sub
            End If

            ' OleDb binds the ? markers by position, so the parameters below must stay in this
            ' order. Appending "%" makes each filter a prefix match, and an empty box matches any
            ' non-null value.
            objCmd1 = New OleDb.OleDbCommand("select StaffName, Nationality, Groups, IdCardNumber from " & ModuleIds.DFRecordsTblName & " where StaffName like ? And Nationality like ? And Groups like ? And IdCardNumber like ? ", ModuleConnection.conDBM)
            objCmd1.Parameters.AddWithValue("@StaffName", txtName.Text & "%")
            objCmd1.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            objCmd1.Parameters.AddWithValue("@Groups", ComboBoxGroup.Text & "%")
            objCmd1.Parameters.AddWithValue("@IdCardNumber", txtIdCard.Text & "%")
            ModuleConnection.ConnectOledb()
            dt.Load(objCmd1.ExecuteReader)

            ' If no attendance table exists for the chosen month, the grid stays empty and the
            ' background work is never started.
            If ModuleIds.doesTableExist(tblAttendanceMontsName) = False Then
                dgvSlipShow.Rows.Clear()
                ModuleConnection.DisConnectOledb()
                Exit Sub
            End If
            ' Only the ID prefix filters attendance here. The name, nationality and group filters
            ' take effect through the ID matching below.
            objCmd = New OleDbCommand("select IdCardNumber, TotalWorkDay, TotalOverTimeDay, OtRate from " & tblAttendanceMontsName & " where IdCardNumber like ? order by IdCardNumber ASC", ModuleConnection.conDBM)
            objCmd.Parameters.AddWithValue("@IdCardNumber", txtIdCard.Text & "%")
            dtAtd.Load(objCmd.ExecuteReader)

            ModuleConnection.DisConnectOledb()

            If dtAtd.Rows.Count() > 0 Then
                M = 0
                ' For each attendance row, in ID order, the first staff record with the same
                ' non-empty ID adds one grid row. Attendance with no matching staff record is
                ' skipped, and the Exit For stops duplicate staff IDs from adding extra rows.
                For tt = 0 To dtAtd.Rows.Count - 1

                    If dt.Rows.Count > 0 Then
                        For i = 0 To dt.Rows.Count - 1
                            IdNumberA = dt.Rows(i).Item(3).ToString
                            If IdNumberA.Length > 0 Then
                                If IdNumberA = Convert.ToString(dtAtd.Rows(tt).Item(0).ToString) Then
                                    dgvSlipShow.Refresh()
                                    dgvSlipShow.Rows.Add()
                                    dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Height = 55
                                    ' RowCount is read after the Add, so this serial counts upward
                                    ' from the first added row.
                                    dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(0).Value = dgvSlipShow.RowCount
                                    dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(1).Value = dtAtd.Rows(tt).Item(0).ToString
                                    dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(11).Value = dtAtd.Rows(tt).Item(1).ToString
                                    ' A null overtime value makes Convert throw, which ends the
                                    ' load with the Error1 message.
                                    dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(13).Value = Convert.ToInt32(dtAtd.Rows(tt).Item(2))
                                    ' The OT rate is shown only when there are overtime days. For
                                    ' example, 0 overtime days shows a rate of 0 whatever OtRate
                                    ' holds.
                                    If Convert.ToInt32(dtAtd.Rows(tt).Item(2)) > 0 Then
                                        dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(14).Value = Convert.ToDouble(dtAtd.Rows(tt).Item(3))
                                    Else
                                        dgvSlipShow.Rows(dgvSlipShow.RowCount - 1).Cells(14).Value = 0
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
                ' This starts only when attendance rows exist. If none of them matched a staff
                ' record, the tick finds an empty grid and just stops.
                TimerBgWork.Start()
            End If
        Catch ex As Exception
            ModuleConnection.DisConnectOledb()
            MsgBox("Error1 : " & ex.Message)
        End Try
    End Sub

    Private Sub dgvSlipShow_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvSlipShow.CellFormatting
        ' Column index 2 is passed to FormatImageCell for every formatted cell.
        FormatImageCell(e, 2)
    End Sub

    Private Sub TimerBgWork_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBgWork.Tick
        ' The timer keeps polling until the worker is idle, because RunWorkerAsync throws if it is
        ' already busy.
        If Not BackgroundWorkerDoc.IsBusy Then
            TimerBgWork.Stop()
            If dgvSlipShow.Rows.Count > 0 Then
                ErorrComboOptional.Items.Clear()
                ErorrComboHard.Items.Clear()
                ComboBoxErrorNormal.Items.Clear()
                ComboBoxErrorHard.Items.Clear()
                BackgroundWorkerDoc.RunWorkerAsync()
            End If
        End If

    End Sub

    Private Sub dgvSlipShow_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvSlipShow.MouseDoubleClick
        If dgvSlipShow.RowCount > 0 Then
            With My.Forms.Home
                ' The selected row's ID card is copied into the Home form's toolstrip box.
                ' SendKeys then sends Enter to whatever control has focus, which is meant to be
                ' that box.
                .ToolStriptxtIdCard.Text = dgvSlipShow.SelectedRows(0).Cells(1).Value.ToString
                .ToolStriptxtIdCard.Focus()
                .ToolStriptxtIdCard.Select()
                SendKeys.Send("{ENTER}")
            End With
        End If
    End Sub

#End Region
End Class

' Lists staff records in a grid, lets the user narrow them with filter controls, and shows a
' round-cropped photo for one record. TimerLoadForm runs once to fill the group, subgroup and
' nationality combo boxes and then the unfiltered grid. Every filter edit reaches
' FilterRecordsLoad through btnFilter.PerformClick. Both record loaders refill AllRecordsTable and
' DgvList, then restart TimerImgShow, which loads the first row's photo on its sixth tick. Photos
' are loaded by BackgroundWorkerStaffImage for the ID card number in stringinv, and the result
' reaches the picture box through Rimage. The grid can also be exported to an Excel workbook or
' copied to the clipboard.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop

Public Class AllRecords

    ''' <summary>
    ''' Holds the rows of the latest load, cleared and refilled by LoadRecords and
    ''' FilterRecordsLoad. Grid cells 0 to 18 are copied from its columns 0 to 18 by position, so
    ''' the table's column order decides what each grid column shows.
    ''' </summary>
    Private AllRecordsTable As New DataTable

    ''' <summary>
    ''' Hands the cropped photo from the worker thread to RunWorkerCompleted, which is the only
    ''' place it is put on the picture box. It is set to Nothing at the start of each load, so a
    ''' failed load leaves the box empty.
    ''' </summary>
    Private Rimage As Image

    ''' <summary>
    ''' Tick counter for TimerImgShow. Both loaders reset it to 0, so the first-row photo load
    ''' always waits six ticks after the grid is filled.
    ''' </summary>
    Private iftime As Integer = 0
    ''' <summary>
    ''' ID card number (grid cell 15) of the row whose photo is wanted. The timer tick and
    ''' SelectionChanged write it, and DoWork and the photo double-click read it. LoadSubGroup
    ''' declares a local of the same name that hides this field inside that method.
    ''' </summary>
    Private stringinv As String = Nothing
    ''' <summary>
    ''' Set when a selection changes while the worker is busy, so the photo is loaded again when
    ''' the running load completes.
    ''' </summary>
    Private ImageLoadPending As Boolean = False

    ''' <summary>
    ''' Fills ComboBoxGroup with the first column of the group table in Groups order. The list is
    ''' cleared only when rows come back, so an empty table keeps the old items. Any error clears
    ''' the list and shows a message.
    ''' </summary>
    Public Sub LoadGroup()
        Try
            Dim dt1 As New DataTable
            Dim da1 As New OleDbCommand("select * from " & DFGroup & " order by Groups", conDBM)
            dt1.Clear()
            ConnectOledb()
            dt1.Load(da1.ExecuteReader)
            DisConnectOledb()
            If dt1.Rows.Count > 0 Then
                ComboBoxGroup.Items.Clear()
                For rowIndex As Integer = 0 To dt1.Rows.Count - 1

                    ComboBoxGroup.Items.Add(dt1.Rows(rowIndex)(0))
                Next
            End If
        Catch ex As Exception
            ComboBoxGroup.Items.Clear()
            MsgBox("Group Name Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ComboBoxSubGroup with column 1 of every subgroup row and adds each name only once. A
    ''' name used under several groups therefore appears a single time; for example, rows (A, X),
    ''' (B, X) and (B, Y) give X and Y.
    ''' </summary>
    Public Sub LoadSubGroup()
        Try
            Dim dt1 As New DataTable
            Dim da1 As New OleDbCommand("select * from " & DFSubGroup & " order by SubGroup", conDBM)
            dt1.Clear()
            ConnectOledb()
            dt1.Load(da1.ExecuteReader)
            DisConnectOledb()
            If dt1.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()
                Dim stringinv As String = Nothing
                Dim ifFoundInArray As Boolean

                For rowIndex As Integer = 0 To dt1.Rows.Count - 1
                    ' The flag stays True until the scan below finds the value already in the
                    ' list, and only then is the add skipped.
                    ifFoundInArray = True
                    stringinv = dt1.Rows(rowIndex)(1)
                    ' The first value goes straight in because there is nothing to compare it
                    ' with. Later values are checked against every item already listed.
                    If ComboBoxSubGroup.Items.Count > 0 Then
                        For iCounter As Integer = 0 To ComboBoxSubGroup.Items.Count - 1
                            If stringinv = ComboBoxSubGroup.Items(iCounter).ToString Then
                                ifFoundInArray = False
                            End If
                        Next
                        If ifFoundInArray = True Then
                            ComboBoxSubGroup.Items.Add(dt1.Rows(rowIndex)(1))
                        End If
                        ifFoundInArray = True
                    Else
                        ComboBoxSubGroup.Items.Add(dt1.Rows(rowIndex)(1))
                        ComboBoxSubGroup.Refresh()
                    End If

                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the subgroup list with the subgroups of the group text now shown. With empty group
    ''' text, the query looks for rows whose Groups equals empty text.
    ''' </summary>
    Public Sub FilterSubGroup()
        If ComboBoxGroup.Text.Length <= 0 Then
            ComboBoxSubGroup.Items.Clear()
        End If
        Try
            ComboBoxSubGroup.Items.Clear()
            Dim dt1 As New DataTable
            Dim da1 As New OleDbCommand("select * from " & DFSubGroup & " where Groups = ? order by SubGroup", conDBM)
            ' OleDb binds parameters by position to the ? marks, so the name given here is only a
            ' label.
            da1.Parameters.AddWithValue("@Groups", ComboBoxGroup.Text)
            dt1.Clear()
            ConnectOledb()
            dt1.Load(da1.ExecuteReader)
            DisConnectOledb()
            If dt1.Rows.Count > 0 Then
                ComboBoxSubGroup.Items.Clear()

                For rowIndex As Integer = 0 To dt1.Rows.Count - 1
                    ComboBoxSubGroup.Items.Add(dt1.Rows(rowIndex)(1))
                Next
            End If
        Catch ex As Exception
            ComboBoxSubGroup.Items.Clear()
            MsgBox("SubGroup Name Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ComboBoxCountry with the first column of the country table in Nationality order.
    ''' iCountIndex moves in step with rowIndex, so every row is read once.
    ''' </summary>
    Public Sub LoadNationalitys()
        Try
            Dim dt1 As New DataTable
            Dim da1 As New OleDbCommand("select * from " & DFCountryTable & " order by Nationality", conDBM)
            dt1.Clear()
            ConnectOledb()
            dt1.Load(da1.ExecuteReader)
            DisConnectOledb()
            If dt1.Rows.Count > 0 Then
                ComboBoxCountry.Items.Clear()
                Dim iCountIndex As Integer = 0
                For rowIndex As Integer = 0 To dt1.Rows.Count - 1
                    ComboBoxCountry.Items.Add(dt1.Rows(iCountIndex)(0))
                    iCountIndex = iCountIndex + 1
                Next
            End If
        Catch ex As Exception
            ComboBoxCountry.Items.Clear()
            MsgBox("Passport Duplicate test error : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads every record with no filter. Stopping the timer and resetting iftime first makes the
    ''' first-row photo load count its six ticks from the end of this load.
    ''' </summary>
    Public Sub LoadRecords()
        iftime = 0
        TimerImgShow.Stop()
        PictureBoxStaffImage.Image = Nothing
        Try
            ' Clearing the rows raises RowsRemoved, which updates the row count label before the
            ' new rows arrive.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            Dim da1 As New OleDbCommand("select * from " & DFRecordsTblName & " order by ID", conDBM)
            ConnectOledb()
            AllRecordsTable.Load(da1.ExecuteReader)
            DisConnectOledb()
            Dim ifdbnull As Boolean = False
            If AllRecordsTable.Rows.Count > 0 Then
                For rowIndex As Integer = 0 To AllRecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    ' Grid cells are filled by index, matching table columns 0 to 18, and cell 19
                    ' receives the computed Age.
                    DgvList.Rows(rowIndex).Cells(0).Value = AllRecordsTable.Rows(rowIndex)(0).ToString
                    DgvList.Rows(rowIndex).Cells(1).Value = AllRecordsTable.Rows(rowIndex)(1).ToString
                    ' ifdbnull records whether column 2 has a date. A null shows "00/00/0000" and
                    ' leaves the Age cell empty.
                    If IsDBNull(AllRecordsTable.Rows(rowIndex)(2)) = False Then
                        DgvList.Rows(rowIndex).Cells(2).Value = Format(AllRecordsTable.Rows(rowIndex)(2), "dd/MM/yyyy")
                        ifdbnull = True
                    Else
                        DgvList.Rows(rowIndex).Cells(2).Value = "00/00/0000"
                        ifdbnull = False
                    End If
                    DgvList.Rows(rowIndex).Cells(3).Value = AllRecordsTable.Rows(rowIndex)(3).ToString
                    DgvList.Rows(rowIndex).Cells(4).Value = AllRecordsTable.Rows(rowIndex)(4).ToString
                    DgvList.Rows(rowIndex).Cells(5).Value = AllRecordsTable.Rows(rowIndex)(5).ToString
                    DgvList.Rows(rowIndex).Cells(6).Value = AllRecordsTable.Rows(rowIndex)(6).ToString
                    DgvList.Rows(rowIndex).Cells(7).Value = AllRecordsTable.Rows(rowIndex)(7).ToString
                    DgvList.Rows(rowIndex).Cells(8).Value = AllRecordsTable.Rows(rowIndex)(8).ToString
                    DgvList.Rows(rowIndex).Cells(9).Value = AllRecordsTable.Rows(rowIndex)(9).ToString
                    DgvList.Rows(rowIndex).Cells(10).Value = AllRecordsTable.Rows(rowIndex)(10).ToString
                    DgvList.Rows(rowIndex).Cells(11).Value = AllRecordsTable.Rows(rowIndex)(11).ToString
                    ' Columns 12, 13 and 16 are cast to Date without a null check. A null in any
                    ' of them raises an error, and the catch below then clears the whole grid.
                    Dim start As Date = AllRecordsTable.Rows(rowIndex)(12)
                    DgvList.Rows(rowIndex).Cells(12).Value = Format(start.Date, "dd/MM/yyyy")
                    Dim start2 As Date = AllRecordsTable.Rows(rowIndex)(13)
                    DgvList.Rows(rowIndex).Cells(13).Value = Format(start2.Date, "dd/MM/yyyy")
                    DgvList.Rows(rowIndex).Cells(14).Value = AllRecordsTable.Rows(rowIndex)(14).ToString
                    DgvList.Rows(rowIndex).Cells(15).Value = AllRecordsTable.Rows(rowIndex)(15).ToString
                    Dim start3 As Date = AllRecordsTable.Rows(rowIndex)(16)
                    DgvList.Rows(rowIndex).Cells(16).Value = Format(start3.Date, "dd/MM/yyyy")
                    DgvList.Rows(rowIndex).Cells(17).Value = AllRecordsTable.Rows(rowIndex)(17).ToString
                    DgvList.Rows(rowIndex).Cells(18).Value = AllRecordsTable.Rows(rowIndex)(18).ToString
                    If ifdbnull = True Then
                        Dim StartDate As DateTime
                        ' Reads the date from the table, so it does not depend on the current culture.
                        StartDate = Convert.ToDateTime(AllRecordsTable.Rows(rowIndex)(2))
                        Dim WorkingAge As String = Nothing
                        ' Completed months are the month boundaries crossed, less one while this
                        ' month's day is before the start day. For 01/03/1990 and a today in June
                        ' 2024 that is 411 months, giving 34 years and 411 Mod 12 = 3, "34 Y, 3 M".
                        Dim TotalYears As Integer = (DateDiff(DateInterval.Month, StartDate, Now) - If(Now.Day < StartDate.Day, 1, 0)) \ 12
                        Dim Months As Integer = (DateDiff(DateInterval.Month, StartDate, Now) - If(Now.Day < StartDate.Day, 1, 0)) Mod 12
                        ' Less than one completed month leaves Age empty.
                        If TotalYears <= 0 And Months <= 0 Then
                            WorkingAge = Nothing
                        Else
                            WorkingAge = TotalYears & " Y, " & Months & " M"
                        End If
                        DgvList.Rows(rowIndex).Cells(19).Value = WorkingAge
                    Else
                        DgvList.Rows(rowIndex).Cells(19).Value = Nothing
                    End If

                Next
            Else
                ' With no rows the grid is emptied and a message is shown. The timer is still
                ' restarted, so its tick clears the photo.
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
                MsgBox("No Record Found!")
            End If
            TimerImgShow.Start()
        Catch ex As Exception
            ' The timer was stopped at the start and is not restarted on this path, so no photo
            ' loads until the next successful load.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            PictureBoxStaffImage.Image = Nothing
            MsgBox("Records Loading Error  : " & vbNewLine & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Refills the grid the same way as LoadRecords, but from a query built from the seven filter
    ''' controls. An empty result or an error only empties the grid and shows no message.
    ''' </summary>
    Public Sub FilterRecordsLoad()
        iftime = 0
        PictureBoxStaffImage.Image = Nothing
        TimerImgShow.Stop()
        Try
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            AllRecordsTable.Clear()
            ' Every filter is a prefix match such as 'AB%'. An empty field becomes '%', which
            ' matches any value that is not null. A null in any of these seven columns is compared
            ' as empty text, so such a row still matches an empty filter.
            Dim da1 As New OleDbCommand("select * from " & DFRecordsTblName & " where IIf(IsNull(StaffName), '', StaffName) like ? and  IIf(IsNull(Nationality), '', Nationality) like ? and IIf(IsNull(Groups), '', Groups) like ? and IIf(IsNull(SubGroup), '', SubGroup) like ? and IIf(IsNull(PassportNo), '', PassportNo) like ? and IIf(IsNull(IdCardNumber), '', IdCardNumber) like ? and IIf(IsNull(Present), '', Present) like ? order by ID", conDBM)
            ' Parameters bind in order to the ? marks, so these seven lines must stay in the same
            ' order as the columns in the where clause.
            da1.Parameters.AddWithValue("@StaffName", txtEmployeeName.Text & "%")
            da1.Parameters.AddWithValue("@Nationality", ComboBoxCountry.Text & "%")
            da1.Parameters.AddWithValue("@Groups", ComboBoxGroup.Text & "%")
            da1.Parameters.AddWithValue("@SubGroup", ComboBoxSubGroup.Text & "%")
            da1.Parameters.AddWithValue("@PassportNo", txtPassportNumber.Text & "%")
            da1.Parameters.AddWithValue("@IdCardNumber", txtIdCardNumber.Text & "%")
            da1.Parameters.AddWithValue("@Present", ComboBoxPresent.Text & "%")
            ConnectOledb()
            AllRecordsTable.Load(da1.ExecuteReader)
            DisConnectOledb()
            Dim ifdbnull As Boolean = False
            If AllRecordsTable.Rows.Count > 0 Then
                For rowIndex As Integer = 0 To AllRecordsTable.Rows.Count - 1
                    DgvList.Rows.Add()
                    DgvList.Rows(rowIndex).Cells(0).Value = AllRecordsTable.Rows(rowIndex)(0).ToString
                    DgvList.Rows(rowIndex).Cells(1).Value = AllRecordsTable.Rows(rowIndex)(1).ToString
                    If IsDBNull(AllRecordsTable.Rows(rowIndex)(2)) = False Then
                        DgvList.Rows(rowIndex).Cells(2).Value = Format(AllRecordsTable.Rows(rowIndex)(2), "dd/MM/yyyy")
                        ifdbnull = True
                    Else
                        DgvList.Rows(rowIndex).Cells(2).Value = "00/00/0000"
                        ifdbnull = False
                    End If
                    DgvList.Rows(rowIndex).Cells(3).Value = AllRecordsTable.Rows(rowIndex)(3).ToString
                    DgvList.Rows(rowIndex).Cells(4).Value = AllRecordsTable.Rows(rowIndex)(4).ToString
                    DgvList.Rows(rowIndex).Cells(5).Value = AllRecordsTable.Rows(rowIndex)(5).ToString
                    DgvList.Rows(rowIndex).Cells(6).Value = AllRecordsTable.Rows(rowIndex)(6).ToString
                    DgvList.Rows(rowIndex).Cells(7).Value = AllRecordsTable.Rows(rowIndex)(7).ToString
                    DgvList.Rows(rowIndex).Cells(8).Value = AllRecordsTable.Rows(rowIndex)(8).ToString
                    DgvList.Rows(rowIndex).Cells(9).Value = AllRecordsTable.Rows(rowIndex)(9).ToString
                    DgvList.Rows(rowIndex).Cells(10).Value = AllRecordsTable.Rows(rowIndex)(10).ToString
                    DgvList.Rows(rowIndex).Cells(11).Value = AllRecordsTable.Rows(rowIndex)(11).ToString
                    Dim start As Date = AllRecordsTable.Rows(rowIndex)(12)
                    DgvList.Rows(rowIndex).Cells(12).Value = Format(start.Date, "dd/MM/yyyy")
                    Dim start2 As Date = AllRecordsTable.Rows(rowIndex)(13)
                    DgvList.Rows(rowIndex).Cells(13).Value = Format(start2.Date, "dd/MM/yyyy")
                    DgvList.Rows(rowIndex).Cells(14).Value = AllRecordsTable.Rows(rowIndex)(14).ToString
                    DgvList.Rows(rowIndex).Cells(15).Value = AllRecordsTable.Rows(rowIndex)(15).ToString
                    Dim start3 As Date = AllRecordsTable.Rows(rowIndex)(16)
                    DgvList.Rows(rowIndex).Cells(16).Value = Format(start3.Date, "dd/MM/yyyy")
                    DgvList.Rows(rowIndex).Cells(17).Value = AllRecordsTable.Rows(rowIndex)(17).ToString
                    DgvList.Rows(rowIndex).Cells(18).Value = AllRecordsTable.Rows(rowIndex)(18).ToString
                    ' Age is computed here from the grid's formatted date text, not from the table
                    ' value.
                    If ifdbnull = True Then
                        Dim StartDate As DateTime
                        ' The "dd/MM/yyyy" text is parsed with the current culture's date order.
                        StartDate = Convert.ToDateTime(DgvList.Rows(rowIndex).Cells(2).Value)
                        Dim WorkingAge As String = Nothing
                        ' Years are calendar-year boundaries crossed, and months are month
                        ' boundaries crossed taken modulo 12. From 15/03/2020 to a day in June
                        ' 2024, that gives 4 and 51 Mod 12 = 3, so "4 Y, 3 M".
                        Dim TotalYears As Integer = DateDiff(DateInterval.Year, StartDate, Now)
                        Dim Months As Integer = DateDiff(DateInterval.Month, StartDate, Now) Mod 12
                        ' A start date in the current calendar year gives 0 years, and the Age
                        ' cell stays empty.
                        If TotalYears <= 0 Or TotalYears <= 0 Then
                            WorkingAge = Nothing
                        Else
                            WorkingAge = TotalYears & " Y, " & Months & " M"
                        End If
                        DgvList.Rows(rowIndex).Cells(19).Value = WorkingAge
                    Else
                        DgvList.Rows(rowIndex).Cells(19).Value = Nothing
                    End If
                Next
            Else
                DgvList.Rows.Clear()
                DgvList.DataSource = Nothing
            End If
            TimerImgShow.Start()
        Catch ex As Exception
            ' The timer stays stopped here, as in LoadRecords, and no message is shown.
            DgvList.Rows.Clear()
            DgvList.DataSource = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Every filter text or selection handler below reaches the query through this button's
    ''' PerformClick.
    ''' </summary>
    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        FilterRecordsLoad()
    End Sub
    ''' <summary>
    ''' Empties each filter control and then reloads everything. Each text box cleared raises its
    ''' TextChanged handler and runs a filtered load. LoadSubGroup then restores the full subgroup
    ''' list, and LoadRecords performs the final unfiltered load.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        txtEmployeeName.Text = Nothing
        ComboBoxGroup.Text = Nothing
        ComboBoxSubGroup.Text = Nothing
        ComboBoxCountry.Text = Nothing
        txtPassportNumber.Text = Nothing
        txtPassportNumber.Text = Nothing
        txtIdCardNumber.Text = Nothing
        PictureBoxStaffImage.Image = Nothing
        ComboBoxPresent.Text = Nothing
        LoadSubGroup()
        LoadRecords()
    End Sub

    ''' <summary>
    ''' Copies the ID card number of the first selected row into Home's toolbar box, focuses it and
    ''' sends Enter, so that box's own Enter handling runs on the number. Any error, such as no
    ''' selected row, is ignored.
    ''' </summary>
    Private Sub DgvList_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvList.CellMouseDoubleClick
        Try
            Home.ToolStriptxtIdCard.Text = DgvList.SelectedRows(0).Cells(15).Value
            Home.ToolStriptxtIdCard.Focus()
            SendKeys.Send("{Enter}")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to a new Excel workbook through COM interop after asking the user. An empty
    ''' grid only plays the error sound.
    ''' </summary>
    Private Sub lblExporttoExcel_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblExporttoExcel.MouseDoubleClick
        If (DgvList.RowCount <= 0) Then
            System.Media.SystemSounds.Hand.Play()
        Else
            Dim result As New DialogResult
            result = MessageBox.Show("Do you want to export staff records?", "Exporting Staff Records to Excel File", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                Try

                    Dim xls As New Excel.Application
                    Dim m_objBooks As Object
                    m_objBooks = System.Reflection.Missing.Value
                    Dim xlBook As Excel.Workbook = xls.Workbooks.Add(m_objBooks)
                    ' The sheet is found by the default name of the first sheet in a new workbook.
                    Dim xlSheet As Excel.Worksheet = xlBook.Sheets("sheet1")
                    xlSheet.Cells(1, 1).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    ' The 20 captions follow the grid's column order, cell 0 to cell 19, since the
                    ' data loop below writes columns by position.
                    xlSheet.Cells(1, 1) = "ID"
                    xlSheet.Cells(1, 2) = "Employee Name"
                    xlSheet.Cells(1, 3) = "Date Of Birth"
                    xlSheet.Cells(1, 4) = "Mobile Number"
                    xlSheet.Cells(1, 5) = "Address"
                    xlSheet.Cells(1, 6) = "Country"
                    xlSheet.Cells(1, 7) = "Gender"
                    xlSheet.Cells(1, 8) = "Related Person"
                    xlSheet.Cells(1, 9) = "FingerPrint ID"
                    xlSheet.Cells(1, 10) = "Groups"
                    xlSheet.Cells(1, 11) = "Sub Group"
                    xlSheet.Cells(1, 12) = "Passport Number"
                    xlSheet.Cells(1, 13) = "Passport ExpiryDate"
                    xlSheet.Cells(1, 14) = "Join Date"
                    xlSheet.Cells(1, 15) = "Grade"
                    xlSheet.Cells(1, 16) = "IDCard Number"
                    xlSheet.Cells(1, 17) = "IDCard Expiry Date"
                    xlSheet.Cells(1, 18) = "Present"
                    xlSheet.Cells(1, 19) = "About US"
                    xlSheet.Cells(1, 20) = "Age"
                    xlSheet.Rows("1:1").Font.FontStyle = "Bold"
                    xlSheet.Rows("1:1").Font.Size = 14

                    ' Grid data starts at Excel row 2, below the captions. Grid cell (column 0,
                    ' row 0) goes to Excel cell (2, 1), and each value is written as text.
                    For Row As Integer = 0 To DgvList.RowCount - 1
                        For Col As Integer = 0 To DgvList.ColumnCount - 1
                            xlSheet.Cells(Row + 2, Col + 1) = Convert.ToString(DgvList(Col, Row).Value)
                        Next
                    Next
                    ' With alerts off, SaveAs replaces an existing file of the same name without a
                    ' prompt.
                    xls.DisplayAlerts = False
                    ' The file name is built from a setting and saved in the user's Documents folder.
                    xlBook.SaveAs(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), My.Settings.TblCompanyNameTitle & " Employee Record List.xlsx"))
                    xlBook.Close()
                    xls.Quit()
                    System.Media.SystemSounds.Exclamation.Play()
                    MsgBox("Exported Successfully")
                Catch ex As Exception
                    System.Media.SystemSounds.Hand.Play()
                    MsgBox("Exporting ID Card Error Found!" & vbNewLine & ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each filter control change reruns the filtered query at once, and text boxes do so on every
    ''' keystroke.
    ''' </summary>
    Private Sub ComboBoxSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.SelectedIndexChanged
        btnFilter.PerformClick()
    End Sub

    Private Sub txtEmployeeName_TextChanged(sender As Object, e As EventArgs) Handles txtEmployeeName.TextChanged
        btnFilter.PerformClick()
    End Sub

    Private Sub txtPassportNumber_TextChanged(sender As Object, e As EventArgs) Handles txtPassportNumber.TextChanged
        btnFilter.PerformClick()
    End Sub

    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        btnFilter.PerformClick()
    End Sub

    Private Sub ComboBoxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCountry.SelectedIndexChanged
        btnFilter.PerformClick()
    End Sub

    Private Sub ComboBoxPresent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPresent.SelectedIndexChanged
        btnFilter.PerformClick()
    End Sub

    ''' <summary>
    ''' Copies the whole grid with header text to the clipboard after confirmation. Header copy and
    ''' multi-select are turned on only for this copy. SelectAll raises SelectionChanged, which
    ''' starts a photo load.
    ''' </summary>
    Private Sub lblCopyObject_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lblCopyObject.MouseDoubleClick
        If DgvList.RowCount > 0 Then
            Dim result As New DialogResult
            result = MessageBox.Show("Do you want to Copy Records?", "Copy Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                Try
                    Me.DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                    ' The form is disabled while the rows are selected and copied, and the catch
                    ' turns it back on if the copy fails.
                    Me.Enabled = False
                    DgvList.MultiSelect = True
                    DgvList.SelectAll()
                    My.Computer.Clipboard.SetDataObject(Me.DgvList.GetClipboardContent())
                    ' Copy mode is set back to Disable, so ordinary Ctrl+C in the grid copies
                    ' nothing afterwards.
                    Me.DgvList.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
                    DgvList.MultiSelect = False
                    Me.Enabled = True
                    System.Media.SystemSounds.Exclamation.Play()
                    MessageBox.Show("The data has been copied successfully", "Copy Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Me.Enabled = True
                    DgvList.MultiSelect = False
                End Try
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the row count label equal to the grid's RowCount after rows are removed. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub DgvList_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DgvList.RowsRemoved
        Try
            Me.ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised once for each row the loaders add, so the label counts up during a load.
    ''' </summary>
    Private Sub DgvList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DgvList.RowsAdded
        Try
            Me.ToolStripStatuslblRowsQty.Text = DgvList.RowCount
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. It reads stringinv, fetches the StaffImg bytes for that ID card,
    ''' decodes them and draws the photo inside an ellipse that fills the image. Pixels outside the
    ''' ellipse stay transparent in the new 32-bit bitmap. The picture box is cleared through
    ''' BeginInvoke, so the change runs on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Try
            Rimage = Nothing
            Me.BeginInvoke(Sub() PictureBoxStaffImage.Image = Nothing)
            Dim stritaffprofile As OleDb.OleDbDataReader
            Dim TempCmd As New OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=?", conDBM)
            TempCmd.Parameters.AddWithValue("@IdCardNumber", stringinv)
            ConnectOledb()
            stritaffprofile = TempCmd.ExecuteReader()
            ' Read's result is not checked. When no row matches, or StaffImg is null, reading the
            ' field throws, Rimage stays Nothing and the box stays empty.
            stritaffprofile.Read()
            Dim stritaffimges() As Byte = stritaffprofile("StaffImg")
            stritaffprofile.Close()
            Dim m As New MemoryStream(stritaffimges)
            Dim image As System.Drawing.Image = System.Drawing.Image.FromStream(m, True)
            Dim result As Bitmap = New Bitmap(image.Width, image.Height)
            'create a Bitmap from the cropped image
            Using g As Graphics = Graphics.FromImage(result)
                'create a new path and use it as the regions
                Dim pth As GraphicsPath = New GraphicsPath()
                ' The ellipse is inscribed in the full image rectangle, so a square photo becomes
                ' a circle.
                pth.AddEllipse(0, 0, image.Width, image.Height)
                Dim rg As Region = New Region(pth)

                'set the cropping region of the graphics object to "pth"
                g.Clip = rg

                'draw the original image
                g.DrawImage(image, Point.Empty)
                rg.Dispose()
                pth.Dispose()
            End Using
            image.Dispose()
            m.Dispose()
            Rimage = result
            DisConnectOledb()
        Catch ex As Exception
            DisConnectOledb()
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. If a selection changed during the run, the stale Rimage
    ''' is skipped and a new run starts with the current stringinv.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            If ImageLoadPending = True Then
                ImageLoadPending = False
                BackgroundWorkerStaffImage.RunWorkerAsync()
                Exit Sub
            End If
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The first five ticks after a load only count. The sixth tick stops the timer and loads the
    ''' photo of the grid's first row, not of the selected row.
    ''' </summary>
    Private Sub TimerImgShow_Tick(sender As Object, e As EventArgs) Handles TimerImgShow.Tick
        If iftime < 5 Then
            iftime = iftime + 1
        Else
            TimerImgShow.Stop()
            Try
                If (DgvList.RowCount > 0) Then
                    ' Cell 15 holds the ID card number that DoWork looks up.
                    stringinv = DgvList.Rows(0).Cells(15).Value.ToString
                    If BackgroundWorkerStaffImage.IsBusy = True Then
                        BackgroundWorkerStaffImage.Dispose()
                        Rimage = Nothing
                        PictureBoxStaffImage.Image = Nothing
                    Else
                        BackgroundWorkerStaffImage.RunWorkerAsync()
                    End If
                Else
                    PictureBoxStaffImage.Image = Nothing
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads the photo of the first selected row whenever the selection changes. An empty grid just
    ''' clears the box, and errors are ignored.
    ''' </summary>
    Private Sub DgvList_SelectionChanged(sender As Object, e As EventArgs) Handles DgvList.SelectionChanged
        Try
            If (DgvList.RowCount > 0) Then
                stringinv = DgvList.SelectedRows(0).Cells(15).Value.ToString
                ' A new load starts when the worker is idle, or once the running load completes.
                If BackgroundWorkerStaffImage.IsBusy = True Then
                    BackgroundWorkerStaffImage.Dispose()
                    ImageLoadPending = True
                    Rimage = Nothing
                    PictureBoxStaffImage.Image = Nothing
                Else
                    BackgroundWorkerStaffImage.RunWorkerAsync()
                End If
            Else
                PictureBoxStaffImage.Image = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Finds where stringinv sits among the image table's ID card numbers in sorted order and
    ''' stores that index in AllImgIndexImges. It then shows AllImagesRecords and starts its
    ''' TimerShowRecords. For IDs A1, B2, C3 and stringinv B2, the index is 1. No match resets the
    ''' index to 0 and shows a message.
    ''' </summary>
    Private Sub PictureBoxStaffImage_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBoxStaffImage.MouseDoubleClick
        If (DgvList.RowCount > 0) Then
            AllImgIndexImges = 0
            Try
                Dim dt1 As New DataTable
                Dim da1 As New OleDbCommand("select IdCardNumber from " & DFImagesTable & " order by IdCardNumber", conDBM)
                dt1.Clear()
                ConnectOledb()
                dt1.Load(da1.ExecuteReader)
                DisConnectOledb()
                If dt1.Rows.Count > 0 Then
                    Dim xlRows As Integer = dt1.Rows.Count - 1
                    Dim stringimg As String = Nothing
                    For rowIndex As Integer = 0 To xlRows
                        stringimg = Convert.ToString(dt1.Rows(rowIndex)(0))
                        AllImgIndexImges = rowIndex
                        If stringimg = stringinv Then
                            AllImagesRecords.MdiParent = Home
                            If AllImagesRecords.Visible = True Then
                                AllImagesRecords.Focus()
                            Else
                                AllImagesRecords.Show()
                            End If
                            AllImagesRecords.TimerShowRecords.Start()
                            Exit Sub
                        End If
                        AllImgIndexImges = AllImgIndexImges + 1
                    Next
                    System.Media.SystemSounds.Beep.Play()
                    AllImgIndexImges = 0
                    MsgBox("No Image Found!")
                Else
                    AllImgIndexImges = 0
                    MsgBox("Record is Empty")
                End If
            Catch ex As Exception
                AllImgIndexImges = 0
                MsgBox("Image filter Error Found! " & ex.Message)
                Exit Sub
            End Try
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' A new group first narrows the subgroup list to that group, then reruns the record filter
    ''' with the new group text.
    ''' </summary>
    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged
        FilterSubGroup()
        FilterRecordsLoad()
    End Sub

    ''' <summary>
    ''' Runs only once because it stops itself first. It fills the three lookup lists before loading
    ''' records, so LoadRecords, called last, starts the photo timer with the filters already
    ''' populated.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        Dim CopyObjectTips As New ToolTip()
        CopyObjectTips.SetToolTip(lblExporttoExcel, "Double click to export selected records to Excel")
        LoadGroup()
        LoadSubGroup()
        LoadNationalitys()
        LoadRecords()
        If Me.Visible = True Then
            Me.Focus()
        Else
            Me.Show()
        End If
    End Sub

    Private Sub AllRecords_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class

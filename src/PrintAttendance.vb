''' <summary>
''' Lays out and prints a landscape attendance sheet for one section, with one line per ticked
''' employee and one empty box for each day of the chosen date range. LoadGroup fills the section
''' list, and choosing a section runs LoadPositionNames, which fills the grid from the position
''' table; if the section has no stored design, it offers InsertNewRecord to build a default one.
''' Editing needs a password: btnEditDesign sets DesignEditMode and unlocks the grid, and
''' btnSaveDesign writes the grid back through UpdateReocrd, then reloads it read-only. Preview and
''' print both drive printDoc: BeginPrint picks A4 landscape and the configured printer, and
''' PrintPage draws one page per call. PrintPage carries the page counter, the next grid row, the
''' running serial and the last sub-group heading in shared state that is reset after the last page.
''' HideButtons detaches the preview and hides Print whenever the section or dates change, so
''' printing needs a fresh preview first.
''' </summary>
Public Class PrintAttendance

    ''' <summary>
    ''' Set to False only when a sub-group heading finds no room on the page, which ends the row
    ''' loop; PrintPage sets it back to True after every page, so the next page draws normally.
    ''' </summary>
    Dim PrintRowBoolen As Boolean = True
    ''' <summary>
    ''' Lines per page, counting employee rows, sub-group headings and blank gap lines alike. Rows
    ''' start at y 195 and each line adds 25, so 18 lines end at 645, just above the footer rule
    ''' drawn at 675. The header also uses this value as a plain 18-unit vertical step and offset.
    ''' </summary>
    Private Const MaxRowQty As Integer = 18
    ''' <summary>
    ''' Delete, tick-all and save work only while this is True; preview and print work only while it
    ''' is False. Only a correct password sets it, and LoadPositionNames or a successful save clears
    ''' it.
    ''' </summary>
    Dim DesignEditMode As Boolean = False

    Dim DV As New DataSet

    ''' <summary>
    ''' Today's year, month and day, read once when the form is created. SwitchDate builds its
    ''' ranges from this year and month, so Round Days returns to the month the form was opened in,
    ''' even after the month buttons have moved the pickers. SwitchDate overwrites DayA.
    ''' </summary>
    Dim YearA As Integer = Today.Year
    Dim MonthsA As Integer = Today.Month
    Dim DayA As Integer = Today.Day
    Dim PreviewPosition As Boolean = False
    ''' <summary>
    ''' WithEvents wires BeginPrint and PrintPage below; both run for the on-screen preview as well
    ''' as for real printing.
    ''' </summary>
    Private WithEvents printDoc As New Printing.PrintDocument
    Private pSelectedSize As Printing.PaperSize

    ''' <summary>
    ''' Number of grid rows already used by earlier pages. PrintPage skips grid rows up to this
    ''' count, and it returns to 0 after the last page or an error.
    ''' </summary>
    Private FinishRowsNo As Integer = 0
    ''' <summary>
    ''' Running serial printed beside each employee. It continues across pages and restarts at 1
    ''' after the run.
    ''' </summary>
    Private IndexSerail As Integer = 1
    ' The sub-group last headed. It carries over to the next page, as the page count heads each
    ' sub-group once.
    Private GLastStaffCode As String = Nothing
    ''' <summary>
    ''' Which of the first two preview pages is on screen; btnSwithPage flips it between 1 and 2.
    ''' </summary>
    Private PagePreivewNo As Integer = 1
    ''' <summary>
    ''' Toggles the pickers between two half-month ranges of the month held in YearA and MonthsA.
    ''' Each date starts from Date's default value, 1 January of year 1, and has days, then months,
    ''' then years added. If the start day is after the 25th, the range becomes the 11th to the
    ''' 25th; otherwise it becomes the 26th to the 10th of the next month. Example for March 2024: a
    ''' start of 26 Mar gives 11 Mar to 25 Mar, and any other start gives 26 Mar to 10 Apr.
    ''' </summary>
    Public Sub SwitchDate()
        If dtpStartDate.Value.Day > 25 Then
            Dim TestDate1 As Date
            DayA = 10
            TestDate1 = TestDate1.AddDays(DayA)
            TestDate1 = TestDate1.AddMonths(MonthsA - 1)
            TestDate1 = TestDate1.AddYears(YearA - 1)

            dtpStartDate.Value = TestDate1

            Dim TestDate2 As Date
            TestDate2 = TestDate2.AddDays(24)
            TestDate2 = TestDate2.AddMonths(MonthsA - 1)
            TestDate2 = TestDate2.AddYears(YearA - 1)
            dtpEndDate.Value = TestDate2
        Else
            Dim TestDate1 As Date
            DayA = 25
            TestDate1 = TestDate1.AddDays(DayA)
            TestDate1 = TestDate1.AddMonths(MonthsA - 1)
            TestDate1 = TestDate1.AddYears(YearA - 1)

            dtpStartDate.Value = TestDate1

            Dim TestDate2 As Date
            TestDate2 = TestDate2.AddDays(9)
            ' Adding MonthsA instead of MonthsA - 1 moves the end into the next month. For
            ' December, 10 Jan of year 1 plus 12 months is 10 Jan of year 2, so the year rolls
            ' over before AddYears is applied.
            TestDate2 = TestDate2.AddMonths(MonthsA)
            TestDate2 = TestDate2.AddYears(YearA - 1)
            dtpEndDate.Value = TestDate2
        End If
    End Sub
    ''' <summary>
    ''' Fills the section combo with the first column of every group row, sorted by Groups. An empty
    ''' table leaves the combo's items as they were; a failure clears them and shows the message.
    ''' </summary>
    Public Sub LoadGroup()
        Try
            Dim DR As OleDb.OleDbDataReader
            Dim Sql As String

            Dim DTGroupAttendance As New DataTable
            Dim cmd As OleDb.OleDbCommand

            Sql = "select * from " & ModuleIds.DFGroup & " order by Groups"

            cmd = New OleDb.OleDbCommand(Sql, ModuleConnection.conDBM)
            DTGroupAttendance.Clear()

            ModuleConnection.ConnectOledb()

            ' Load reads every row into the table, so the connection can be closed right after.
            DTGroupAttendance.Load(cmd.ExecuteReader)

            ModuleConnection.DisConnectOledb()


            If DTGroupAttendance.Rows.Count > 0 Then
                ComboBoxSection.Items.Clear()
                Dim I As Integer = 0
                For J As Integer = 0 To DTGroupAttendance.Rows.Count - 1
                    ComboBoxSection.Items.Add(DTGroupAttendance.Rows(I)(0))
                    I = I + 1
                Next
            End If
        Catch ex As Exception
            ComboBoxSection.Items.Clear()
            MsgBox("Groups Loading Error Found !" & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any section change first detaches the preview and hides Print, so the previous section's
    ''' sheet can't be printed, then reloads the grid.
    ''' </summary>
    Private Sub ComboBoxSection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSection.SelectedIndexChanged
        HideButtons()
        LoadPositionNames()


    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the section in the combo, ordered by the stored Positions value. Grid
    ''' cells are: 0 id card number, 1 staff name, 2 fingerprint id, 3 sub-group, 4 position, 5
    ''' extra blank lines, 6 print flag. Cells 1 to 3 come from a lookup in the staff records table
    ''' for each row, and the rest come from the position table. When the section has no stored
    ''' design, it offers to build one with InsertNewRecord, which calls back here after inserting.
    ''' </summary>
    Public Sub LoadPositionNames()
        Try

            Dim DR As OleDb.OleDbDataReader
            Dim Sql As String

            Dim DTPositionserial As New DataTable
            Dim cmd As OleDb.OleDbCommand
            Dim da As OleDb.OleDbDataAdapter
            Sql = "select * from " & ModuleIds.DFPositionTable & " where Groups = @Groups order by Positions"

            cmd = New OleDb.OleDbCommand(Sql, ModuleConnection.conDBM)
            cmd.Parameters.AddWithValue("@Groups", ComboBoxSection.Text)

            DTPositionserial.Clear()
            ModuleConnection.ConnectOledb()

            DTPositionserial.Load(cmd.ExecuteReader)

            ModuleConnection.DisConnectOledb()


            If DTPositionserial.Rows.Count > 0 Then
                dgvSetupSerial.DataSource = Nothing
                dgvSetupSerial.Rows.Clear()

                For I As Integer = 0 To DTPositionserial.Rows.Count - 1

                    dgvSetupSerial.Rows.Add()
                    dgvSetupSerial.Rows(I).Cells(0).Value = DTPositionserial.Rows(I)(0).ToString
                    ' A failed or empty staff lookup is ignored: name, fingerprint and sub-group
                    ' stay blank for that row, and the rest of the row is still filled.
                    Try

                        ModuleConnection.ConnectOledb()

                        Dim cmd1 As New OleDb.OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where IdCardNumber=@IdCard ", ModuleConnection.conDBM)
                        cmd1.Parameters.AddWithValue("@IdCard", DTPositionserial.Rows(I)(0).ToString())
                        Dim dr1 As OleDb.OleDbDataReader

                        dr1 = cmd1.ExecuteReader()
                        ' Read runs before HasRows is tested; only the first matching staff record
                        ' fills the cells.
                        dr1.Read()
                        If dr1.HasRows Then

                            dgvSetupSerial.Rows(I).Cells(1).Value = dr1("StaffName")
                            dgvSetupSerial.Rows(I).Cells(2).Value = dr1("FingerPrintId")

                            dgvSetupSerial.Rows(I).Cells(3).Value = dr1("SubGroup")

                            dr1.Close()
                            ModuleConnection.DisConnectOledb()

                        End If

                    Catch ex As Exception
                    End Try

                    ' Columns 2 and 3 of the position row fill the position and gap cells.
                    ' UpdateReocrd writes these cells back as Positions and RowSpace.
                    dgvSetupSerial.Rows(I).Cells(4).Value = DTPositionserial.Rows(I)(2).ToString

                    dgvSetupSerial.Rows(I).Cells(5).Value = DTPositionserial.Rows(I)(3).ToString

                    ' Only the exact text "Yes" ticks the row. Any other value, empty included,
                    ' leaves it unticked, so it is left off the sheet.
                    If DTPositionserial.Rows(I)(4).ToString = "Yes" Then
                        dgvSetupSerial.Rows(I).Cells(6).Value = True
                    Else
                        dgvSetupSerial.Rows(I).Cells(6).Value = False
                    End If
                Next
            Else
                dgvSetupSerial.DataSource = Nothing
                dgvSetupSerial.Rows.Clear()

                Dim res As DialogResult = Nothing
                res = MessageBox.Show("Do you want to Create New Setup ?", "Attendance Setup Not Found!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Answering No leaves the grid empty and skips the lines below that end edit mode
                ' and re-enable Preview.
                If res = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    InsertNewRecord()
                End If

            End If
            ' After InsertNewRecord these lines run twice, once in its nested reload and once
            ' here; the result is the same.
            DesignEditMode = False
            dgvSetupSerial.ReadOnly = True
            ShowButtons()
        Catch ex As Exception
            dgvSetupSerial.DataSource = Nothing
            dgvSetupSerial.Rows.Clear()

            MsgBox("Position Serial Loading Error Found! " & vbNewLine & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Creates a default design: one position row for each staff record whose group matches the
    ''' combo text, with no gap lines and the print flag taken from the record's status. The sort is
    ''' on the column being filtered, so positions 1, 2, 3 and so on follow the order the reader
    ''' returns. All staff are read first; if that fails, it stops with a message. The inserts share
    ''' one open connection.
    ''' </summary>
    Public Sub InsertNewRecord()
        Dim DTGroup As New DataTable
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Try

            DTGroup.Clear()

            cmd = New OleDb.OleDbCommand("select * from " & ModuleIds.DFRecordsTblName & " where Groups = @Groups order by Groups ASC", ModuleConnection.conDBM)
            cmd.Parameters.AddWithValue("@Groups", ComboBoxSection.Text)

            ModuleConnection.ConnectOledb()

            DTGroup.Load(cmd.ExecuteReader)

            ModuleConnection.DisConnectOledb()

        Catch ex As Exception
            MessageBox.Show("Selected Section All Staff Records Finding Error Found!" & vbNewLine & ex.Message)
            Exit Sub
        End Try

        Try
            Dim cmdAdd As OleDb.OleDbCommand
            Dim PrintAlowedString As String


            If DTGroup.Rows.Count > 0 Then

                ModuleConnection.ConnectOledb()

                For I As Integer = 0 To DTGroup.Rows.Count - 1
                    cmdAdd = New OleDb.OleDbCommand("insert into " & ModuleIds.DFPositionTable & " (IdCardNumber, Groups, Positions, RowSpace, Print) VALUES (@Va1, @Va2, @Va3, @Va4, @Va5)", ModuleConnection.conDBM)

                    ' Staff record columns are used by their position: 15 as the id card number, 9
                    ' as the group and 17 as the status. A change to that table's column order
                    ' changes what is inserted.
                    cmdAdd.Parameters.Add("@Va1", OleDb.OleDbType.Char).Value = DTGroup.Rows(I)(15).ToString
                    cmdAdd.Parameters.Add("@Va2", OleDb.OleDbType.Char).Value = DTGroup.Rows(I)(9).ToString
                    ' Positions start at 1; RowSpace starts at 0, so a fresh design has no blank
                    ' lines.
                    cmdAdd.Parameters.Add("@Va3", OleDb.OleDbType.Integer).Value = I + 1
                    cmdAdd.Parameters.Add("@Va4", OleDb.OleDbType.Integer).Value = 0

                    PrintAlowedString = DTGroup.Rows(I)(17).ToString
                    ' Only an exact match with ModuleIds.DfActiveString stores "Yes"; every other
                    ' status stores "No" and starts unticked.
                    If PrintAlowedString = ModuleIds.DfActiveString Then
                        cmdAdd.Parameters.Add("@Va5", OleDb.OleDbType.Char).Value = "Yes"
                    Else
                        cmdAdd.Parameters.Add("@Va5", OleDb.OleDbType.Char).Value = "No"
                    End If

                    cmdAdd.ExecuteNonQuery()

                Next


                ModuleConnection.DisConnectOledb()

                MessageBox.Show("Default design created successfully")
                ' The reload finds the rows just inserted, so it does not ask to create a setup
                ' again.
                LoadPositionNames()
            Else
                MessageBox.Show("This Section No Records Found !")

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Saving Error Found!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' In edit mode, and after confirmation, removes every position row whose Groups equals the
    ''' combo text. It then reloads, which finds no design and offers to build a fresh default one.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If DesignEditMode = False Then
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If

        Dim res As DialogResult = Nothing
        res = MessageBox.Show("Do you want to delete the design?", "Deleting question?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            Dim cmd1 As OleDb.OleDbCommand

            cmd1 = New OleDb.OleDbCommand("delete from " & ModuleIds.DFPositionTable & " where Groups = @Groups ", ModuleConnection.conDBM)
            cmd1.Parameters.AddWithValue("@Groups", ComboBoxSection.Text)

            ModuleConnection.ConnectOledb()

            cmd1.ExecuteNonQuery()

            ModuleConnection.DisConnectOledb()

            MessageBox.Show("Design Deleted")
            LoadPositionNames()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Tick-all toggle in edit mode. Row 0's flag decides the direction: an unticked first row
    ''' ticks every row, and a ticked first row unticks every row, whatever the others hold. Nothing
    ''' is saved until Save; an empty grid only beeps.
    ''' </summary>
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        If DesignEditMode = False Then
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If

        If dgvSetupSerial.RowCount > 0 Then
            If dgvSetupSerial.Rows(0).Cells(6).Value = False Then
                For I As Integer = 0 To dgvSetupSerial.RowCount - 1
                    dgvSetupSerial.Rows(I).Cells(6).Value = True
                Next
            Else
                For I As Integer = 0 To dgvSetupSerial.RowCount - 1
                    dgvSetupSerial.Rows(I).Cells(6).Value = False
                Next
            End If

        Else
            System.Media.SystemSounds.Beep.Play()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enters edit mode when the typed text equals ModuleIds.AdminLoginPass; any other entry
    ''' changes nothing and shows no message. HideButtons runs first, so no preview of the design
    ''' being edited stays printable. Asking again while already in edit mode only plays the error
    ''' sound.
    ''' </summary>
    Private Sub btnEditDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDesign.Click
        If DesignEditMode = False Then
            Dim Password As String
            Password = InputBox("Enter password?", "Design Verification", "Enter your password here")

            If Password = ModuleIds.AdminLoginPass Then
                HideButtons()
                DesignEditMode = True
                dgvSetupSerial.ReadOnly = False
            End If
        Else

            System.Media.SystemSounds.Hand.Play()
        End If


    End Sub

    ''' <summary>
    ''' btnPrint checks the preview's Document, so after this Print does nothing until Preview runs
    ''' again. The Print button itself reappears only after PrintPage finishes the last page.
    ''' </summary>
    Public Sub HideButtons()
        btnPreview.Enabled = False
        btnPrint.Visible = False
        btnSwithPage.Visible = False
        PrintPreviewPage.Document = Nothing
    End Sub

    ''' <summary>
    ''' Only re-enables Preview; Print and the page switch stay hidden until a preview has been laid
    ''' out.
    ''' </summary>
    Public Sub ShowButtons()
        btnPreview.Enabled = True
    End Sub

    Private Sub btnSaveDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDesign.Click

        If DesignEditMode = True Then
            UpdateReocrd()
        Else
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Writes each grid row back to the position table, matched by the id card number in cell 0,
    ''' one row at a time with its own connection. The first failing row shows its error and stops
    ''' the loop; rows before it stay saved and edit mode stays on. When every row succeeds, it
    ''' leaves edit mode and reloads, which re-sorts the grid by the new positions.
    ''' </summary>
    Public Sub UpdateReocrd()
        Try
            If dgvSetupSerial.RowCount <= 0 Then Exit Sub
            Dim cmd As OleDb.OleDbCommand
            Dim IdNumber As String = ""
            Dim Havetime As Boolean

            For I As Integer = 0 To dgvSetupSerial.RowCount - 1
                IdNumber = dgvSetupSerial.Rows(I).Cells(0).Value.ToString


                Try

                    ' OleDb binds parameters by the order they are added, not by their names, so
                    ' the Add calls below must stay in the order Va2, Va3, Va4, Va5 used in the
                    ' SQL.
                    cmd = New OleDb.OleDbCommand("update " & ModuleIds.DFPositionTable & " set Positions=@Va2, RowSpace=@Va3, Print=@Va4 where IdCardNumber = @Va5", ModuleConnection.conDBM)

                    ' An empty position cell is stored as 0, so on the next load that row sorts
                    ' before rows with positive positions.
                    If dgvSetupSerial.Rows(I).Cells(4).Value IsNot Nothing Then
                        cmd.Parameters.Add("@Va2", OleDb.OleDbType.Integer).Value = dgvSetupSerial.Rows(I).Cells(4).Value
                    Else
                        cmd.Parameters.Add("@Va2", OleDb.OleDbType.Integer).Value = 0
                    End If

                    ' Val turns the cell into a number, and anything not above 0 is stored as 0.
                    ' Example: "2" stores 2, while "-1" or "x" stores 0.
                    If Val(dgvSetupSerial.Rows(I).Cells(5).Value) > 0 Then
                        cmd.Parameters.Add("@Va3", OleDb.OleDbType.Integer).Value = dgvSetupSerial.Rows(I).Cells(5).Value
                    Else
                        cmd.Parameters.Add("@Va3", OleDb.OleDbType.Integer).Value = 0
                    End If

                    Havetime = dgvSetupSerial.Rows(I).Cells(6).Value

                    If Havetime = True Then
                        cmd.Parameters.Add("@Va4", OleDb.OleDbType.Char).Value = "Yes"
                    Else
                        cmd.Parameters.Add("@Va4", OleDb.OleDbType.Char).Value = "No"
                    End If

                    cmd.Parameters.Add("@Va5", OleDb.OleDbType.Char).Value = IdNumber

                    ModuleConnection.ConnectOledb()

                    cmd.ExecuteNonQuery()

                    ModuleConnection.DisConnectOledb()

                Catch ex As Exception
                    MsgBox("Update error Found! " & vbNewLine & ex.Message)
                    Exit Sub
                End Try

            Next

            MessageBox.Show("Updated")

            DesignEditMode = False
            dgvSetupSerial.ReadOnly = True
            LoadPositionNames()



        Catch ex As Exception
            MsgBox("All Update error Found! " & vbNewLine & ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' HideButtons followed by ShowButtons drops the current preview but keeps Preview available,
    ''' so the new dates need a fresh preview.
    ''' </summary>
    Private Sub btnRoundDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoundDays.Click
        HideButtons()
        ShowButtons()
        SwitchDate()
    End Sub
    ''' <summary>
    ''' Moves both ends back one calendar month. AddMonths keeps the day unless the target month is
    ''' shorter, in which case it uses that month's last day: 31 Mar becomes 29 Feb in 2024.
    ''' </summary>
    Private Sub btnPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousMonth.Click
        HideButtons()
        ShowButtons()
        Dim PrevStartDate As Date = dtpStartDate.Value.Date
        Dim PrevEndDate As Date = dtpEndDate.Value.Date

        PrevStartDate = PrevStartDate.AddMonths(-1)
        PrevEndDate = PrevEndDate.AddMonths(-1)

        dtpStartDate.Value = PrevStartDate
        dtpEndDate.Value = PrevEndDate
    End Sub

    ''' <summary>
    ''' Same as the previous-month button, one calendar month forward.
    ''' </summary>
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        HideButtons()
        ShowButtons()

        Dim PrevStartDate As Date = dtpStartDate.Value.Date
        Dim PrevEndDate As Date = dtpEndDate.Value.Date

        PrevStartDate = PrevStartDate.AddMonths(1)
        PrevEndDate = PrevEndDate.AddMonths(1)

        dtpStartDate.Value = PrevStartDate
        dtpEndDate.Value = PrevEndDate


    End Sub

    ''' <summary>
    ''' When date editing is allowed, the range is checked first. DateDiff gives end minus start in
    ''' days, and a negative value or one above 16 is refused: the 1st to the 16th gives 15 and
    ''' passes, the 1st to the 18th gives 17 and fails. With date editing off, the pickers are
    ''' disabled and only SwitchDate and the month buttons set them, so no check is made. Either
    ''' way, preview needs edit mode off and at least one grid row.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If My.Settings.AttendanceDateEdit = True Then
            Dim displayDate As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)
            If displayDate < 0 Or displayDate > 16 Then
                MessageBox.Show("You have selected " & CStr(displayDate) & ", please select a maximum distance of 16 days." & vbNewLine & _
                                " Example: 01/01/2024 to 16/01/2024 (Distance 16 days)")
                Exit Sub
            End If

            btnSwithPage.Visible = False
            If DesignEditMode = False And dgvSetupSerial.RowCount > 0 Then
                ' Assigning the document makes the preview control lay out the pages, which runs
                ' BeginPrint and PrintPage. HideButtons sets it to Nothing on every date or
                ' section change. Mono lays them out only on a repaint and keeps the first pages,
                ' so the preview is invalidated to draw the document now.
                PrintPreviewPage.Document = printDoc
                PrintPreviewPage.InvalidatePreview()
            Else
                System.Media.SystemSounds.Hand.Play()
                Exit Sub
            End If
        Else
            btnSwithPage.Visible = False
            If DesignEditMode = False And dgvSetupSerial.RowCount > 0 Then
                PrintPreviewPage.Document = printDoc
                PrintPreviewPage.InvalidatePreview()
            Else
                System.Media.SystemSounds.Hand.Play()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Printing needs a preview laid out since the last HideButtons, which shows as a non-empty
    ''' Document. Print raises BeginPrint and PrintPage again and reads the grid as it is now, so a
    ''' row flag changed by double-click after the preview prints with its new value.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If PrintPreviewPage.Document Is Nothing Then
            System.Media.SystemSounds.Hand.Play()
            Exit Sub
        End If
        ' Mono's preview control leaves its preview controller on the document, so the standard
        ' one is put back for the page to reach the printer.
        printDoc.PrintController = New Printing.StandardPrintController
        ' The same 0 to 16 day check as Preview runs again before anything is sent.
        If My.Settings.AttendanceDateEdit = True Then
            Dim displayDate As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)
            If displayDate < 0 Or displayDate > 16 Then
                MessageBox.Show("You have selected " & CStr(displayDate) & ", please select a maximum distance of 16 days." & vbNewLine & _
                                " Example: 01/01/2024 to 16/01/2024 (Distance 16 days)")
                Exit Sub
            End If


            btnSwithPage.Visible = False ' لما بضغط علي زر بريفيو بيأختفي عشان لما انادي علي البريفيو يدور في كل الصفحات
            If DesignEditMode = False And dgvSetupSerial.RowCount > 0 Then
                printDoc.Print()
            Else
                System.Media.SystemSounds.Hand.Play()
                Exit Sub
            End If
        Else
            btnSwithPage.Visible = False ' لما بضغط علي زر بريفيو بيأختفي عشان لما انادي علي البريفيو يدور في كل الصفحات
            If DesignEditMode = False And dgvSetupSerial.RowCount > 0 Then
                printDoc.Print()
            Else
                System.Media.SystemSounds.Hand.Play()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before the first page for preview and printing alike, so a missing printer name also
    ''' stops the preview. It takes the first A4 entry the current printer reports, leaving the
    ''' paper unchanged if there is none, sets landscape and one copy, then selects the printer
    ''' named in settings. An empty name shows a message and sets Cancel; an exception is only
    ''' reported and does not cancel.
    ''' </summary>
    Private Sub printDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint

        Try

            ' the following code will set the paper size to A4.

            For ix As Integer = 0 To printDoc.DefaultPageSettings.PrinterSettings.PaperSizes.Count - 1

                If printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(ix).Kind = Printing.PaperKind.A4 Then

                    printDoc.DefaultPageSettings.PaperSize = printDoc.DefaultPageSettings.PrinterSettings.PaperSizes(ix)

                    Exit For

                End If

            Next

            printDoc.DefaultPageSettings.Landscape = True
            printDoc.PrinterSettings.Copies = 1

            If My.Settings.PrinterName.Length > 0 Then
                printDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
            Else
                MessageBox.Show("Go to Settings and select the installed printer", "Printer is not selected", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                e.Cancel = True
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("BeginPrint Error Found!" & vbNewLine & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Per call: a count of the lines the whole sheet needs, which gives the page total; then the
    ''' header, day columns and footer; then the next run of ticked rows after FinishRowsNo, up to
    ''' 18 lines. It asks for another page while the counter is below the total. After the last
    ''' page, or on any exception, it resets the shared state and re-enables the form.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage
        ' This is Static, so it survives between PrintPage calls. Each call draws one page, and
        ' the For K loop below never runs more than once per call. This counter, FinishRowsNo,
        ' IndexSerail and GLastStaffCode go back to their starting values after the last page or
        ' an error.
        Static i As Integer = 1
        Dim PrintPage As Integer
        Dim LastStaffCode As String
        Dim NextPageLincmtBoolen As Boolean
        Try


            ' While printing, the form stays disabled through all pages. It is enabled again only
            ' after the last page or in the Catch. The preview is left out: under Mono, enabling
            ' or disabling the form repaints the preview control at once, which prints again.
            If Not printDoc.PrintController.IsPreview Then Me.Enabled = False
            ' Counting pass over the whole grid, repeated on every page. Each ticked row adds one
            ' line, one more when its sub-group differs from the previous ticked row's (a
            ' heading), and its gap when that is above 0. TotalRowsNo counts only ticked staff,
            ' for the "Total N Staff" header. Example: ticked rows in sub-groups A, A, B with a
            ' gap of 2 on the second give 3 rows + 2 headings + 2 = 7 lines.
            Dim TotalRowsNo As Integer = 0
            Dim TotalPrintStaffs As Integer = 0
            LastStaffCode = Nothing

            For RowIdx As Integer = 0 To dgvSetupSerial.RowCount - 1
                Dim Havetime As Boolean

                Havetime = dgvSetupSerial.Rows(RowIdx).Cells(6).Value
                If Havetime = True Then
                    TotalPrintStaffs = TotalPrintStaffs + 1

                    Try
                        Dim NewStaffCode As String
                        NewStaffCode = Convert.ToString(dgvSetupSerial.Rows(RowIdx).Cells(3).Value)
                        If LastStaffCode <> NewStaffCode Then
                            LastStaffCode = NewStaffCode
                            TotalPrintStaffs = TotalPrintStaffs + 1
                        End If
                        TotalRowsNo = TotalRowsNo + 1
                    Catch ex As Exception
                    End Try
                    Try

                        Dim RowGap As Integer = Convert.ToInt32(dgvSetupSerial.Rows(RowIdx).Cells(5).Value)

                        If RowGap <= 0 Then
                            RowGap = 0
                        Else
                            TotalPrintStaffs = TotalPrintStaffs + RowGap
                        End If

                    Catch ex As Exception

                    End Try

                End If
            Next


            ' Page count is the line total divided by 18, rounded up. CInt rounds the quotient to
            ' the nearest integer, with halves going to even, and one page is added when lines are
            ' left over. 25 lines give CInt(1.39) = 1 with 7 left over, so 2 pages; 28 give
            ' CInt(1.56) = 2 with none left over, so 2 pages. With no ticked rows there are 0
            ' pages, the page loop does not run, and the reset at the end still happens.
            PrintPage = CInt(TotalPrintStaffs / MaxRowQty)
            Dim DivideNo2 As Double = TotalPrintStaffs - Val(PrintPage * MaxRowQty)
            If DivideNo2 <= 0 Then
                ''no more page
            Else
                PrintPage = PrintPage + 1
            End If


            Dim ReportTitleFont As Font = New Font("Arial", 10, FontStyle.Bold)
            Dim CompanyNameFont As Font = New Font("Arial Rounded MT Bold", 16, FontStyle.Underline)
            Dim TitleFonts As Font = New Font("Arial Black", 22, FontStyle.Bold)
            Dim DateFonts As Font = New Font("Calibri", 12, FontStyle.Bold)
            Dim HeaderFont As Font = New Font("Arial Narrow", 10, FontStyle.Bold)
            Dim CmtFonts As Font = New Font("Calibri", 10, FontStyle.Underline)
            Dim LinespaceFonts As Font = New Font("Arial", 4, FontStyle.Regular)
            Dim LeftAlignFormat As New StringFormat
            Dim RightAlignFormat As New StringFormat

            Dim CenterAlignFormat As New StringFormat
            LeftAlignFormat.Alignment = StringAlignment.Near
            RightAlignFormat.Alignment = StringAlignment.Far
            CenterAlignFormat.Alignment = StringAlignment.Center
            Dim leftMargin, centerMargin, CmtTo, SigTo, HeaderTo, topMargin As Integer
            Dim rightMargin, PrintingWidth As Integer

            ' On a landscape page the paper's Height is the drawing width. With A4 chosen that is
            ' 1169 hundredths of an inch, giving a centre of CInt(584.5) = 584 and a header right
            ' edge (HeaderTo) of 1119.
            rightMargin = printDoc.DefaultPageSettings.PaperSize.Width
            PrintingWidth = printDoc.DefaultPageSettings.PaperSize.Height

            topMargin = printDoc.DefaultPageSettings.Margins.Left
            leftMargin = 10

            centerMargin = CInt(PrintingWidth / 2)

            HeaderTo = PrintingWidth - 50
            Dim LinePen, LinePen2 As Pen
            LinePen = New Pen(Brushes.Red)
            LinePen.Width = 1
            LinePen.LineJoin = Drawing2D.LineJoin.Round
            LinePen2 = New Pen(Brushes.Black)
            LinePen2.Width = 1
            LinePen2.LineJoin = Drawing2D.LineJoin.Miter ''sharp picture
            Dim Dash As String = "----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"

            Dim Dashshort As String = "-------------"

            ' Height of one line in page units; each employee row, heading and gap line moves down
            ' by this much.
            Dim RowsLine As Integer = 25

            ' Starts from the Static counter i, so each call resumes at the page the previous call
            ' stopped before.
            For K As Integer = i To PrintPage
                CmtTo = 5 ''reset
                e.Graphics.DrawString(Now, New Font("Calibri", 10, FontStyle.Bold), Brushes.Gray, leftMargin + 20, CmtTo, LeftAlignFormat)
                e.Graphics.DrawString("Pages : " & i & " Of " & PrintPage, New Font("Calibri", 10, FontStyle.Bold), Brushes.Gray, HeaderTo - 20, CmtTo, RightAlignFormat)

                ''Company Logo
                Try
                    ' The logo comes from the first row of CompanyLogo and is drawn 500 by 80,
                    ' starting 250 left of the centre so it is centred. Any failure, including a
                    ' missing row, leaves the space empty.
                    Dim DTLogo As New DataTable
                    Dim cmddt1 As OleDb.OleDbCommand
                    Dim dr As OleDb.OleDbDataReader
                    dr = Nothing
                    ModuleConnection.ConnectOledb()

                    cmddt1 = New OleDb.OleDbCommand("SELECT * FROM CompanyLogo", ModuleConnection.conDBM)

                    Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cmddt1)
                    DTLogo.Clear()
                    da.Fill(DTLogo)
                    dr = cmddt1.ExecuteReader
                    dr.Read()
                    Dim Data1() As Byte = CType(dr("CompanyLogo"), Byte())
                    Dim mstream As New System.IO.MemoryStream(Data1)
                    Dim imag2 As Image
                    Using mstream
                        imag2 = Image.FromStream(mstream)
                    End Using

                    Dim ImageWidth As Integer = 250

                    e.Graphics.DrawImage(imag2, centerMargin - ImageWidth, CmtTo, 500, 80)
                    ModuleConnection.DisConnectOledb()
                Catch ex As Exception
                    ''do nothing
                End Try

                ' The header is built downwards from CmtTo; each title line advances it by its
                ' font size plus 10.
                CmtTo = CmtTo + 65


                e.Graphics.DrawString(My.Settings.TblCompanyNameTitle & " " & My.Settings.TblBranchName, ReportTitleFont, Brushes.Black, centerMargin, CmtTo, CenterAlignFormat)
                CmtTo = CmtTo + ReportTitleFont.Size + 10

                e.Graphics.DrawString("ATTENDENCE DETAIL", CompanyNameFont, Brushes.Black, centerMargin, CmtTo, CenterAlignFormat)
                CmtTo = CmtTo + CompanyNameFont.Size + 10


                e.Graphics.DrawString(ComboBoxSection.Text, TitleFonts, Brushes.Blue, centerMargin, CmtTo, CenterAlignFormat)

                CmtTo = CmtTo + (MaxRowQty)
                e.Graphics.DrawString("Start Date : " & dtpStartDate.Text, DateFonts, Brushes.Green, leftMargin + 40, CmtTo, LeftAlignFormat)
                e.Graphics.DrawString("End Date : " & dtpEndDate.Text, DateFonts, Brushes.Green, HeaderTo - 40, CmtTo, RightAlignFormat)


                ' A thin red bar, then a red box 52 high that frames the column headings. The
                ' width expression reduces to HeaderTo.
                e.Graphics.DrawRectangle(LinePen, leftMargin, CmtTo + 25, PrintingWidth - (PrintingWidth - HeaderTo), 2)
                e.Graphics.DrawRectangle(LinePen, leftMargin, CmtTo + 27, PrintingWidth - (PrintingWidth - HeaderTo), 25 + 27)

                Dim ColumIdNumberWidth As Integer = 46

                Dim ColumnStaffIdCardWidth As Integer = 208
                Dim ColumnfingerWidth As Integer = 280
                Dim Totaldays As Integer
                ' End minus start, so there are Totaldays + 1 day columns (L runs from 0 to
                ' Totaldays).
                Totaldays = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date)

                CmtTo = CmtTo + 30
                e.Graphics.DrawString("Total " & CStr(TotalRowsNo) & " Staff", HeaderFont, Brushes.Black, leftMargin + ColumIdNumberWidth + 60, CmtTo, CenterAlignFormat)
                CmtTo = CmtTo + 20
                e.Graphics.DrawString("Employee Name", DateFonts, Brushes.Black, leftMargin + ColumIdNumberWidth + 60, CmtTo, CenterAlignFormat)

                CmtTo = CmtTo - 10
                e.Graphics.DrawString("Id Card", DateFonts, Brushes.Black, leftMargin + ColumnStaffIdCardWidth + 28, CmtTo, CenterAlignFormat)

                e.Graphics.DrawString("Finger", DateFonts, Brushes.Black, leftMargin + ColumnfingerWidth + MaxRowQty, CmtTo, CenterAlignFormat)

                ' Fixed rules at x 215, 280 and 335 split the name, id card and fingerprint
                ' columns; x 335 is also where the first day column starts.
                e.Graphics.DrawRectangle(LinePen, 215, CmtTo - 12, 1, 51)
                e.Graphics.DrawRectangle(LinePen, 280, CmtTo - 12, 1, 51)
                e.Graphics.DrawRectangle(LinePen, 335, CmtTo - 12, 1, 51)

                Dim DayTo As Integer = 335
                ' Each day column is 690 divided by Totaldays, rounded, starting at x 335.
                ' Example: the 11th to the 25th gives Totaldays 14 and width CInt(49.29) = 49, so
                ' 15 columns end at 335 + 15 × 49 = 1070, followed by the Total Days column. Equal
                ' start and end dates make Totaldays 0; the quotient is then infinite, CInt
                ' throws, and the outer Catch reports it and resets.
                Dim PrintWidth1 As Integer = CInt(690 / Totaldays)

                For L As Integer = 0 To Totaldays

                    e.Graphics.DrawRectangle(LinePen, DayTo + PrintWidth1, CmtTo - 12, 1, 51)

                    Dim TestDate1 As Date

                    TestDate1 = dtpStartDate.Value.Date
                    If L > 0 Then
                        TestDate1 = TestDate1.AddDays(L)
                    End If
                    ' Weekday name above and "dd MMM" below, both centred in the column.
                    e.Graphics.DrawString(TestDate1.ToString("ddd"), DateFonts, Brushes.Black, DayTo + Val(PrintWidth1 / 2), CmtTo - 9, CenterAlignFormat)
                    e.Graphics.DrawString(TestDate1.ToString("dd MMM"), HeaderFont, Brushes.Black, DayTo + Val(PrintWidth1 / 2), CmtTo + 15, CenterAlignFormat)

                    DayTo = DayTo + PrintWidth1
                    If L = Totaldays Then
                        e.Graphics.DrawString("Total", DateFonts, Brushes.Black, DayTo + Val(PrintWidth1 / 2) + 5, CmtTo - 9, CenterAlignFormat)
                        e.Graphics.DrawString("Days", HeaderFont, Brushes.Black, DayTo + Val(PrintWidth1 / 2) + 5, CmtTo + 15, CenterAlignFormat)
                    End If
                Next

                ' The footer sits at fixed positions, a rule at y 675 and signatures at y 775,
                ' however many rows are drawn.
                CmtTo = 650
                e.Graphics.DrawRectangle(LinePen, leftMargin, CmtTo + 25, PrintingWidth - (PrintingWidth - HeaderTo), 2)

                CmtTo = CmtTo + 125
                e.Graphics.DrawString("Incharge Signature", CmtFonts, Brushes.Silver, leftMargin + 20, CmtTo, LeftAlignFormat)

                e.Graphics.DrawString("Approval Signature", CmtFonts, Brushes.Silver, HeaderTo - 20, CmtTo, RightAlignFormat)

                ''Incharge
                Try
                    Dim DTIncharge As New DataTable
                    Dim cmd1 As OleDb.OleDbCommand
                    Dim da1 As OleDb.OleDbDataAdapter

                    ' The in-charge name is the second column of the matching group row; any
                    ' failure just leaves it out.
                    cmd1 = New OleDb.OleDbCommand("SELECT * FROM " & ModuleIds.DFGroup & " where Groups = @Groups", ModuleConnection.conDBM)
                    cmd1.Parameters.AddWithValue("@Groups", ComboBoxSection.Text)

                    DTIncharge.Clear()

                    ModuleConnection.ConnectOledb()

                    DTIncharge.Load(cmd1.ExecuteReader)

                    ModuleConnection.DisConnectOledb()

                    If DTIncharge.Rows.Count > 0 Then
                        e.Graphics.DrawString("In-Charge : " & DTIncharge.Rows(0)(1).ToString, CmtFonts, Brushes.Black, centerMargin, CmtTo, CenterAlignFormat)
                    End If
                Catch ex As Exception
                    'do nothing
                End Try


                ''ALL STAFFS

                Dim ASNameFont As Font = New Font("Arial", 10, FontStyle.Italic)
                Dim BSNameFont As Font = New Font("Arial Narrow", 10, FontStyle.Bold)

                ' Rows start at y 195; every line adds RowsLine before drawing, so the first
                ' line's text is at 220.
                CmtTo = 195

                Dim RowNumber As Integer = 0

                ' Walks the grid from the top and skips rows drawn on earlier pages. It stops once
                ' RowNumber reaches 18. Unticked rows take no line.
                For H As Integer = 0 To dgvSetupSerial.RowCount - 1
                    If RowNumber >= MaxRowQty Then Exit For
                    If Val((H + 1)) <= FinishRowsNo Then Continue For

                    Dim Havetime As Boolean
                    Havetime = dgvSetupSerial.Rows(H).Cells(6).Value
                    If Havetime = True Then
                        ' The employee line is counted before the heading check, so the test below
                        ' sees the count including this employee.
                        RowNumber = RowNumber + 1
                        Dim NewSGroupCode As String
                        NewSGroupCode = Convert.ToString(dgvSetupSerial.Rows(H).Cells(3).Value)
                        If GLastStaffCode <> NewSGroupCode Then
                            ' A new SubGroup heading needs its own line. If the employee row
                            ' already takes the 18th line there is no room, so nothing more is
                            ' drawn on this page and this employee starts the next one.
                            If MaxRowQty = RowNumber Then
                                PrintRowBoolen = False ''do not write more no page err at last row check
                                Exit For
                            Else
                                PrintRowBoolen = True
                            End If

                            ' The heading takes a line of its own.
                            RowNumber = RowNumber + 1
                            If PrintRowBoolen = True Then
                                GLastStaffCode = NewSGroupCode
                                CmtTo = CmtTo + RowsLine
                                e.Graphics.DrawString(NewSGroupCode, ASNameFont, Brushes.Gray, leftMargin + ColumIdNumberWidth, CmtTo, LeftAlignFormat)
                            End If
                        End If

                        If PrintRowBoolen = True Then

                            CmtTo = CmtTo + RowsLine
                            ' Rows of tiny 4-point dashes just above and below the text form the
                            ' horizontal grid lines across the whole width.
                            e.Graphics.DrawString(Dash, LinespaceFonts, Brushes.Black, leftMargin, CmtTo - 9, LeftAlignFormat)

                            e.Graphics.DrawString(CStr(Val((IndexSerail))), BSNameFont, Brushes.Gray, leftMargin + 5, CmtTo, LeftAlignFormat)

                            Dim NewSNameLength As Integer = Convert.ToString(dgvSetupSerial.Rows(H).Cells(1).Value).Length
                            ' Names longer than 19 characters are cut to their first 19 and marked
                            ' with "..", so they end before the id card column at x 218.
                            If NewSNameLength > 19 Then
                                Dim CutNewSName As String
                                CutNewSName = dgvSetupSerial.Rows(H).Cells(1).Value.ToString
                                CutNewSName = CutNewSName.Substring(0, 19)
                                e.Graphics.DrawString(CutNewSName & "..", BSNameFont, Brushes.Black, leftMargin + ColumIdNumberWidth, CmtTo, LeftAlignFormat)
                            Else
                                e.Graphics.DrawString(Convert.ToString(dgvSetupSerial.Rows(H).Cells(1).Value), BSNameFont, Brushes.Black, leftMargin + ColumIdNumberWidth, CmtTo, LeftAlignFormat)
                            End If


                            e.Graphics.DrawString(Dash, LinespaceFonts, Brushes.Black, leftMargin, CmtTo + BSNameFont.Size + 6, LeftAlignFormat)

                            e.Graphics.DrawString(dgvSetupSerial.Rows(H).Cells(0).Value.ToString, BSNameFont, Brushes.Black, leftMargin + ColumnStaffIdCardWidth, CmtTo, LeftAlignFormat)
                            Dim FemaleLogo As Boolean
                            ' With FemaleLogoPrint on, every row gets the staff photo. With it
                            ' off, the staff record's gender decides: FEMALE rows get a pink ♀
                            ' sign and all others get the photo.
                            If My.Settings.FemaleLogoPrint = True Then
                                Try
                                    Dim cmd1 As New OleDb.OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=@IdCard", ModuleConnection.conDBM)
                                    cmd1.Parameters.AddWithValue("@IdCard", dgvSetupSerial.Rows(H).Cells(0).Value.ToString)

                                    ModuleConnection.ConnectOledb()

                                    Dim dr3 As OleDb.OleDbDataReader
                                    dr3 = cmd1.ExecuteReader
                                    dr3.Read()

                                    ' A zero-length image leaves the slot empty. A missing row or
                                    ' unreadable data throws and is caught, which also leaves it
                                    ' empty.
                                    Dim imgData() As Byte = CType(dr3("StaffImg"), Byte())
                                    If imgData.Length() = 0 Then
                                        'vacuum
                                    Else
                                        Dim mstream As New System.IO.MemoryStream(imgData)

                                        Dim imag1 As Image = Image.FromStream(mstream, True)

                                        ' The photo is copied through an ellipse clip shifted down
                                        ' 10 pixels, so it prints as a rounded portrait scaled
                                        ' into a 25 by 25 box beside the serial.
                                        Dim imgRounded As Bitmap = New Bitmap(imag1.Width, imag1.Height)

                                        Using g As Graphics = Graphics.FromImage(imgRounded)
                                            Dim gp As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
                                            gp.AddEllipse(0, 10, imgRounded.Width, imgRounded.Height)
                                            Dim clipRegion = New Region(gp)
                                            g.Clip = clipRegion
                                            g.DrawImage(imag1, Point.Empty)

                                        End Using
                                        e.Graphics.DrawImage(imgRounded, leftMargin + 20, CmtTo - 5, 25, 25)

                                    End If

                                    ModuleConnection.DisConnectOledb()

                                Catch ex As Exception

                                    ModuleConnection.DisConnectOledb()
                                End Try
                            Else
                                Try
                                    Dim cmd1 As New OleDb.OleDbCommand("select [IdCardNumber],[Gender] from " & ModuleIds.DFRecordsTblName & " where IdCardNumber=@IdCard", ModuleConnection.conDBM)
                                    cmd1.Parameters.AddWithValue("@IdCard", dgvSetupSerial.Rows(H).Cells(0).Value.ToString)

                                    ModuleConnection.ConnectOledb()

                                    Dim dt As New DataTable
                                    dt.Load(cmd1.ExecuteReader)

                                    ' Only the exact text "FEMALE" counts; a failed lookup shows a
                                    ' message for that row.
                                    If dt.Rows(0)(1).ToString = "FEMALE" Then
                                        FemaleLogo = True
                                    Else
                                        FemaleLogo = False
                                    End If

                                    ModuleConnection.DisConnectOledb()

                                Catch ex As Exception

                                    MsgBox("Gender Test Fail !!!" & vbNewLine & ex.Message)


                                End Try

                                If FemaleLogo = True Then
                                    Try
                                        e.Graphics.DrawString("♀", New Font("Cooper Black", 16, FontStyle.Bold), Brushes.HotPink, leftMargin + 16, CmtTo - 4)
                                        Dim ImageRext As Rectangle = New Rectangle(leftMargin + 20, CmtTo - 5, 25, 25)
                                    Catch ex As Exception
                                        ModuleConnection.DisConnectOledb()
                                    End Try
                                Else
                                    Try
                                        Dim cmd1 As New OleDb.OleDbCommand("select [IdCardNumber],[StaffImg] from " & ModuleIds.DFImagesTable & " where IdCardNumber=@IdCard", ModuleConnection.conDBM)
                                        cmd1.Parameters.AddWithValue("@IdCard", dgvSetupSerial.Rows(H).Cells(0).Value.ToString)

                                        ModuleConnection.ConnectOledb()

                                        Dim dr3 As OleDb.OleDbDataReader
                                        dr3 = cmd1.ExecuteReader
                                        dr3.Read()

                                        Dim imgData() As Byte = CType(dr3("StaffImg"), Byte())
                                        If imgData.Length() = 0 Then
                                            'vacuum
                                        Else
                                            Dim mstream As New System.IO.MemoryStream(imgData)

                                            Dim imag1 As Image = Image.FromStream(mstream, True)

                                            Dim imgRounded As Bitmap = New Bitmap(imag1.Width, imag1.Height)

                                            Using g As Graphics = Graphics.FromImage(imgRounded)
                                                Dim gp As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
                                                gp.AddEllipse(0, 10, imgRounded.Width, imgRounded.Height)
                                                Dim clipRegion = New Region(gp)
                                                g.Clip = clipRegion
                                                g.DrawImage(imag1, Point.Empty)

                                            End Using
                                            e.Graphics.DrawImage(imgRounded, leftMargin + 20, CmtTo - 5, 25, 25)

                                        End If

                                        ModuleConnection.DisConnectOledb()

                                    Catch ex As Exception
                                        ModuleConnection.DisConnectOledb()

                                    End Try
                                End If
                            End If


                            e.Graphics.DrawString(Convert.ToString(dgvSetupSerial.Rows(H).Cells(2).Value), BSNameFont, Brushes.Black, leftMargin + ColumnfingerWidth + 5, CmtTo, LeftAlignFormat)
                            ' With the 90° rotation, a string drawn at (a, -b) lands at page x =
                            ' b, y = a and runs downward, so the short dash string becomes a
                            ' vertical tick. The fixed values 15, 220, 285 and 341 put ticks near
                            ' the left edge and at the three column rules.
                            e.Graphics.RotateTransform(90)
                            e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, -15)
                            e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, -220)
                            e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, -285)
                            e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, -341)

                            Dim DayWidthTo As Integer = 335

                            ' Ticks repeat at each day-column boundary, at 335 + n × PrintWidth1
                            ' plus a 6-unit offset to match the header rules. The last pass adds a
                            ' closing tick at x 1131 for the Total Days column.
                            For L As Integer = 0 To Totaldays
                                If L = Totaldays Then
                                    e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, 0 - DayWidthTo - PrintWidth1 - 6)
                                    e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, -1131)
                                Else
                                    e.Graphics.DrawString(Dashshort, LinespaceFonts, Brushes.Black, CmtTo - 6, 0 - DayWidthTo - PrintWidth1 - 6)
                                    DayWidthTo = DayWidthTo + PrintWidth1
                                End If
                            Next
                            ' Rotating back keeps the next row's text upright.
                            e.Graphics.RotateTransform(-90)

                            ' The next page goes on after this grid row, past any unticked rows.
                            FinishRowsNo = H + 1

                            ' The gap adds blank lines under this employee: y and RowNumber both
                            ' move by it, so a gap of 2 uses 2 of the page's 18 lines. RowNumber
                            ' can pass 18 this way, and the check at the top of the loop then ends
                            ' the page.
                            Dim RowGap As Integer = 0
                            Try
                                RowGap = Convert.ToInt32(dgvSetupSerial.Rows(H).Cells(5).Value)

                                If RowGap <= 0 Then
                                    RowGap = 0
                                End If

                            Catch ex As Exception
                                RowGap = 0
                            End Try
                            If RowGap > 0 Then
                                CmtTo = CmtTo + Val((RowGap) * (RowsLine))
                                RowNumber = RowNumber + RowGap
                            End If

                            ' The serial advances only for employees actually drawn.
                            IndexSerail = IndexSerail + 1
                        End If
                    End If
                Next


                PrintRowBoolen = True

                ' When the counter reaches the total, the loop ends and the code after the Try
                ' resets everything. Otherwise the counter moves to the next page and the sub
                ' returns at once, skipping that reset, so the row position, serial and last
                ' heading carry into the next call.
                If i >= PrintPage Then
                    e.HasMorePages = False
                    Exit For
                Else
                    RowNumber = 0
                    e.HasMorePages = True
                    i = K + 1
                    ' The page switch appears once a second page exists.
                    Me.btnSwithPage.Visible = True
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            MsgBox("Printing Attendance Error Found!" & vbNewLine & ex.Message)
            Me.Enabled = True
            i = 1 : FinishRowsNo = 0 : IndexSerail = 1 : GLastStaffCode = Nothing
            Exit Sub
        End Try
        ' Reached after the last page. Showing Print only here means printing is offered only
        ' after a full layout has run.
        Me.Enabled = True
        i = 1
        e.HasMorePages = False
        FinishRowsNo = 0
        IndexSerail = 1
        GLastStaffCode = Nothing
        Me.Focus()
        Me.Select()
        btnPrint.Visible = True


    End Sub
    ''' <summary>
    ''' Flips the preview between its first page (StartPage 0) and its second (StartPage 1).
    ''' </summary>
    Private Sub btnSwithPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwithPage.Click
        If PagePreivewNo = 1 Then
            PagePreivewNo = 2
            PrintPreviewPage.StartPage = 1
        Else
            PagePreivewNo = 1
            PrintPreviewPage.StartPage = 0
        End If

    End Sub

    ''' <summary>
    ''' At 100% or below it zooms to 300%; above that it goes back to 80%.
    ''' </summary>
    Private Sub PrintPreviewPage_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewPage.MouseDoubleClick
        If PrintPreviewPage.Zoom <= 1 Then
            PrintPreviewPage.Zoom = 3
        Else
            PrintPreviewPage.Zoom = 0.8
        End If
    End Sub

    ''' <summary>
    ''' In read-only mode, a double-click flips the selected row's print flag and copies its id card
    ''' number into the main window's id card box. The flag lives only in the grid; nothing here
    ''' saves it, and it shows on paper only when the sheet is laid out or printed again.
    ''' </summary>
    Private Sub dgvSetupSerial_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSetupSerial.CellMouseDoubleClick
        If dgvSetupSerial.RowCount <= 0 Then Exit Sub
        If dgvSetupSerial.ReadOnly = True Then
            Try
                If dgvSetupSerial.SelectedRows(0).Cells(6).Value = False Then
                    dgvSetupSerial.SelectedRows(0).Cells(6).Value = True
                Else
                    dgvSetupSerial.SelectedRows(0).Cells(6).Value = False
                End If
            Catch ex As Exception

            End Try

            Home.ToolStriptxtIdCard.Text = dgvSetupSerial.SelectedRows(0).Cells(0).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Enter loads the typed section the same way a selection change does; SuppressKeyPress stops
    ''' the Enter from also reaching the control as a key press.
    ''' </summary>
    Private Sub ComboBoxSection_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxSection.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            HideButtons()
            LoadPositionNames()

        End If
    End Sub

    ''' <summary>
    ''' Opens the duplicate-id form as a child of Home, or brings it forward if it is already
    ''' showing.
    ''' </summary>
    Private Sub btnDuplicateIdRemove_Click(sender As Object, e As EventArgs) Handles btnDuplicateIdRemove.Click
        AtteDuplicateIdMatch.MdiParent = Home
        If AtteDuplicateIdMatch.Visible = True Then
            AtteDuplicateIdMatch.Focus()
        Else
            AtteDuplicateIdMatch.Show()

        End If
    End Sub

    ''' <summary>
    ''' Start-up step that runs once, since the timer stops itself first. With date editing off, the
    ''' pickers are disabled, leaving SwitchDate and the month buttons as the only way to set them.
    ''' SwitchDate's choice here depends on the start picker's day at this moment. Groups are loaded
    ''' before the form is shown.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        If My.Settings.AttendanceDateEdit = False Then
            dtpStartDate.Enabled = False
            dtpEndDate.Enabled = False
        End If
        SwitchDate()
        LoadGroup()
        Me.Show()
    End Sub
End Class

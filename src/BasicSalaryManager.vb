' Maintains per-staff basic salary records in an OLE DB table: the salary amount, eight percentage
' rates and an approver, each keyed by an ID card number. The whole table is reloaded into
' BasicSalaryTable by CountRecords, and IndexBasicSalary picks the row that ShowDataBasicSalary
' puts on screen. Four Boolean mode flags (browse, search, edit, new) decide which buttons and
' keys act; handlers check an exact flag combination and beep otherwise. Every save, search and
' entry first checks the ID against the staff records table. After each display, a countdown timer
' starts a background worker that loads the staff photo from a separate database and crops it to
' an ellipse.
Imports System.Data.OleDb
Public Class BasicSalaryManager
    ''' <summary>
    ''' Locks every data entry box, the ID card box included, so a displayed record cannot be typed
    ''' over while browsing.
    ''' </summary>
    Sub ReadOnlyTrue()
        txtIdCardNumber.ReadOnly = True
        txtApprovedBy.ReadOnly = True
        txtSalary.ReadOnly = True

        txtHouseRent.ReadOnly = True
        txtTransport.ReadOnly = True
        txtFlexiBenefit.ReadOnly = True
        txtStautoryBonus.ReadOnly = True
        txtProvidentFunds.ReadOnly = True
        txtIncomeTax.ReadOnly = True

        txtInsGoverment.ReadOnly = True
        txtInsEmployee.ReadOnly = True

    End Sub
    ''' <summary>
    ''' Unlocks the entry boxes for edit or new mode; the ID card box is left as it was, so in edit
    ''' mode it stays read-only and btnSave relies on that to tell a valid edit apart.
    ''' </summary>
    Sub ReadOnlyfalse()
        txtApprovedBy.ReadOnly = False
        txtSalary.ReadOnly = False

        txtHouseRent.ReadOnly = False
        txtTransport.ReadOnly = False
        txtFlexiBenefit.ReadOnly = False
        txtStautoryBonus.ReadOnly = False
        txtProvidentFunds.ReadOnly = False
        txtIncomeTax.ReadOnly = False

        txtInsGoverment.ReadOnly = False
        txtInsEmployee.ReadOnly = False

    End Sub
    ''' <summary>
    ''' Photo produced by the background worker; it is kept in a field because DoWork runs off the
    ''' UI thread and only RunWorkerCompleted assigns it to the picture box.
    ''' </summary>
    Dim Rimage As Image
    ''' <summary>
    ''' Exactly one of these four flags is expected to be True: Old is browsing saved records,
    ''' Search is typing an ID to find, Edit changes the shown record, New adds one.
    ''' </summary>
    Dim SearchModeBasicSalary As Boolean
    Dim EditModeBasicSalary As Boolean
    Dim OldModeBasicSalary As Boolean
    Dim NewModeBasicSalary As Boolean
    ''' <summary>
    ''' Zero-based row in BasicSalaryTable that is on screen; lblSerialNo shows it plus one, so row
    ''' 0 appears as serial 1.
    ''' </summary>
    Dim IndexBasicSalary As Integer = 0
    Dim BasicSalaryTable As New DataTable
    ''' <summary>
    ''' Countdown in TimerWait ticks before the photo load starts; each display resets it to 10.
    ''' </summary>
    Dim ImgTime As Integer = 10

    ''' <summary>
    ''' Reloads the whole salary table sorted by SerialNo and writes the row count to lblAllSerial,
    ''' which the navigation and display code read back with Val. On any failure the table and count
    ''' are emptied, and the table is created if doesTableExist reports it missing, so the next call
    ''' can succeed.
    ''' </summary>
    Public Sub CountRecords()
        Try
            BasicSalaryTable.Clear()
            Dim cmd As New OleDbCommand("select * from " & DFBasicSalaryTableName & " order by SerialNo ASC", conDBM)
            ConnectOledb() : BasicSalaryTable.Load(cmd.ExecuteReader) : DisConnectOledb()
            lblAllSerial.Text = BasicSalaryTable.Rows.Count
        Catch ex As Exception
            System.Media.SystemSounds.Hand.Play()
            BasicSalaryTable.Clear() : lblAllSerial.Text = 0
            If doesTableExist(DFBasicSalaryTableName) = False Then
                CreateNewTableBasicSalary()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' One-shot startup: the timer stops itself first so the load runs only once, then enters
    ''' browse mode and shows the last row, e.g. 5 rows gives index 4 and serial 5.
    ''' </summary>
    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        SearchModeBasicSalary = False : EditModeBasicSalary = False : OldModeBasicSalary = True : NewModeBasicSalary = False
        CountRecords()
        If BasicSalaryTable.Rows.Count > 0 Then
            IndexBasicSalary = BasicSalaryTable.Rows.Count - 1
            ShowDataBasicSalary(IndexBasicSalary)
        End If
        Me.Show()
    End Sub
    Sub NormalShow()
        txtHouseRent.Text = BasicSalaryTable.Rows(IndexBasicSalary)(3)
        txtHouseRent.Text = Format(Val(txtHouseRent.Text), "0.00")
        txtTransport.Text = BasicSalaryTable.Rows(IndexBasicSalary)(4)
        txtTransport.Text = Format(Val(txtTransport.Text), "0.00")
        txtFlexiBenefit.Text = BasicSalaryTable.Rows(IndexBasicSalary)(5)
        txtFlexiBenefit.Text = Format(Val(txtFlexiBenefit.Text), "0.00")

        txtStautoryBonus.Text = BasicSalaryTable.Rows(IndexBasicSalary)(6)
        txtStautoryBonus.Text = Format(Val(txtStautoryBonus.Text), "0.00")
        txtProvidentFunds.Text = BasicSalaryTable.Rows(IndexBasicSalary)(7)
        txtProvidentFunds.Text = Format(Val(txtProvidentFunds.Text), "0.00")
        txtIncomeTax.Text = BasicSalaryTable.Rows(IndexBasicSalary)(8)
        txtIncomeTax.Text = Format(Val(txtIncomeTax.Text), "0.00")

        txtInsGoverment.Text = BasicSalaryTable.Rows(IndexBasicSalary)(9)
        txtInsGoverment.Text = Format(Val(txtInsGoverment.Text), "0.00")
        txtInsEmployee.Text = BasicSalaryTable.Rows(IndexBasicSalary)(10)
        txtInsEmployee.Text = Format(Val(txtInsEmployee.Text), "0.00")

    End Sub
    ''' <summary>
    ''' Shows the row at IndexBasicSalary, so callers set that index first. Column 1 is the ID card
    ''' number, 2 the salary, 3 to 10 the percentages and 11 the approver; column 0 is not
    ''' displayed. It always returns the form to browse mode.
    ''' </summary>
    Public Sub ShowDataBasicSalary(position As Integer)
        EditModeBasicSalary = False : NewModeBasicSalary = False : SearchModeBasicSalary = False : OldModeBasicSalary = True
        Try
            ' lblAllSerial holds the count from the last CountRecords; with zero rows the form is
            ' only cleared and the serial set to 0.
            If Val(lblAllSerial.Text) > 0 Then
                ClearForm()

                ' The shared live ID is what btnDelete and the edit path of btnSave use to pick
                ' the database row.
                DFbasicSalaryLiveId = BasicSalaryTable.Rows(IndexBasicSalary)(1).ToString

                txtIdCardNumber.Text = DFbasicSalaryLiveId
                txtSalary.Text = BasicSalaryTable.Rows(IndexBasicSalary)(2)
                ' Salary uses three decimals, e.g. 25000 becomes "25000.000"; percentages use two,
                ' so 12.5 becomes "12.50 %".
                txtSalary.Text = Format(Val(txtSalary.Text), "0.000")

                txtHouseRent.Text = BasicSalaryTable.Rows(IndexBasicSalary)(3)
                txtHouseRent.Text = Format(Val(txtHouseRent.Text), "0.00") & " %"
                txtTransport.Text = BasicSalaryTable.Rows(IndexBasicSalary)(4)
                txtTransport.Text = Format(Val(txtTransport.Text), "0.00") & " %"
                txtFlexiBenefit.Text = BasicSalaryTable.Rows(IndexBasicSalary)(5)
                txtFlexiBenefit.Text = Format(Val(txtFlexiBenefit.Text), "0.00") & " %"

                txtStautoryBonus.Text = BasicSalaryTable.Rows(IndexBasicSalary)(6)
                txtStautoryBonus.Text = Format(Val(txtStautoryBonus.Text), "0.00") & " %"
                txtProvidentFunds.Text = BasicSalaryTable.Rows(IndexBasicSalary)(7)
                txtProvidentFunds.Text = Format(Val(txtProvidentFunds.Text), "0.00") & " %"

                txtIncomeTax.Text = BasicSalaryTable.Rows(IndexBasicSalary)(8)
                txtIncomeTax.Text = Format(Val(txtIncomeTax.Text), "0.00") & " %"
                txtInsGoverment.Text = BasicSalaryTable.Rows(IndexBasicSalary)(9)
                txtInsGoverment.Text = Format(Val(txtInsGoverment.Text), "0.00") & " %"

                txtInsEmployee.Text = BasicSalaryTable.Rows(IndexBasicSalary)(10)
                txtInsEmployee.Text = Format(Val(txtInsEmployee.Text), "0.00") & " %"

                txtApprovedBy.Text = BasicSalaryTable.Rows(IndexBasicSalary)(11).ToString

                lblSerialNo.Text = IndexBasicSalary + 1
                ' Looks up the staff name for the ID; any error here is swallowed so the salary
                ' values still appear.
                Try
                    Dim cmd As New OleDbCommand("SELECT IdCardNumber, StaffName FROM " & DFRecordsTblName & " WHERE (IdCardNumber=@va1)", conDBM)
                    cmd.Parameters.AddWithValue("@va1", DFbasicSalaryLiveId)
                    Dim Table As New DataTable
                    ConnectOledb()
                    Table.Clear() : Table.Load(cmd.ExecuteReader()) : DisConnectOledb()

                    If Table.Rows.Count > 0 Then
                        txtIdCardNumber.Text = Table.Rows(0)(0).ToString
                        txtName.Text = Table.Rows(0)(1).ToString
                    Else
                        ' No staff row with this ID: the name stays blank and a beep signals it.
                        txtName.Focus()

                        System.Media.SystemSounds.Beep.Play()
                    End If


                Catch ex As Exception
                End Try

                ' Restarting the countdown on each display means fast navigation keeps pushing the
                ' photo load back until the user stops on a record.
                ImgTime = 10
                TimerWait.Start()
            Else
                ClearForm() : lblSerialNo.Text = 0
            End If
            ReadOnlyTrue()
            txtSalary.Focus()
        Catch ex As Exception
            MsgBox("ShowData Error Found ! " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the text fields and the photo, puts "0" in every percentage box, and resets the ID
    ''' color that txtIdCardNumber_TextChanged sets.
    ''' </summary>
    Public Sub ClearForm()
        txtName.Text = Nothing
        txtIdCardNumber.Text = Nothing : txtIdCardNumber.ForeColor = Color.Black
        txtSalary.Text = Nothing : PictureBoxStaffImage.Image = Nothing
        txtApprovedBy.Text = Nothing

        txtHouseRent.Text = 0
        txtTransport.Text = 0
        txtFlexiBenefit.Text = 0

        txtStautoryBonus.Text = 0
        txtProvidentFunds.Text = 0
        txtIncomeTax.Text = 0

        txtInsGoverment.Text = 0
        txtInsEmployee.Text = 0

    End Sub
    ''' <summary>
    ''' Lets other code open a record for the shared ID and name: it enters new mode through btnNew,
    ''' fills the ID (TextChanged colors it), then sends Enter so txtIdCardNumber_KeyDown either
    ''' shows the existing salary row or tabs on to entry.
    ''' </summary>
    Public Sub ShowSelectedRecord()
        ' Refused while an edit or new entry is in progress so unsaved input is not lost.
        If EditModeBasicSalary = True Or NewModeBasicSalary = True Then
            System.Media.SystemSounds.Beep.Play()
        Else
            SearchModeBasicSalary = False : OldModeBasicSalary = True : EditModeBasicSalary = False : NewModeBasicSalary = False
            btnNew.PerformClick() : ClearForm()
            txtIdCardNumber.Text = DFbasicSalaryLiveId
            txtName.Text = DFbasicSalaryLiveName
            txtIdCardNumber.Focus()
            SendKeys.Send("{ENTER}")
        End If

    End Sub
    ''' <summary>
    ''' Same as btnLast but refused during edit or new; reloads first, then jumps only if not
    ''' already on the last row, e.g. index 2 of 5 rows moves to 4.
    ''' </summary>
    Public Sub ShowLastRecord()
        If EditModeBasicSalary = True Or NewModeBasicSalary = True Then
            System.Media.SystemSounds.Beep.Play()
        Else
            SearchModeBasicSalary = False : OldModeBasicSalary = True : EditModeBasicSalary = False : NewModeBasicSalary = False
            If OldModeBasicSalary = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexBasicSalary < Val(lblAllSerial.Text) - 1 Then
                        IndexBasicSalary = Val(lblAllSerial.Text) - 1
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread with the ID card number as its argument; opens its own connection to
    ''' the backup database from settings instead of sharing the main connection. If no image row
    ''' exists, reading the column throws and the catch leaves Rimage empty.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStaffImage.DoWork
        Try
            Rimage = Nothing
            Dim conImages As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" & My.Settings.BackupDatabasePassword & ";")
            conImages.Open()
            Dim cmdImages As New OleDbCommand("select [IdCardNumber],[StaffImg] from " & DFImagesTable & " where IdCardNumber=@va1", conImages)
            cmdImages.Parameters.AddWithValue("@va1", CStr(e.Argument))
            Dim drImages = cmdImages.ExecuteReader()
            drImages.Read()
            Dim byteImageStaff() As Byte
            byteImageStaff = CType(drImages("StaffImg"), Byte())
            Dim mstream As New System.IO.MemoryStream(byteImageStaff)
            Dim image__1 As Image = Image.FromStream(mstream, True)

            ' Draws the photo into a new same-size bitmap clipped to an ellipse touching all four
            ' edges, so only the oval is painted and the corners stay unpainted.
            Dim bmp = New Bitmap(image__1.Width, image__1.Height)
            Using g = Graphics.FromImage(bmp)
                Dim gp = New System.Drawing.Drawing2D.GraphicsPath
                gp.AddEllipse(0, 0, image__1.Width, image__1.Height)
                Dim rg = New Region(gp)
                g.Clip = rg
                g.DrawImage(image__1, Point.Empty)
            End Using
            Rimage = bmp
            conImages.Close()
        Catch ex As Exception
            Rimage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread, where the picture box may be touched.
    ''' </summary>
    Private Sub BackgroundWorkerStaffImage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStaffImage.RunWorkerCompleted
        Try
            PictureBoxStaffImage.Image = Rimage
        Catch ex As Exception
            Rimage = Nothing
            PictureBoxStaffImage.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Allowed only from browse mode; clears the form and unlocks the ID box, and "?" in the serial
    ''' label marks search mode.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If EditModeBasicSalary = False And NewModeBasicSalary = False And SearchModeBasicSalary = False And OldModeBasicSalary = True Then
            OldModeBasicSalary = False : EditModeBasicSalary = False : SearchModeBasicSalary = True : NewModeBasicSalary = False
            ClearForm() : lblSerialNo.Text = Nothing
            txtIdCardNumber.Enabled = True : txtIdCardNumber.ReadOnly = False
            lblSerialNo.Text = "?" : txtIdCardNumber.Focus()
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' VB evaluates And before Or, so this is Edit=False, or (Old=False and Search=True), or
    ''' New=True.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If EditModeBasicSalary = False Or OldModeBasicSalary = False And SearchModeBasicSalary = True Or NewModeBasicSalary = True Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If txtIdCardNumber.Text.Length < 0 Then
                    Exit Sub
                End If
                ' Green is set by txtIdCardNumber_TextChanged only when the ID exists in the staff
                ' records, so unknown IDs just beep.
                If txtIdCardNumber.ForeColor = Color.Green Then
                    CountRecords()
                    If BasicSalaryTable.Rows.Count > 0 Then
                        Dim PID As Integer = 0
                        Dim MatchFound As Boolean = False
                        ' Linear scan of column 1 for an exact string match; the first matching
                        ' row wins.
                        For i As Integer = 0 To BasicSalaryTable.Rows.Count - 1
                            Dim match As String = Nothing
                            match = BasicSalaryTable.Rows(i)(1).ToString
                            If match = txtIdCardNumber.Text Then
                                DFbasicSalaryLiveId = txtIdCardNumber.Text
                                MatchFound = True
                                PID = i
                                Exit For
                            Else
                                MatchFound = False
                            End If
                        Next
                        If MatchFound = True Then
                            ' Found: showing the row also returns the form to browse mode.
                            IndexBasicSalary = PID : ShowDataBasicSalary(IndexBasicSalary)
                        Else
                            ' In search mode a miss is reported; in new mode it means no salary
                            ' exists yet for this staff, so focus tabs on to the salary box.
                            If NewModeBasicSalary = False Then
                                MessageBox.Show("Record Not Found ! ", "Basic Salary Not Added !", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            Else
                                SendKeys.Send("{TAB}")
                            End If
                        End If
                    Else
                        MessageBox.Show("Please Add First Basic Salary Amount !", "Basic Salary DB Empty Found !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allowed only when browsing a real record (serial above 0); switches to edit and reloads the
    ''' boxes without " %" via NormalShow.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If EditModeBasicSalary = False And SearchModeBasicSalary = False And OldModeBasicSalary = True And NewModeBasicSalary = False Then
            If lblSerialNo.Text.Length > 0 Then
                If Val(lblSerialNo.Text) > 0 Then
                    OldModeBasicSalary = False : EditModeBasicSalary = True : SearchModeBasicSalary = False : NewModeBasicSalary = False
                    NormalShow() : ReadOnlyfalse() : txtSalary.Focus()
                Else
                    MessageBox.Show("Please add the first record!", " Basic salary records found empty!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two paths: new mode inserts a row, edit mode updates the row for the shown ID; in any other
    ''' mode it plays the Hand sound.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If EditModeBasicSalary = False And NewModeBasicSalary = True And SearchModeBasicSalary = False And OldModeBasicSalary = False Then
            If txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("Please Enter IdCard Number First")
                txtIdCardNumber.Focus()
                Exit Sub
            ElseIf txtSalary.Text.Length < 1 Then
                MessageBox.Show("Please Enter Basic Salary Amount!")
                txtSalary.Focus()
                Exit Sub
            Else
                Try
                    ' Each percentage is normalised the same way: empty becomes 0 and anything
                    ' outside -99 to 99 becomes 0, e.g. "150" becomes 0 while "-5" is kept. If any
                    ' step throws, all eight are reset to 0.
                    If txtHouseRent.Text.Length <= 0 Then
                        txtHouseRent.Text = 0
                    Else
                        If Val(txtHouseRent.Text) > 99 Or Val(txtHouseRent.Text) < -99 Then : txtHouseRent.Text = 0 : End If
                    End If
                    If txtTransport.Text.Length <= 0 Then
                        txtTransport.Text = 0
                    Else
                        If Val(txtTransport.Text) > 99 Or Val(txtTransport.Text) < -99 Then : txtTransport.Text = 0 : End If
                    End If

                    If txtFlexiBenefit.Text.Length <= 0 Then
                        txtFlexiBenefit.Text = 0
                    Else
                        If Val(txtFlexiBenefit.Text) > 99 Or Val(txtFlexiBenefit.Text) < -99 Then : txtFlexiBenefit.Text = 0 : End If
                    End If

                    If txtStautoryBonus.Text.Length <= 0 Then
                        txtStautoryBonus.Text = 0
                    Else
                        If Val(txtStautoryBonus.Text) > 99 Or Val(txtStautoryBonus.Text) < -99 Then : txtStautoryBonus.Text = 0 : End If
                    End If
                    If txtProvidentFunds.Text.Length <= 0 Then
                        txtProvidentFunds.Text = 0
                    Else
                        If Val(txtProvidentFunds.Text) > 99 Or Val(txtProvidentFunds.Text) < -99 Then : txtProvidentFunds.Text = 0 : End If
                    End If
                    If txtIncomeTax.Text.Length <= 0 Then
                        txtIncomeTax.Text = 0
                    Else
                        If Val(txtIncomeTax.Text) > 99 Or Val(txtIncomeTax.Text) < -99 Then : txtIncomeTax.Text = 0 : End If
                    End If

                    If txtInsGoverment.Text.Length <= 0 Then
                        txtInsGoverment.Text = 0
                    Else
                        If Val(txtInsGoverment.Text) > 99 Or Val(txtInsGoverment.Text) < -99 Then : txtInsGoverment.Text = 0 : End If
                    End If
                    If txtInsEmployee.Text.Length <= 0 Then
                        txtInsEmployee.Text = 0
                    Else
                        If Val(txtInsEmployee.Text) > 99 Or Val(txtInsEmployee.Text) < -99 Then : txtInsEmployee.Text = 0 : End If
                    End If
                Catch ex As Exception
                    txtHouseRent.Text = 0 : txtTransport.Text = 0
                    txtFlexiBenefit.Text = 0 : txtStautoryBonus.Text = 0 : txtProvidentFunds.Text = 0
                    txtIncomeTax.Text = 0 : txtInsGoverment.Text = 0 : txtInsEmployee.Text = 0
                End Try
                Dim StaffCid As String = Nothing : StaffCid = txtIdCardNumber.Text.ToString
                Dim cmdCheckEmployee As New OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " where IdCardNumber=@va1 ", conDBM)
                cmdCheckEmployee.Parameters.AddWithValue("@va1", StaffCid)
                ConnectOledb() : Dim coultbl As New DataTable : coultbl.Clear()
                coultbl.Load(cmdCheckEmployee.ExecuteReader) : DisConnectOledb()
                ' The ID must match exactly one staff row; zero or several matches stop the save.
                If coultbl.Rows.Count <> 1 Then
                    MessageBox.Show("This ID number is invalid!" & vbCrLf & "Please enter the correct ID number.", "Wrong Id", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    Try
                        Dim cmd As New OleDbCommand("insert into " & DFBasicSalaryTableName & " (IdCardNumber, BasicSalary, HouseRent, Transport, FlexibleBenefitPlan, StatutoryBonus, ProvidentFunds, IncomeTax, InsuranceGovernment, InsuranceEmployee, ApprovedBy) values (@va1, @va2, @va3, @va4, @va5, @va6, @va7, @va8, @va9, @va10, @va11) ", conDBM)

                        ' OLE DB binds parameters by position, not by name, so they are added in
                        ' the same order as the placeholders in the SQL text. The OleDbType passed
                        ' to AddWithValue is replaced at once by assigning Value.
                        cmd.Parameters.AddWithValue("@va1", OleDbType.VarChar).Value = txtIdCardNumber.Text
                        cmd.Parameters.AddWithValue("@va2", OleDbType.Double).Value = Convert.ToDouble(txtSalary.Text)

                        cmd.Parameters.AddWithValue("@va3", OleDbType.Double).Value = Convert.ToDouble(txtHouseRent.Text)
                        cmd.Parameters.AddWithValue("@va4", OleDbType.Double).Value = Convert.ToDouble(txtTransport.Text)
                        cmd.Parameters.AddWithValue("@va5", OleDbType.Double).Value = Convert.ToDouble(txtFlexiBenefit.Text)

                        cmd.Parameters.AddWithValue("@va6", OleDbType.Double).Value = Convert.ToDouble(txtStautoryBonus.Text)
                        cmd.Parameters.AddWithValue("@va7", OleDbType.Double).Value = Convert.ToDouble(txtProvidentFunds.Text)
                        cmd.Parameters.AddWithValue("@va8", OleDbType.Double).Value = Convert.ToDouble(txtIncomeTax.Text)

                        cmd.Parameters.AddWithValue("@va9", OleDbType.Double).Value = Convert.ToDouble(txtInsGoverment.Text)
                        cmd.Parameters.AddWithValue("@va10", OleDbType.Double).Value = Convert.ToDouble(txtInsEmployee.Text)
                        cmd.Parameters.AddWithValue("@va11", OleDbType.VarChar).Value = txtApprovedBy.Text
                        ConnectOledb() : cmd.ExecuteNonQuery() : DisConnectOledb()
                        ' After reloading, the last row in SerialNo order is shown as the saved
                        ' record.
                        MsgBox("Saved Successfully") : CountRecords()
                        IndexBasicSalary = Val(lblAllSerial.Text) - 1
                        ShowDataBasicSalary(IndexBasicSalary)

                    Catch ex As Exception
                        ' Any insert error, including a failed number conversion, reaches this
                        ' message.
                        MessageBox.Show("This record already exists in the database" & vbCrLf & ex.Message)
                    End Try
                End If
            End If
        ElseIf EditModeBasicSalary = True And NewModeBasicSalary = False And SearchModeBasicSalary = False And OldModeBasicSalary = False Then
            ' In edit mode the ID box must still be read-only; if it was unlocked, the typed ID
            ' might not be the record being edited, so the update is refused.
            If txtIdCardNumber.ReadOnly = False Then
                MessageBox.Show("The update command is invalid!")
                txtIdCardNumber.Focus()
                Exit Sub
            ElseIf txtSalary.Text.Length < 1 Then
                MessageBox.Show("Please Enter Basic Salary Amount!")
                txtSalary.Focus()
                Exit Sub
            ElseIf txtIdCardNumber.Text.Length < 1 Then
                MessageBox.Show("invalid Id Card Number!")
                Exit Sub
            Else
                Try
                    If txtHouseRent.Text.Length <= 0 Then
                        txtHouseRent.Text = 0
                    Else
                        If Val(txtHouseRent.Text) > 99 Or Val(txtHouseRent.Text) < -99 Then : txtHouseRent.Text = 0 : End If
                    End If
                    If txtTransport.Text.Length <= 0 Then
                        txtTransport.Text = 0
                    Else
                        If Val(txtTransport.Text) > 99 Or Val(txtTransport.Text) < -99 Then : txtTransport.Text = 0 : End If
                    End If

                    If txtFlexiBenefit.Text.Length <= 0 Then
                        txtFlexiBenefit.Text = 0
                    Else
                        If Val(txtFlexiBenefit.Text) > 99 Or Val(txtFlexiBenefit.Text) < -99 Then : txtFlexiBenefit.Text = 0 : End If
                    End If

                    If txtStautoryBonus.Text.Length <= 0 Then
                        txtStautoryBonus.Text = 0
                    Else
                        If Val(txtStautoryBonus.Text) > 99 Or Val(txtStautoryBonus.Text) < -99 Then : txtStautoryBonus.Text = 0 : End If
                    End If
                    If txtProvidentFunds.Text.Length <= 0 Then
                        txtProvidentFunds.Text = 0
                    Else
                        If Val(txtProvidentFunds.Text) > 99 Or Val(txtProvidentFunds.Text) < -99 Then : txtProvidentFunds.Text = 0 : End If
                    End If
                    If txtIncomeTax.Text.Length <= 0 Then
                        txtIncomeTax.Text = 0
                    Else
                        If Val(txtIncomeTax.Text) > 99 Or Val(txtIncomeTax.Text) < -99 Then : txtIncomeTax.Text = 0 : End If
                    End If

                    If txtInsGoverment.Text.Length <= 0 Then
                        txtInsGoverment.Text = 0
                    Else
                        If Val(txtInsGoverment.Text) > 99 Or Val(txtInsGoverment.Text) < -99 Then : txtInsGoverment.Text = 0 : End If
                    End If
                    If txtInsEmployee.Text.Length <= 0 Then
                        txtInsEmployee.Text = 0
                    Else
                        If Val(txtInsEmployee.Text) > 99 Or Val(txtInsEmployee.Text) < -99 Then : txtInsEmployee.Text = 0 : End If
                    End If
                Catch ex As Exception
                    txtHouseRent.Text = 0 : txtTransport.Text = 0
                    txtFlexiBenefit.Text = 0 : txtStautoryBonus.Text = 0 : txtProvidentFunds.Text = 0
                    txtIncomeTax.Text = 0 : txtInsGoverment.Text = 0 : txtInsEmployee.Text = 0
                End Try
                ' The WHERE clause uses this ID, so every row with that ID card number is updated.
                DFbasicSalaryLiveId = txtIdCardNumber.Text
                Try
                    Dim cmd As New OleDbCommand("update " & DFBasicSalaryTableName & " set BasicSalary=@Va2, HouseRent=@Va3, Transport=@Va4, FlexibleBenefitPlan=@Va5, StatutoryBonus=@Va6, ProvidentFunds=@Va7, IncomeTax=@Va8, InsuranceGovernment=@Va9, InsuranceEmployee=@Va10, ApprovedBy=@Va11 where IdCardNumber=@Va1 ", conDBM)
                    cmd.Parameters.AddWithValue("@va2", OleDbType.Double).Value = Convert.ToDouble(txtSalary.Text)

                    cmd.Parameters.AddWithValue("@va3", OleDbType.Double).Value = Convert.ToDouble(txtHouseRent.Text)
                    cmd.Parameters.AddWithValue("@va4", OleDbType.Double).Value = Convert.ToDouble(txtTransport.Text)
                    cmd.Parameters.AddWithValue("@va5", OleDbType.Double).Value = Convert.ToDouble(txtFlexiBenefit.Text)

                    cmd.Parameters.AddWithValue("@va6", OleDbType.Double).Value = Convert.ToDouble(txtStautoryBonus.Text)
                    cmd.Parameters.AddWithValue("@va7", OleDbType.Double).Value = Convert.ToDouble(txtProvidentFunds.Text)
                    cmd.Parameters.AddWithValue("@va8", OleDbType.Double).Value = Convert.ToDouble(txtIncomeTax.Text)

                    cmd.Parameters.AddWithValue("@va9", OleDbType.Double).Value = Convert.ToDouble(txtInsGoverment.Text)
                    cmd.Parameters.AddWithValue("@va10", OleDbType.Double).Value = Convert.ToDouble(txtInsEmployee.Text)
                    cmd.Parameters.AddWithValue("@va11", OleDbType.VarChar).Value = txtApprovedBy.Text
                    ' Added last because the ID placeholder comes last in the UPDATE text and
                    ' parameters bind by position.
                    cmd.Parameters.AddWithValue("@Va1", DFbasicSalaryLiveId)
                    ConnectOledb() : cmd.ExecuteNonQuery() : DisConnectOledb()
                    MsgBox("Update Successfully") : CountRecords()
                    ' Redisplays the same index, which now holds the updated values because the
                    ' table was just reloaded.
                    ShowDataBasicSalary(IndexBasicSalary)
                Catch ex As Exception
                    MessageBox.Show("Udating Error Found ! " & vbCrLf & ex.Message)
                End Try
            End If
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub

    ''' <summary>
    ''' Edit or new asks for confirmation before discarding input; search exits without asking. Both
    ''' redisplay the current index, or a cleared form if the table is empty.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If EditModeBasicSalary = True Or NewModeBasicSalary = True Then
            Dim dlgRESULT As New System.Windows.Forms.DialogResult : dlgRESULT = MessageBox.Show("Do you want to cancel ?", "Cancelation ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dlgRESULT = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            EditModeBasicSalary = False : NewModeBasicSalary = False : OldModeBasicSalary = True : SearchModeBasicSalary = False
            ClearForm() : ShowDataBasicSalary(IndexBasicSalary)
        ElseIf SearchModeBasicSalary = True Then
            EditModeBasicSalary = False : NewModeBasicSalary = False : OldModeBasicSalary = True : SearchModeBasicSalary = False
            ShowDataBasicSalary(IndexBasicSalary)
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' From browse mode: clears the form, unlocks every box including the ID, and blanks the serial
    ''' because the row has no position yet. Pressing it again in new mode only beeps.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If EditModeBasicSalary = False And NewModeBasicSalary = False And SearchModeBasicSalary = False And OldModeBasicSalary = True Then
            EditModeBasicSalary = False : NewModeBasicSalary = True : OldModeBasicSalary = False : SearchModeBasicSalary = False : ClearForm() : ReadOnlyfalse()

            txtIdCardNumber.Focus()
            txtIdCardNumber.ReadOnly = False
            lblSerialNo.Text = Nothing
        ElseIf EditModeBasicSalary = False And NewModeBasicSalary = True And SearchModeBasicSalary = False And OldModeBasicSalary = False Then
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Enter formats the salary to three decimals, e.g. "2500" becomes "2500.000", and moves on, so
    ''' the field matches how ShowDataBasicSalary shows it.
    ''' </summary>
    Private Sub txtSalary_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSalary.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtSalary.Text.Length > 0 Then : txtSalary.Text = Format(Val(txtSalary.Text), "0.000") : End If
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Escape depends on the mode, F6/F8/F9/F10 click Search/Edit/New/Save,
    ''' and Shift with F, L, B or N moves to first, last, back or next while browsing.
    ''' </summary>
    Private Sub BasicSalaryManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape closes the form only while browsing; in search it shows the current record
            ' again.
            If EditModeBasicSalary = False And NewModeBasicSalary = False And SearchModeBasicSalary = False And OldModeBasicSalary = True Then
                Close()
            ElseIf EditModeBasicSalary = False And NewModeBasicSalary = False And SearchModeBasicSalary = True And OldModeBasicSalary = False Then
                ShowDataBasicSalary(IndexBasicSalary)
            ElseIf SearchModeBasicSalary = False And OldModeBasicSalary = False And EditModeBasicSalary = True Or NewModeBasicSalary = True Then
                btnCancel.PerformClick()
            End If
        End If
        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            btnSearch.PerformClick()
        End If
        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            btnNew.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            e.SuppressKeyPress = True
            btnSave.PerformClick()
        End If
        ' Each navigation branch reloads the table first so the row count is current, then beeps
        ' when already at the limit, e.g. Shift+B at index 0.
        If e.KeyCode = Keys.F AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeBasicSalary = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexBasicSalary > 0 Then
                        IndexBasicSalary = 0
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        If e.KeyCode = Keys.L AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeBasicSalary = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexBasicSalary < Val(lblAllSerial.Text) - 1 Then
                        IndexBasicSalary = Val(lblAllSerial.Text) - 1
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        If e.KeyCode = Keys.B AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeBasicSalary = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexBasicSalary > 0 Then
                        IndexBasicSalary = IndexBasicSalary - 1
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
        If e.KeyCode = Keys.N AndAlso e.Shift Then
            e.SuppressKeyPress = True
            If OldModeBasicSalary = True Then
                CountRecords()
                If Val(lblAllSerial.Text) > 0 Then
                    If IndexBasicSalary < Val(lblAllSerial.Text) - 1 Then
                        IndexBasicSalary = IndexBasicSalary + 1
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        System.Media.SystemSounds.Beep.Play()
                    End If
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colors the ID while typing in search or new mode (And binds before Or here too): green when
    ''' it equals a staff ID, red when not, black when empty. It reloads every staff ID on each
    ''' keystroke and compares exact strings.
    ''' </summary>
    Private Sub txtIdCardNumber_TextChanged(sender As Object, e As EventArgs) Handles txtIdCardNumber.TextChanged
        Try
            If EditModeBasicSalary = False And OldModeBasicSalary = False And SearchModeBasicSalary = True Or NewModeBasicSalary = True Then
                If txtIdCardNumber.Text.Length > 0 Then
                    Dim SID As String = txtIdCardNumber.Text.ToString
                    Dim CmdCheckID As New OleDbCommand("select IdCardNumber from " & DFRecordsTblName & " ", conDBM)
                    Dim ID As New DataTable : ID.Clear()
                    ConnectOledb() : ID.Load(CmdCheckID.ExecuteReader) : DisConnectOledb()
                    Dim IdExist As Boolean = False
                    If ID.Rows.Count > 0 Then
                        For i As Integer = 0 To ID.Rows.Count - 1
                            Dim ComeId As String = Nothing
                            ComeId = ID.Rows(i)(0).ToString
                            If ComeId = SID Then
                                IdExist = True
                                Exit For
                            Else
                                IdExist = False
                            End If
                        Next
                        If IdExist = True Then : txtIdCardNumber.ForeColor = Color.Green : Else : txtIdCardNumber.ForeColor = Color.Red : End If
                    Else

                        txtIdCardNumber.ForeColor = Color.Red

                    End If
                Else
                    txtIdCardNumber.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            MsgBox("Match Id Color Error Found ! " & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub dtpStartDate_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Enter acts like Tab so data entry can move from field to field with the keyboard.
    ''' </summary>
    Private Sub txtApprovedBy_KeyDown(sender As Object, e As KeyEventArgs) Handles txtApprovedBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Counts ImgTime down once per tick; starting from 10, ten ticks bring it to 0 and the
    ''' eleventh starts the photo load for the ID now in the box.
    ''' </summary>
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        If ImgTime > 0 Then
            ImgTime = ImgTime - 1
        Else
            TimerWait.Stop() : ImgTime = 10
            ' If a previous load is still running, the picture is cleared and no new load starts
            ' for this record; the countdown was already reset to 10.
            If BackgroundWorkerStaffImage.IsBusy = True Then
                BackgroundWorkerStaffImage.Dispose() : Rimage = Nothing
                PictureBoxStaffImage.Image = Nothing
                Exit Sub
            Else
                PictureBoxStaffImage.Image = Nothing : BackgroundWorkerStaffImage.RunWorkerAsync(txtIdCardNumber.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other navigation buttons, this one uses the table as last loaded without calling
    ''' CountRecords.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If OldModeBasicSalary = True Then
            If BasicSalaryTable.Rows.Count > 0 Then
                If IndexBasicSalary > 0 Then
                    IndexBasicSalary = 0
                    ShowDataBasicSalary(IndexBasicSalary)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Steps back one row after reloading; beeps at row 0.
    ''' </summary>
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        If OldModeBasicSalary = True Then
            CountRecords()
            If BasicSalaryTable.Rows.Count > 0 Then
                If IndexBasicSalary > 0 Then
                    IndexBasicSalary = IndexBasicSalary - 1
                    ShowDataBasicSalary(IndexBasicSalary)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Steps forward one row after reloading; beeps on the last row, e.g. index 4 of 5 rows.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If OldModeBasicSalary = True Then
            CountRecords()
            If BasicSalaryTable.Rows.Count > 0 Then
                If IndexBasicSalary < BasicSalaryTable.Rows.Count - 1 Then
                    IndexBasicSalary = IndexBasicSalary + 1
                    ShowDataBasicSalary(IndexBasicSalary)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the last row after reloading; beeps if already there.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If OldModeBasicSalary = True Then
            CountRecords()
            If BasicSalaryTable.Rows.Count > 0 Then
                If IndexBasicSalary < BasicSalaryTable.Rows.Count - 1 Then
                    IndexBasicSalary = BasicSalaryTable.Rows.Count - 1
                    ShowDataBasicSalary(IndexBasicSalary)
                Else
                    System.Media.SystemSounds.Beep.Play()
                End If
            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Else
            System.Media.SystemSounds.Beep.Play()
        End If
    End Sub

    Private Sub BasicSalaryManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtHouseRent_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHouseRent.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtTransport_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtFlexiBenefit_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFlexiBenefit.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtStautoryBonus_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStautoryBonus.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtProvidentFunds_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProvidentFunds.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtIncomeTax_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIncomeTax.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtInsGoverment_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInsGoverment.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtInsEmployee_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInsEmployee.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Deletion needs browse mode, a live ID, a Yes answer, the DeleteRecords setting switched on
    ''' and the admin password, checked in that order. An empty reply from the input box beeps and
    ''' stops.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If OldModeBasicSalary = True Then
            If Len(DFbasicSalaryLiveId) <= 0 Then
                System.Media.SystemSounds.Hand.Play()
                Exit Sub
            End If
            Dim dlgRESULT As New System.Windows.Forms.DialogResult : dlgRESULT = MessageBox.Show("Do you want to Delete this record? " & vbCrLf & "Name : " & txtName.Text, "Confirmation of deletion of staff record?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If dlgRESULT = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            If My.Settings.DeleteRecords = False Then
                MessageBox.Show("Not Allowed", "Deleting Staff Records?", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim pass As String
            pass = InputBox("Enter password?", "Verification of deletion of records", "Enter your password here")
            If pass.Length <= 0 Then
                System.Media.SystemSounds.Beep.Play()
                Exit Sub
            End If
            If pass = AdminDeletePass Then
                Try
                    ' Removes every salary row with the shown ID, then shows the new last row, or
                    ' clears the form when none remain.
                    Dim cmd As New OleDbCommand("delete from " & DFBasicSalaryTableName & " where IdCardNumber=@Va1", conDBM)
                    cmd.Parameters.Add("@Va1", OleDbType.VarChar).Value = DFbasicSalaryLiveId
                    ConnectOledb() : cmd.ExecuteNonQuery() : DisConnectOledb()
                    System.Media.SystemSounds.Exclamation.Play()
                    CountRecords()
                    If BasicSalaryTable.Rows.Count > 0 Then
                        IndexBasicSalary = BasicSalaryTable.Rows.Count - 1
                        ShowDataBasicSalary(IndexBasicSalary)
                    Else
                        ClearForm() : lblSerialNo.Text = 0
                    End If
                Catch ex As Exception
                    MsgBox("Not Deleted!")
                    Exit Sub
                End Try
            Else
                MsgBox("Wrong Password ")
            End If

        Else

        End If

    End Sub
    ''' <summary>
    ''' Allows digits, Backspace and one decimal separator of the current culture; a second
    ''' separator is blocked because the text already contains one.
    ''' </summary>
    Private Sub txtSalary_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSalary.KeyPress
        Dim SDK As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (e.KeyChar = SDK And sender.Text.IndexOf(SDK) = -1))
    End Sub
    ''' <summary>
    ''' Allows digits, Backspace and a minus sign (character 45) only as the first character of an
    ''' empty box; no decimal separator can be typed, so whole numbers are entered here. The same
    ''' rule repeats for each percentage box below.
    ''' </summary>
    Private Sub txtHouseRent_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHouseRent.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtTransport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTransport.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtFlexiBenefit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFlexiBenefit.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtStautoryBonus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStautoryBonus.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtProvidentFunds_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProvidentFunds.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtIncomeTax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIncomeTax.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtInsGoverment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsGoverment.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub
    Private Sub txtInsEmployee_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsEmployee.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
                         (Asc(e.KeyChar) = 45 And sender.Text.IndexOf(e.KeyChar) = -1 And sender.Text.length = 0))

    End Sub

End Class

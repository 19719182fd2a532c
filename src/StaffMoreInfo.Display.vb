' Shows one staff record at a time from ReadRecordDataTable and lets the user move between records
' with the buttons or with Shift-key shortcuts. Each move disables PanelSwitchIndex, clears the
' photos and calls ShowReadData. ShowReadData fills the labels, loads the StaffImg and AtmImg
' bytes by ID card number and re-enables the panel. It then starts TimerWait, whose countdown
' delays the run of BackgroundWorkerDoc; changing dtpMonthYear starts that wait again.
' TimerMainLoad forces read mode and opens the last record, while TimerLoadForm opens the index
' held in ModuleIds.IndexRdsManage.
Imports System.IO
Imports System.Data.OleDb
Partial Public Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    Public Sub ShowReadData(ByVal position As Integer)
        ' Records are shown only in plain read mode. If the edit, new or search flag is set, or
        ' OldRecord is false, nothing is filled and only the panel is re-enabled.
        If ModuleIds.EditRecord = False And ModuleIds.NewRecord = False And ModuleIds.SearchRecord = False And ModuleIds.OldRecord = True Then

            ' The salary labels are reset first so the previous record's figures do not stay
            ' visible while the new ones are pending.
            ClearSalaryDetails()

            Try
                If ReadRecordDataTable.Rows.Count > 0 Then
                    ' Columns are read by position, 1 through 18, so the table's column order must
                    ' stay as it is. A position out of range throws, and the message box below
                    ' reports it.
                    lblName.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(1))

                    ' A null date leaves the label empty instead of letting Convert.ToDateTime
                    ' throw.
                    If Not (IsDBNull(ReadRecordDataTable.Rows(position).Item(2))) Then
                        lblDob.Text = Format(Convert.ToDateTime(ReadRecordDataTable.Rows(position).Item(2)), "dd/MM/yyyy")
                    Else
                        lblDob.Text = Nothing
                    End If
                    lblMobile.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(3))
                    lblAddress.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(4))
                    lblNationality.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(5))
                    lblGender.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(6))
                    lblRelated.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(7))
                    lblFingerPrint.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(8))
                    lblGroup.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(9))
                    lblSubGroup.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(10))

                    lblPassport.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(11))

                    If Not (IsDBNull(ReadRecordDataTable.Rows(position).Item(12))) Then
                        lblPassExpDate.Text = Format(Convert.ToDateTime(ReadRecordDataTable.Rows(position).Item(12)), "dd/MM/yyyy")
                        ' The day count is taken from the stored expiry date, so it is whole
                        ' days from today. Expiry 10 days ahead shows "10 Days"; three days past
                        ' shows "-3 Days".
                        lblPassLeftDays.Text = DateDiff(DateInterval.Day, Today.Date, Convert.ToDateTime(ReadRecordDataTable.Rows(position).Item(12)).Date, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) & " " & "Days"
                    Else
                        lblPassExpDate.Text = Nothing
                        lblPassLeftDays.Text = Nothing
                    End If
                    If Not (IsDBNull(ReadRecordDataTable.Rows(position).Item(13))) Then
                        lblJoinDate.Text = Format(Convert.ToDateTime(ReadRecordDataTable.Rows(position).Item(13)), "dd/MM/yyyy")
                    Else
                        lblJoinDate.Text = Nothing
                    End If

                    lblGrad.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(14))
                    lblIdCard.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(15))


                    If Not (IsDBNull(ReadRecordDataTable.Rows(position).Item(16))) Then
                        lblIdExpDate.Text = Format(Convert.ToDateTime(ReadRecordDataTable.Rows(position).Item(16)), "dd/MM/yyyy")
                        ' This expiry is read back from the dd/MM/yyyy label text rather than from
                        ' the row, so the result is whole days between today and that parsed date.
                        lblIdLeftDays.Text = DateDiff(DateInterval.Day, Today.Date, Convert.ToDateTime(lblIdExpDate.Text), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) & " " & "Days"
                    Else
                        lblIdExpDate.Text = Nothing
                        lblIdLeftDays.Text = Nothing
                    End If

                    lblPresent.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(17))
                    lblAboutUs.Text = Convert.ToString(ReadRecordDataTable.Rows(position).Item(18))

                    ' The position is zero-based, so the first of 25 rows shows "1 / 25".
                    lblSerialNumbers.Text = (position + 1).ToString & " / " & ReadRecordDataTable.Rows.Count.ToString

                    PicEmployeeImg.Image = Nothing
                    Dim workDays As String
                    workDays = Nothing

                    ' Work experience is measured from the join date label, so a null join date
                    ' leaves it blank.
                    If lblJoinDate.Text.Length > 0 Then


                        ' DateDiff by month counts calendar month boundaries crossed, not full
                        ' elapsed months, so a join on 31 Jan counts as 1 month on 1 Feb. The
                        ' years come from that count over 12 through ModuleIds.RoundDown, and the
                        ' months are what remains after taking away the years' months.
                        Dim resultYears As Integer = CInt(ModuleIds.RoundDown(DateDiff(DateInterval.Month, Convert.ToDateTime(lblJoinDate.Text), Now, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) / 12))
                        Dim resultMonths As Integer = CInt(DateDiff(DateInterval.Month, Convert.ToDateTime(lblJoinDate.Text), Now, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) - resultYears * 12)

                        ' Years 0 with a remainder of 5 gives "5 Months Only". Years 2 with
                        ' remainder 0 gives "2 Years ", and 2 with 3 gives "2 Years , 3 Months ".
                        If resultYears <= 0 Then

                            workDays = resultMonths & " " & "Months Only"

                        ElseIf resultMonths <= 0 Then

                            workDays = resultYears & " " & "Years "

                        Else
                            workDays = resultYears & " " & "Years" & " , " & resultMonths & " " & "Months "
                        End If
                    Else
                        workDays = ""
                    End If

                    lblWorkExperience.Text = workDays

                    ' Both image loads query by the ID card number label, so they must run after
                    ' lblIdCard is filled above.
                    ViewEmployeeImage()
                    ViewEmployeeAtmCardImg()

                    ' Wtime is set to 10 before TimerWait starts, so each record shown begins a
                    ' fresh countdown before BackgroundWorkerDoc runs.
                    Wtime = 10
                    TimerWait.Start()
                Else
                    ClearFormDetails()
                End If

                ' The photo timer is started on both branches, including when the table has no
                ' rows.
                Wallphotostime = 10
                TimerPhotosShow.Start()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' The panel is enabled again on every path, including after an error or when the mode
        ' check fails.
        PanelSwitchIndex.Enabled = True

    End Sub
    Public Sub ViewEmployeeImage()
        ' Without an ID card number there is nothing to look up, so the picture is cleared and no
        ' connection is opened.
        If lblIdCard.Text.Length <= 0 Then
            PicEmployeeImg.Image = Nothing
            Exit Sub
        End If
        Dim DbReader As OleDbDataReader = Nothing
        Try
            Dim DbCmd As OleDbCommand
            PicEmployeeImg.Image = Nothing
            ModuleConnection.ConnectOledb()
            ' OleDb binds ? placeholders by position, so the parameter name plays no part in
            ' matching. The table name comes from ModuleIds and is joined into the text.
            DbCmd = New OleDbCommand("SELECT * FROM " & ModuleIds.DFImagesTable & " WHERE (IdCardNumber=?)", conDBM)
            DbCmd.Parameters.AddWithValue("@IdCardNumber", lblIdCard.Text)
            DbReader = DbCmd.ExecuteReader
            ' Only the first matching row is used.
            DbReader.Read()
            If DbReader.HasRows Then
                Dim MIData As Byte() = DirectCast(DbReader("StaffImg"), Byte())

                Using MS As New MemoryStream(MIData)
                    Using StreamImg As Image = Image.FromStream(MS)
                        ' The image is copied into a new Bitmap so the decoded image and its
                        ' stream can be disposed here. An image from Image.FromStream needs its
                        ' stream kept open for its whole life.
                        PicEmployeeImg.Image = New Bitmap(StreamImg)
                    End Using
                End Using
            Else
                PicEmployeeImg.Image = Nothing

            End If
        Catch ex As Exception
            ' Any failure, such as a null column value that cannot be cast to a byte array, leaves
            ' the picture empty and shows no message.
            PicEmployeeImg.Image = Nothing
        Finally
            ' The reader is closed and DisConnectOledb is called on every path, pairing the
            ' ConnectOledb call, so each call opens and releases the connection itself.
            If DbReader IsNot Nothing Then DbReader.Close()
            ModuleConnection.DisConnectOledb()
        End Try
    End Sub
    Public Sub ViewEmployeeAtmCardImg()

        ' The card image goes into slot 4 of ImgArrays, not onto PictureBoxAtmCard. With no ID
        ' card number, only that slot is cleared.
        If lblIdCard.Text.Length <= 0 Then

            ImgArrays(4) = Nothing

            Exit Sub
        End If
        Dim DbReader As OleDbDataReader = Nothing
        Try
            Dim DbCmd As OleDbCommand

            PictureBoxAtmCard.Image = Nothing
            ModuleConnection.ConnectOledb()
            ' Only the two columns used are selected, unlike the SELECT * used for the staff
            ' photo.
            DbCmd = New OleDbCommand("SELECT IdCardNumber,AtmImg FROM " & ModuleIds.DFAtmCardsTableName & " WHERE (IdCardNumber=?)", conDBM)
            DbCmd.Parameters.AddWithValue("@IdCardNumber", lblIdCard.Text)
            DbReader = DbCmd.ExecuteReader
            DbReader.Read()
            If DbReader.HasRows Then
                Dim MIData As Byte() = DirectCast(DbReader("AtmImg"), Byte())

                Using MS As New MemoryStream(MIData)
                    ImgArrays(4) = Image.FromStream(MS)
                End Using


            Else
                PictureBoxAtmCard.Image = Nothing
                ImgArrays(4) = Nothing
            End If
        Catch ex As Exception

            PictureBoxAtmCard.Image = Nothing
            ImgArrays(4) = Nothing
        Finally
            If DbReader IsNot Nothing Then DbReader.Close()
            ModuleConnection.DisConnectOledb()
        End Try
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        ' The timer is stopped first so the load runs once.
        TimerLoadForm.Stop()
        CountRecordQty()
        Me.Show()
        ' CountRecordQty is called before ReadTotalRecordsQty is checked. No mode flags are set
        ' here, so ShowReadData fills the form only if they are already in read mode.
        If ReadTotalRecordsQty > 0 Then
            ReadIndex = ModuleIds.IndexRdsManage
            ShowReadData(ReadIndex)
            Me.Focus()
        Else
            MessageBox.Show("Please add a new record first! The database is empty")
        End If
    End Sub
    Private Sub TimerMainLoad_Tick(sender As Object, e As EventArgs) Handles TimerMainLoad.Tick
        TimerMainLoad.Stop()
        ' Setting the read-mode flags lets the check in ShowReadData pass. The last record, at
        ' index count minus one, is shown first.
        ModuleIds.EditRecord = False
        ModuleIds.NewRecord = False
        ModuleIds.SearchRecord = False
        ModuleIds.OldRecord = True
        CountRecordQty()
        Me.Show()
        If ReadTotalRecordsQty > 0 Then
            ReadIndex = ReadTotalRecordsQty - 1
            ShowReadData(ReadIndex)
            Me.Focus()
        Else
            MessageBox.Show("Please add a new record first! The database is empty")
        End If
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        ReadIndex = 0
        ' Disabling the panel blocks further switching until ShowReadData re-enables it at its
        ' end.
        PanelSwitchIndex.Enabled = False
        ClearAllPhotos()
        ShowReadData(ReadIndex)

    End Sub
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        CountRecordQty()
        ' At index 0 the move is refused and the system Hand sound plays.
        If (ReadIndex > 0) Then
            ReadIndex = ReadIndex - 1
            ClearAllPhotos()
            PanelSwitchIndex.Enabled = False
            ShowReadData(ReadIndex)
        Else
            System.Media.SystemSounds.Hand.Play()
        End If

    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        CountRecordQty()
        ' With 8 records the last index is 7, so Next from 7 only plays the sound.
        If (ReadIndex < (ReadTotalRecordsQty - 1)) Then
            ReadIndex = ReadIndex + 1
            ClearAllPhotos()
            PanelSwitchIndex.Enabled = False
            ShowReadData(ReadIndex)
        Else
            System.Media.SystemSounds.Hand.Play()
        End If


    End Sub
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        CountRecordQty()
        ' With a count of 0 this sets ReadIndex to -1.
        ReadIndex = ReadTotalRecordsQty - 1
        ClearAllPhotos()
        PanelSwitchIndex.Enabled = False
        ShowReadData(ReadIndex)
    End Sub

    Private Sub StaffMoreInfo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Shift+F, Shift+L, Shift+B and Shift+N press the First, Last, Preview and Next buttons.
        ' SuppressKeyPress stops the letter from reaching a focused text box.
        If e.KeyCode = Keys.F And e.Shift Then
            btnFirst.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.L And e.Shift Then
            btnLast.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.B And e.Shift Then
            btnPreview.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.N And e.Shift Then
            e.SuppressKeyPress = True
            btnNext.PerformClick()
        End If
        ' Escape first empties a non-empty search box and closes the form only when the box is
        ' already empty.
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If txtSearchId.Text.Length <= 0 Then
                Me.Close()
            Else
                txtSearchId.Text = Nothing
                txtSearchId.Focus()
            End If
        End If


        ' F6 moves focus to an emptied search box without suppressing the key.
        If e.KeyCode = Keys.F6 Then
            txtSearchId.Text = Nothing
            txtSearchId.Focus()
        End If
    End Sub

    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick

        ' Starting from 10, the first ten ticks only count down and the eleventh tick acts, so the
        ' wait lasts eleven timer intervals.
        If Wtime > 0 Then
            Wtime -= 1

            Exit Sub
        End If

        TimerWait.Stop()
        ' Reset so the next Start gives the full wait again.
        Wtime = 10

        ' RunWorkerAsync throws while the worker is busy, so a busy worker is not started again.
        ' The salary labels and arrays are cleared instead.
        If (BackgroundWorkerDoc.IsBusy = True) Then

            BackgroundWorkerDoc.Dispose()
            ClearSalaryDetails()
            ClearArrays()
        Else
            BackgroundWorkerDoc.RunWorkerAsync()
        End If

    End Sub

    Private Sub dtpMonthYear_ValueChanged(sender As Object, e As EventArgs) Handles dtpMonthYear.ValueChanged

        ' Wtime is not reset here. After a completed wait it is already 10, and a change during a
        ' running countdown only lets that countdown go on, so quick repeated changes lead to one
        ' worker run.
        ClearArrays()
        ClearSalaryDetails()
        TimerWait.Start()

    End Sub
    Public Sub ClearSalaryDetails()

        ' Each label goes back to its zero placeholder text: three decimals for amounts and
        ' 00/00/0000 for dates.
        lblBasicSalary.Text = "0.000"
        lblTotalIncrement.Text = "0.000"
        lblNetSalary.Text = "0.000"
        lblLastIncrementAmt.Text = "0.000"
        lblLastIncrementDate.Text = "00/00/0000"
        lblTotalAdvance.Text = "0.000"
        lblPaidAdvanceAmt.Text = "0.000"
        lblHoldAdvance.Text = "0.000"
        lblLastAdvanceCutAmt.Text = "0.000"
        lblLastAdvanceCutDate.Text = "00/00/0000"
        lblTotalOtherCharge.Text = "0.000"
        lblPaidOtherCharge.Text = "0.000"
        lblHoldOtherCharge.Text = "0.000"
        lblLastOtherChargeCutAmt.Text = "0.000"
        lblLastOtherChargeCutDate.Text = "00/00/0000"
        lblWorkAndTotalDays.Text = "00 / 00 Days"
        lblOverTimeDays.Text = "0 Days"
        lblOtRate.Text = "0.000"
        lblPerDayCost.Text = "0.000"
        lblNetAmount.Text = "0.000"
        lblPaidSalaryAmt.Text = "0.000"
        lblSalaryDate.Text = "00/00/0000"
        lblDueSalary.Text = "0.000"
        lblDifferentStatus.Text = "0.000"

    End Sub


End Class

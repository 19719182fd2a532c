' Moves the attendance form's current record to the previous, next or last card number, and
' enables the overtime rate label when total overtime is at least 1. Each navigation handler first
' checks the position shown in lblCurrentAttendance against 1 or lblTotalAttendance. It then loads
' every IdCardNumber from the table named in CurrentAttTableName, sorted ascending. It clicks
' btnSearch, puts the chosen neighbouring number into txtIdCardNumber and sends an Enter keystroke
' to that box.
Imports System.Data.OleDb

Partial Public Class AttendanceForm
    Inherits System.Windows.Forms.Form

    Private Sub btnAPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btnAPrevious.Click
        ' The outer Try catches a label that isn't numeric, which makes Convert.ToInt32 throw; the
        ' user only hears a beep.
        Try
            If Convert.ToInt32(lblCurrentAttendance.Text) > 1 Then
                Try
                    Dim ComAttT As New System.Data.OleDb.OleDbCommand("select IdCardNumber From " & CurrentAttTableName & " order by IdCardNumber ASC", conDBM)
                    Dim DtbAttT As New DataTable
                    DtbAttT.Clear()
                    ConnectOledb()
                    ' Load reads the whole reader into the table before DisConnectOledb runs.
                    DtbAttT.Load(ComAttT.ExecuteReader)
                    DisConnectOledb()
                    If DtbAttT.Rows.Count > 0 Then
                        ' Finds where the typed card number sits in the sorted list. For example,
                        ' with 101, 105 and 110 and 105 typed, i is 1 and the box gets 101. If the
                        ' typed number isn't in the list, the loop ends and nothing changes.
                        For i = 0 To DtbAttT.Rows.Count - 1
                            If txtIdCardNumber.Text = DtbAttT.Rows(i)(0) Then
                                btnSearch.PerformClick()
                                With txtIdCardNumber
                                    ' SendKeys goes to the control that has focus, so the text box
                                    ' is focused before the Enter key is sent.
                                    .Focus()
                                    .Select()
                                    .Text = DtbAttT.Rows(i - 1)(0).ToString


                                    SendKeys.Send("{ENTER}")
                                End With
                                Exit For
                            End If
                        Next
                    Else
                        ' Hand marks an empty attendance table; Beep below marks that the current
                        ' position is already at the limit.
                        System.Media.SystemSounds.Hand.Play()
                    End If
                Catch ex As Exception
                    ' Errors from the query, the connection or the row lookup are shown as a
                    ' message box, not a beep.
                    MsgBox(ex.Message)
                End Try

            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Catch ex As Exception
            System.Media.SystemSounds.Beep.Play()
        End Try
    End Sub

    Private Sub btnANext_Click(sender As System.Object, e As System.EventArgs) Handles btnANext.Click
        Try
            If Convert.ToInt32(lblCurrentAttendance.Text) < Convert.ToInt32(lblTotalAttendance.Text) Then
                Try
                    Dim ComAttT As New System.Data.OleDb.OleDbCommand("select IdCardNumber From " & CurrentAttTableName & " order by IdCardNumber ASC", conDBM)
                    Dim DtbAttT As New DataTable
                    DtbAttT.Clear()
                    ConnectOledb()
                    DtbAttT.Load(ComAttT.ExecuteReader)
                    DisConnectOledb()
                    If DtbAttT.Rows.Count > 0 Then
                        ' Same lookup as Previous, but it takes the following row. With 101, 105
                        ' and 110 and 105 typed, the box gets 110.
                        For i = 0 To DtbAttT.Rows.Count - 1
                            If txtIdCardNumber.Text = DtbAttT.Rows(i)(0) Then
                                btnSearch.PerformClick()
                                With txtIdCardNumber
                                    .Focus()
                                    .Select()
                                    .Text = DtbAttT.Rows(i + 1)(0).ToString


                                    SendKeys.Send("{ENTER}")
                                End With
                                Exit For
                            End If
                        Next
                    Else
                        System.Media.SystemSounds.Hand.Play()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Catch ex As Exception
            System.Media.SystemSounds.Beep.Play()
        End Try
    End Sub


    Private Sub btnALast_Click(sender As System.Object, e As System.EventArgs) Handles btnALast.Click
        Try
            If Convert.ToInt32(lblCurrentAttendance.Text) < Convert.ToInt32(lblTotalAttendance.Text) Then
                Try
                    Dim ComAttT As New System.Data.OleDb.OleDbCommand("select IdCardNumber From " & CurrentAttTableName & " order by IdCardNumber ASC", conDBM)
                    Dim DtbAttT As New DataTable
                    DtbAttT.Clear()
                    ConnectOledb()
                    DtbAttT.Load(ComAttT.ExecuteReader)
                    DisConnectOledb()
                    ' Doesn't look for the current number and always takes the final row of the
                    ' ascending list. In the example that is 110, wherever the user was.
                    If DtbAttT.Rows.Count > 0 Then
                        btnSearch.PerformClick()
                        With txtIdCardNumber
                            .Focus()
                            .Select()
                            .Text = DtbAttT.Rows(DtbAttT.Rows.Count - 1)(0).ToString


                            SendKeys.Send("{ENTER}")
                        End With
                    Else
                        System.Media.SystemSounds.Hand.Play()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                System.Media.SystemSounds.Beep.Play()
            End If
        Catch ex As Exception
            System.Media.SystemSounds.Beep.Play()
        End Try
    End Sub

    Private Sub lblTotalOverTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblTotalOverTime.TextChanged
        Try
            ' For example, "1.5" enables the rate label and "0.5" disables it. Text that can't be
            ' converted is ignored, so the label keeps its last state.
            If Convert.ToDouble(lblTotalOverTime.Text) >= 1 Then
                lblOverTimeRate.Enabled = True
            Else
                lblOverTimeRate.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class

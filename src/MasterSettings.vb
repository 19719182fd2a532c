''' <summary>
''' Edits a handful of stored application settings: a staff print flag, a warning day count, an
''' overtime rate with its maximum and minimum, and a salary rounding number. Loading copies the
''' stored values into the controls, and closing writes them back and saves them. Key handlers limit
''' typing to digits, plus one decimal separator in the overtime boxes. Pressing Enter in an
''' overtime box reformats it through AmountText. For the rate box, Enter also checks the rate
''' against min and max, and closing the form runs the same check again before storing. After a
''' successful save, BioStaffDetailsPrint.ControlSwitches is called if that form is visible.
''' </summary>
Public Class MasterSettings

    Private Sub MasterSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Settings.StaffDataPrintOut = True Then
            CheckBoxStaffDataPrintOut.Checked = True
        Else
            CheckBoxStaffDataPrintOut.Checked = False
        End If

        txtReIncrementDays.Text = My.Settings.ReIncrementWarningLeftDays
        txtOtRate.Text = My.Settings.OverTimeRate
        ' Val reads only the leading numeric part and returns 0 for unreadable text, so an empty
        ' setting shows as "0.000"; a stored "1.5" shows as "1.500".
        txtOtRate.Text = Format(Val(txtOtRate.Text), "0.000")
        txtOtMax.Text = My.Settings.OtMaxValues
        txtOtMax.Text = Format(Val(txtOtMax.Text), "0.000")
        txtOtMin.Text = My.Settings.OtMinValues
        txtOtMin.Text = Format(Val(txtOtMin.Text), "0.000")

        txtRoundDecimalno.Text = My.Settings.SalaryRoundNumber

    End Sub

    ''' <summary>
    ''' Everything is in one outer Try, so any failure before Save shows "Wrong Values!" and skips
    ''' both Save and the ControlSwitches call.
    ''' </summary>
    Private Sub MasterSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If CheckBoxStaffDataPrintOut.Checked = True Then
                My.Settings.StaffDataPrintOut = True
            Else
                My.Settings.StaffDataPrintOut = False
            End If

            My.Settings.ReIncrementWarningLeftDays = txtReIncrementDays.Text

            Try
                ' The range is inclusive, so a rate equal to min or max passes. Example: rate 2.5,
                ' min 1, max 2 fails because 2.5 > 2, and the rate becomes "1.000".
                If Convert.ToDouble(txtOtRate.Text) > Convert.ToDouble(txtOtMax.Text) _
                    Or Convert.ToDouble(txtOtRate.Text) < Convert.ToDouble(txtOtMin.Text) Then


                    System.Media.SystemSounds.Hand.Play()
                    MsgBox("Over Time Work Amount Not < Max and Not > min values")
                    txtOtRate.Text = txtOtMin.Text
                    txtOtRate.Text = Format(CDbl(txtOtRate.Text), "0.000")

                End If

                ' The reset above runs before these assignments, so a rate that is stored always
                ' lies within the stored min and max.
                My.Settings.OtMinValues = txtOtMin.Text
                My.Settings.OtMaxValues = txtOtMax.Text
                My.Settings.OverTimeRate = txtOtRate.Text
            Catch ee As Exception
                ' If any of the three overtime boxes cannot be parsed, for example when one is
                ' empty, the overtime values are not stored; the other settings are still saved.
                MsgBox("Wrong Values!")
            End Try

            ' Convert.ToInt32 throws on empty or oversized text; the outer handler catches it, so
            ' nothing is saved.
            My.Settings.SalaryRoundNumber = Convert.ToInt32(txtRoundDecimalno.Text)

            My.Settings.Save()

            ' This is reached only after Save succeeds.
            If BioStaffDetailsPrint.Visible = True Then BioStaffDetailsPrint.ControlSwitches()


        Catch ex As Exception
            MsgBox("Wrong Values!")
        End Try

    End Sub

    Private Sub txtReIncrementDays_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReIncrementDays.KeyPress
        ' Control characters such as Backspace pass through, so only whole non-negative numbers
        ' can be typed.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtOtMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtMin.KeyPress
        Dim seperator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = seperator And
                        sender.Text.IndexOf(seperator) = -1))
    End Sub
    Private Sub txtOtMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtMax.KeyPress
        ' Same filter as the min box.
        Dim seperator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = seperator And
                        sender.Text.IndexOf(seperator) = -1))
    End Sub

    Private Sub txtOtRate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtRate.KeyPress
        ' Same filter as the min box.
        Dim seperator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = seperator And
                        sender.Text.IndexOf(seperator) = -1))
    End Sub

    Private Sub txtOtMin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOtMin.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from also reaching the KeyPress handler.
            e.SuppressKeyPress = True
            txtOtMin.Text = AmountText(txtOtMin.Text)
        End If

    End Sub

    Private Sub txtOtMax_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOtMax.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtOtMax.Text = AmountText(txtOtMax.Text)
        End If

    End Sub

    Private Sub txtOtRate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOtRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtOtRate.Text = AmountText(txtOtRate.Text)
        End If

        ' Runs only on Enter, once the rate is complete. A failed conversion is ignored without a
        ' message.
        If e.KeyCode = Keys.Enter Then
            Try
                ' This is the same inclusive range check that runs on closing, with the same reset
                ' to the min value.
                If Convert.ToDouble(txtOtRate.Text) > Convert.ToDouble(txtOtMax.Text) _
                    Or Convert.ToDouble(txtOtRate.Text) < Convert.ToDouble(txtOtMin.Text) Then

                    System.Media.SystemSounds.Hand.Play()
                    MsgBox("Over Time Work Amount Not < Max and Not > min values")
                    txtOtRate.Text = txtOtMin.Text
                    txtOtRate.Text = Format(CDbl(txtOtRate.Text), "0.000")

                End If
            Catch ex As Exception
                Exit Try
            End Try
        End If


    End Sub

    Private Sub txtRoundDecimalno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRoundDecimalno.KeyPress
        ' Same digits-only rule as the day box; the value is converted to an integer on closing.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class

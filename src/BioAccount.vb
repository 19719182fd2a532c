' Shows the bank card record of the staff member currently displayed on StaffMoreInfo, read from
' the card table through OleDb, and lets the user copy it to the clipboard as text. The form load
' copies that member's ID card number and name first, and LoadRecords then filters on the copied
' number. The timer tick reruns the same lookup.
Imports System.Data.OleDb
Public Class BioAccount

    Private Sub BioAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This must run before LoadRecords, whose query parameter is read from this label.
        lblStaffIdCardNo.Text = StaffMoreInfo.lblIdCard.Text
        lblStaffName.Text = StaffMoreInfo.lblName.Text

        LoadRecords()
    End Sub

    Public Sub LoadRecords()
        Try
            Dim SelectCommand As OleDbCommand
            Dim LoadTable As DataTable
            LoadTable = New DataTable
            SelectCommand = New OleDbCommand("select IdCardNumber,BankName,CardNumber,ExpiryDate,ActiveStatus from " & DFAtmCardsTableName & " where IdCardNumber=?", conDBM)
            SelectCommand.Parameters.AddWithValue("?", lblStaffIdCardNo.Text)
            ConnectOledb()
            LoadTable.Load(SelectCommand.ExecuteReader())
            DisConnectOledb()
            ' Only the first matching row is shown; with no match every field is blanked so an
            ' earlier record does not linger.
            If LoadTable.Rows.Count > 0 Then
                txtBankName.Text = LoadTable.Rows(0)(1)
                txtAccountNo.Text = LoadTable.Rows(0)(2)
                txtExpiryDate.Text = Convert.ToDateTime(LoadTable.Rows(0)(3))
                ' The match is case-sensitive after trimming: "Yes" gives ACTIVE, while "yes", an
                ' empty value or anything else gives INACTIVE.
                If Convert.ToString(LoadTable.Rows(0)(4).ToString().Trim()) = "Yes" Then
                    txtNowStatus.Text = "ACTIVE"
                Else
                    txtNowStatus.Text = "INACTIVE"
                End If
            Else
                txtBankName.Text = ""
                txtAccountNo.Text = ""
                txtExpiryDate.Text = ""
                txtNowStatus.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Account details", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub BioAdvance_KeyDown(sender As Object, e As KeyEventArgs) _
      Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' Suppressing the key press stops the Escape from also reaching the focused control.
            e.SuppressKeyPress = True
            btnClose.PerformClick()
        End If
    End Sub

    Private Sub TimerLoadForm_Tick(sender As Object, e As EventArgs) Handles TimerLoadForm.Tick
        TimerLoadForm.Stop()
        LoadRecords()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' An empty account number means no record was found, so only the error sound plays and the
        ' clipboard is left untouched.
        If txtAccountNo.Text.Length > 0 Then
            Dim str As String = ""
            str = "Beneficiary Name : " & lblStaffName.Text & vbNewLine & "Bank Name : " & txtBankName.Text & vbNewLine & " Account Number : " & txtAccountNo.Text & vbNewLine & "Card Expiry Date : " & txtExpiryDate.Text & vbNewLine & "Now Card Status : " & txtNowStatus.Text

            My.Computer.Clipboard.SetText(str)
            System.Media.SystemSounds.Exclamation.Play()
        Else
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
End Class

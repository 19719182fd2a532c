''' <summary>
''' Saves new renew and expiry dates to the user settings when the entered code matches, then closes
''' the application so the dates are read on the next start.
''' </summary>
Public Class productActivation


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtPassword.Text = "ACTIVATION_CODE_PLACEHOLDER" Then
            Try
                ' Only the date part is kept. Text that cannot be parsed throws into the Catch, so
                ' neither setting is written.
                Dim ProductRenewDate As Date = Convert.ToDateTime(txtRenewDate.Text).Date
                Dim ProductExpiryDate As Date = Convert.ToDateTime(txtExpiryDate.Text).Date

                My.Settings.TblProductRenewDate = ProductRenewDate
                My.Settings.TblProductExpiryDate = ProductExpiryDate
                My.Settings.Save()

                MessageBox.Show("Application Restart First !")
                Application.ExitThread()
                Application.Exit()
            Catch ex As Exception
                System.Media.SystemSounds.Hand.Play()
            End Try
        Else
            ' A wrong code gets only the error sound, with no message.
            System.Media.SystemSounds.Hand.Play()
        End If
    End Sub
End Class

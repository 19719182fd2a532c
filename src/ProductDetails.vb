''' <summary>
''' Loads the stored renewal and expiry dates into labels when the form opens, and shows the number
''' of days left until expiry, counted from today. Buttons open a contact page built from a stored
''' base address, show payment text in a message box, or close the form. Pressing Escape also closes
''' the form.
''' </summary>
Public Class ProductDetails
    Sub ViewProductDetails()
        Dim valtoday As Date
        Dim intDiffDays As Integer
        lblRenueDate.Text = Convert.ToDateTime(My.Settings.TblProductRenewDate)
        lblExpiryDate.Text = Convert.ToDateTime(My.Settings.TblProductExpiryDate)
        'Get Today Calculate
        valtoday = Today
        'get default value
        intDiffDays = 0
        'Calculate diff days
        intDiffDays = DateDiff(DateInterval.Day, valtoday, CDate(Convert.ToDateTime(My.Settings.TblProductExpiryDate)))
        lblDisplayHaveDays.Text = "Expiry On " & intDiffDays & " Days Left"

    End Sub
    Private Sub ProductDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ViewProductDetails()
    End Sub
    Private Sub btnContectUs_Click(sender As Object, e As EventArgs)
        Try
            ' Plain concatenation, so the stored base address needs a trailing slash for the path
            ' to join.
            Process.Start(My.Settings.TblAdminURL & "contact-us/")
        Catch ex As Exception
            MsgBox(My.Settings.TblAdminURL & "contact-us/")
            MsgBox("Visit URL URL Error !" & ex.Message)
        End Try
    End Sub
    Private Sub bntClose_Click(sender As Object, e As EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    Private Sub ProductActivationForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Marks the key as handled, so no KeyPress event follows for it.
            e.SuppressKeyPress = True
            Me.Close()
        End If
    End Sub

    Private Sub btnContectUs_Click_1(sender As Object, e As EventArgs) Handles btnContectUs.Click
        Try
            Process.Start(My.Settings.TblAdminURL & "contact-us/")
        Catch ex As Exception
            MsgBox(My.Settings.TblAdminURL & "contact-us/")
            MsgBox("Visit URL URL Error !" & ex.Message)
        End Try
    End Sub

    Private Sub btnGoPayment_Click(sender As Object, e As EventArgs) Handles btnGoPayment.Click
        Try
            MessageBox.Show(ModuleIds.PaymentMethodString, "Payment Method", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
        End Try
    End Sub
End Class

''' <summary>
''' Runs the program's own Main with the company title emptied and checks the first-run path end to
''' end. Kit's dialog hook fills the UserDetailsForm once, noting whether the login window was
''' already visible at that moment, and saves it. A WinForms timer checks every 100 ms until the
''' login panel shows, then captures the loading label and closes the login form, so the run Main
''' started can end before the asserts. The asserts then check the captured text and the stored
''' product expiry of Today plus 30 days.
''' </summary>
Public Class StartTests
    ' The program's own start shows the login window; a first run asks for the company
    ' details, starts the trial and then reaches the login panel.
    <Fact>
    Public Sub FirstRunAsksForCompanyThenShowsLogin()
        Ui(Sub()
               NewDatabase()
               Cfg.TblCompanyNameTitle = ""
               Dim companyFormShown = False, loginShown = False, loginText = ""
               OnDialog = Sub(f)
                              Dim u = TryCast(f, UserDetailsForm)
                              If u IsNot Nothing AndAlso Not companyFormShown Then
                                  companyFormShown = True
                                  loginShown = Forms.LoginForm.Visible
                                  u.txtCompanyName.Text = "Acme Trading"
                                  u.btnSave.PerformClick()
                              End If
                          End Sub
               Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
               AddHandler closer.Tick, Sub()
                                           If Forms.LoginForm.PanelLoginUser.Visible Then
                                               closer.Stop()
                                               loginText = Forms.LoginForm.lblLoadingShow.Text
                                               Forms.LoginForm.Close()
                                           End If
                                       End Sub
               closer.Start()
               Employee_Details_Management_System.My.MyApplication.Main(New String() {})
               Assert.True(companyFormShown)
               Assert.True(loginShown)
               Assert.Equal("Verified Company : Acme Trading", loginText)
               Assert.Equal(Today.AddDays(30), Cfg.TblProductExpiryDate)
           End Sub)
    End Sub
End Class

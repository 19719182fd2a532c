Public Class SetupTests
    ' The login window refuses a wrong password; its connection window tests, saves and then
    ' creates the database with its tables, after which the login window passes.
    <Fact>
    Public Sub ConnectionWindowTestsSavesAndCreatesDatabase()
        Ui(Sub()
               NewDatabase()
               Cfg.BackupDatabasePassword = "wrong"
               Dim login = Forms.LoginForm
               login.Show()
               Assert.Equal("Backup Connection Not Found!", login.lblLoadingShow.Text)
               login.btnBackupConnManage.PerformClick()
               Dim win = Forms.BackupConnectionManager
               Assert.True(WaitUntil(Function() win.Visible))
               Assert.Equal("wrong", win.txtBackupPassword.Text)
               win.btnEditBackupConn.PerformClick()
               win.txtBackupPassword.Text = "pw1234"
               win.btnBackupTestConn.PerformClick()
               Assert.True(Said("|Connected"))
               win.txtBackupPassword.Text = "bad"
               win.btnBackupTestConn.PerformClick()
               Assert.Contains("password", win.lblBackupMsg.Text)
               win.btnEditBackupConn.PerformClick()
               win.txtBackupPassword.Text = "pw1234"
               win.btnBackupSave.PerformClick()
               Assert.True(Said("Connection Saved"))
               Assert.Equal("pw1234", Cfg.BackupDatabasePassword)
               Assert.Equal("Verified Company : Acme Trading", login.lblLoadingShow.Text)

               ' A new database: the path box takes the admin address and the window offers to create it.
               File.Delete(Path.Combine(Cfg.BackupDatabasePath, "TestDb.mdb"))
               Forms.Home.Show()
               Forms.Home.BackupConnectionManagerToolStripMenuItem.PerformClick()
               Assert.True(WaitUntil(Function() win.Visible))
               Messages.Clear()
               ' Mono's settings store writes a default string setting back empty, so the shipped address
               ' is put back for runs after the first on this machine.
               Cfg.TblAdminURL = CStr(Cfg.Properties("TblAdminURL").DefaultValue)
               win.txtBackupDbPath.Text = Cfg.TblAdminURL
               Assert.True(Said("Master Database Created Successfully"))
               For Each t In {DFRecordsTblName, DFImagesTable, DFGroup, DFSubGroup, "CompanyLogo", DFCountryTable, DFPositionTable}
                   Assert.True(doesTableExist(t), t)
               Next
               Assert.Equal("Verified Company : Acme Trading", login.lblLoadingShow.Text)
           End Sub)
    End Sub

    ' Creating over an existing file makes nothing; the X button only closes the connection window
    ' while Home is open.
    <Fact>
    Public Sub CreateRefusesExistingFileAndXClosesWindow()
        Ui(Sub()
               NewDatabase()
               CreateMasterDbOledb()
               Assert.True(Said("ADOX Error"))
               Assert.False(Said("Master Database Created"))
               Answer = DialogResult.No
               Forms.Home.Show()
               Forms.Home.BackupConnectionManagerToolStripMenuItem.PerformClick()
               Dim win = Forms.BackupConnectionManager
               Assert.True(WaitUntil(Function() win.Visible))
               win.btnBackupClose.PerformClick()
               Assert.False(win.Visible)
               Assert.False(Said("Application closing?"))
               Assert.True(Forms.Home.Visible)
           End Sub)
    End Sub

    ' USER logs in within the trial and gets Home with the company in its title; the payment
    ' link shows the payment method. ADMIN needs a row of AdminLoginRecordsTbl and the right password.
    <Fact>
    Public Sub LoginAsUserOrAdminOpensHome()
        Ui(Sub()
               NewDatabase()
               Cfg.TblBranchName = "Main"
               Dim login = Forms.LoginForm
               login.Show()
               Raise(login.LinkLabelPaymentMethod, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(login.LinkLabelPaymentMethod.Links(0)))
               Assert.True(Said("Payment Method|Renew Yearly"))
               login.ComboBoxAdminLoginIndex.SelectedIndex = 1
               login.btnLogin.PerformClick()
               Assert.True(Forms.Home.Visible)
               Assert.False(login.Visible)
               Assert.Equal("Acme Trading | Main", Forms.Home.Text)

               Forms.Home.Hide()
               login.Show()
               login.ComboBoxAdminLoginIndex.SelectedIndex = 0
               login.txtUserID.Text = "boss"
               login.txtUserPassword.Text = "secret"
               login.btnLogin.PerformClick()
               Assert.True(Said("Admin Records Empty Found!"))
               Sql("insert into AdminLoginRecordsTbl values (?,?,?,?,?)", "boss", "secret", "u1", "d1", "p1")
               login.txtUserPassword.Text = "wrong"
               login.btnLogin.PerformClick()
               Assert.StartsWith("Incorrect information", login.lblErrorShow.Text)
               Assert.False(Forms.Home.Visible)
               login.txtUserPassword.Text = "secret"
               login.btnLogin.PerformClick()
               Assert.True(Forms.Home.Visible)
               Assert.True(AdminLogin)
               Assert.Equal("d1", AdminDeletePass)
               AdminLogin = False
           End Sub)
    End Sub

    ' An expired product is refused at login and Home stays hidden.
    <Fact>
    Public Sub LoginRefusesExpiredProduct()
        Ui(Sub()
               NewDatabase()
               Cfg.TblProductExpiryDate = Today.AddDays(-1)
               Dim login = Forms.LoginForm
               login.Show()
               login.ComboBoxAdminLoginIndex.SelectedIndex = 1
               login.btnLogin.PerformClick()
               Assert.True(Said("Product has Expired|"))
               Assert.False(Forms.Home.Visible)
               Assert.True(login.Visible)
           End Sub)
    End Sub

    ' The activation window, opened by double-clicking the login logo six times, refuses a
    ' wrong code and leaves the expiry date as it was.
    <Fact>
    Public Sub ProductActivationRefusesWrongCode()
        Ui(Sub()
               Cfg.TblProductExpiryDate = Today.AddDays(30)
               Dim shown = False
               OnDialog = Sub(f)
                              Dim a = TryCast(f, productActivation)
                              If a Is Nothing OrElse shown Then Return
                              shown = True
                              a.txtPassword.Text = "WRONG-CODE"
                              a.txtRenewDate.Text = Today.ToString("dd/MM/yyyy")
                              a.txtExpiryDate.Text = Today.AddYears(5).ToString("dd/MM/yyyy")
                              a.btnSave.PerformClick()
                              a.Close()
                          End Sub
               For i = 1 To 6
                   Raise(Forms.LoginForm.PictureBoxLogo, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               Next
               Assert.True(shown)
               Assert.Equal(Today.AddDays(30), Cfg.TblProductExpiryDate)
               Assert.False(Said("Application Restart"))
           End Sub)
    End Sub

    ' Product details from Home's menu show the renew and expiry dates and the days left.
    <Fact>
    Public Sub ProductDetailsShowDatesAndDaysLeft()
        Ui(Sub()
               Cfg.TblProductRenewDate = Today.AddDays(-335)
               Cfg.TblProductExpiryDate = Today.AddDays(30)
               Dim texts As String() = Nothing
               OnDialog = Sub(f)
                              Dim p = TryCast(f, ProductDetails)
                              If p Is Nothing Then Return
                              texts = {p.lblRenueDate.Text, p.lblExpiryDate.Text, p.lblDisplayHaveDays.Text}
                              p.bntClose.PerformClick()
                          End Sub
               Forms.Home.Show()
               Forms.Home.ProductDetailsToolStripMenuItem.PerformClick()
               Assert.Equal({Today.AddDays(-335).ToString("dd/MM/yyyy"), Today.AddDays(30).ToString("dd/MM/yyyy"), "Expiry On 30 Days Left"}, texts)
           End Sub)
    End Sub

    ' Settings from Home's menu saves company, branch, printing, margins, barcode and
    ' near-expiry days; stores and deletes the company logo; opens image sizes, expiry show type and
    ' master settings, each of which keeps its values.
    <Fact>
    Public Sub SettingsSaveLogoAndSubWindows()
        Ui(Sub()
               NewDatabase()
               ' Saved settings last between runs, so each starts from known values.
               Cfg.TblBranchName = "Main" : Cfg.TblPassportNearExpDays = 90 : Cfg.TblIdNearExpiryDays = 30 : Cfg.TblPrintOut = False
               Cfg.PrinterName = "" : Cfg.TopMarging = 10 : Cfg.BarcodeWidth = 175 : Cfg.StaffImageWidth = 150 : Cfg.ReIncrementWarningLeftDays = 10
               AdminLogin = True
               Forms.Home.Show()
               Forms.Home.SettingsToolStripMenuItem.PerformClick()
               Dim s = Forms.Settings
               Assert.True(s.Visible)
               s.txtCompanyName.Text = "Bright Ltd"
               s.txtBranchName.Text = "North"
               s.txtPassportNearDays.Text = "45"
               s.txtIdCardNearDays.Text = "20"
               s.ComboBoxPrintOut.SelectedIndex = 1
               s.ComboBoxPrinterList.Text = "PDF"
               s.txtTop.Text = "15"
               s.txtBrWidth.Text = "150"
               s.btnSave.PerformClick()
               Assert.True(Said("Settings Saved Successfully"))
               Assert.Equal({"Bright Ltd", "North", "PDF"}, {Cfg.TblCompanyNameTitle, Cfg.TblBranchName, Cfg.PrinterName})
               Assert.Equal({45, 20, 150}, {Cfg.TblPassportNearExpDays, Cfg.TblIdNearExpiryDays, Cfg.BarcodeWidth})
               Assert.True(Cfg.TblPrintOut)
               Assert.Equal(15.0, Cfg.TopMarging)
               Assert.Equal("Bright Ltd | North", Forms.Home.Text)

               Dim jpg = Path.Combine(Path.GetTempPath(), "edms-logo-" & Process.GetCurrentProcess().Id & ".jpg")
               Using bmp As New Bitmap(40, 20)
                   bmp.Save(jpg, Imaging.ImageFormat.Jpeg)
               End Using
               Dim sick = Cfg.Sick
               OnDialog = Sub(f)
                              If TypeOf f Is ExpiryRecordShowType Then
                                  DirectCast(f, ExpiryRecordShowType).CheckBoxSick.Checked = Not sick
                                  f.Close()
                              ElseIf TypeOf f Is MasterSettings Then
                                  DirectCast(f, MasterSettings).txtReIncrementDays.Text = "25"
                                  f.Close()
                              ElseIf f.Text = "Open" Then
                                  ' Mono's file dialog: type the name and press Open.
                                  f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = jpg
                                  f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                              End If
                          End Sub
               s.btOpen.PerformClick()
               s.btSave.PerformClick()
               Assert.True(Said("Successfully uploaded"))
               Assert.Equal(1, Sql("select * from CompanyLogo").Rows.Count)
               Assert.True(s.btDelete.Visible)
               s.btDelete.PerformClick()
               Assert.Equal(0, Sql("select * from CompanyLogo").Rows.Count)
               Assert.True(s.btOpen.Visible)

               s.btnManageImageSize.PerformClick()
               Assert.True(Forms.ImagesSizeManager.Visible)
               Forms.ImagesSizeManager.txtStaffWidth.Text = "160"
               Forms.ImagesSizeManager.btnSave.PerformClick()
               Assert.Equal(160, Cfg.StaffImageWidth)
               s.btnExpShowType.PerformClick()
               Assert.Equal(Not sick, Cfg.Sick)
               s.btnMoreSettings.PerformClick()
               Assert.Equal(25, Cfg.ReIncrementWarningLeftDays)
               AdminLogin = False
           End Sub)
    End Sub

    ' Double-clicking a staff photo in StaffImagesForm (opened as RecordManager opens it)
    ' opens the print setup; printer, paper and copies are chosen, the preview is built and the page
    ' is printed to the PDF printer on the chosen paper.
    <Fact>
    Public Sub PrintSetupPrintsStaffImage()
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = ""
               Dim photo As New MemoryStream
               Using bmp As New Bitmap(150, 192)
                   bmp.Save(photo, Imaging.ImageFormat.Png)
               End Using
               Sql("insert into " & DFRecordsTblName & " (StaffName, IdCardNumber) values (?,?)", "Sara Khan", "784-1")
               Sql("insert into " & DFImagesTable & " (IdCardNumber, StaffImg) values (?,?)", "784-1", photo.ToArray())
               Dim started = Date.Now
               Dim previewed = False, done = False, doc = ""
               OnDialog = Sub(f)
                              Dim p = TryCast(f, PrintSetup)
                              If p Is Nothing OrElse done Then Return
                              done = True
                              p.ComboBoxPrintersNameS.Text = "PDF"
                              previewed = p.PrintPreviewControlPd.Document IsNot Nothing
                              p.ComboBoxPaperSize.Text = "A5"
                              p.txtPaperQty.Value = 1
                              doc = p.ComboBoxDocumentName.Text
                              ' The preview is drawn, as the user sees it before pressing Print.
                              Pump(1000)
                              p.btnPrint.PerformClick()
                              p.Close()
                          End Sub
               LiveIdCardNo = "784-1"
               Dim sif = Forms.StaffImagesForm
               Forms.Home.Show()
               sif.MdiParent = Forms.Home
               sif.Show()
               sif.TimerSelectedShow.Start()
               Assert.True(WaitUntil(Function() sif.PictureBoxEmployee.Image IsNot Nothing))
               Raise(sif.PictureBoxEmployee, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               Assert.True(WaitUntil(Function() done))
               Assert.True(previewed)
               Assert.Equal("Staff Image", doc)
               ' The A5 page (420 x 594 pt) lands as a new PDF.
               Assert.True(WaitUntil(Function() Directory.GetFiles("/root/PDF", "*.pdf").Any(Function(x) File.GetLastWriteTime(x) > started AndAlso File.ReadAllText(x, Text.Encoding.ASCII).Contains("/MediaBox [0 0 420 594]")), 20000))
           End Sub)
    End Sub
End Class

Partial Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StaffMoreInfo))
        Me.GroupBoxMaster = New System.Windows.Forms.GroupBox()
        Me.lblSerialNumbers = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxAtmCard = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPassportBack = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPassportFront = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIdBack = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIdFront = New System.Windows.Forms.PictureBox()
        Me.lblDueSalary = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblOverTimeDays = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnIncrement = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.BtnAccount = New System.Windows.Forms.Button()
        Me.btnOtherCharge = New System.Windows.Forms.Button()
        Me.btnAdvance = New System.Windows.Forms.Button()
        Me.lblHoldAdvance = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblPaidAdvanceAmt = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lblPaidOtherCharge = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblLastAdvanceCutDate = New System.Windows.Forms.Label()
        Me.lblLastAdvanceCutAmt = New System.Windows.Forms.Label()
        Me.lblTotalAdvance = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblDifferentStatus = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblNetAmount = New System.Windows.Forms.Label()
        Me.lblOtRate = New System.Windows.Forms.Label()
        Me.lblPerDayCost = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblWorkAndTotalDays = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblSalaryDate = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblPaidSalaryAmt = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblNetSalary = New System.Windows.Forms.Label()
        Me.lblLastOtherChargeCutDate = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblHoldOtherCharge = New System.Windows.Forms.Label()
        Me.lblLastOtherChargeCutAmt = New System.Windows.Forms.Label()
        Me.lblTotalOtherCharge = New System.Windows.Forms.Label()
        Me.lblLastIncrementDate = New System.Windows.Forms.Label()
        Me.lblTotalIncrement = New System.Windows.Forms.Label()
        Me.lblBasicSalary = New System.Windows.Forms.Label()
        Me.lblLastIncrementAmt = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblWorkExperience = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PanelSwitchIndex = New System.Windows.Forms.Panel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.txtSearchId = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblSubGroup = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAboutUs = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIdLeftDays = New System.Windows.Forms.Label()
        Me.lblPassLeftDays = New System.Windows.Forms.Label()
        Me.lblFingerPrint = New System.Windows.Forms.Label()
        Me.lblPresent = New System.Windows.Forms.Label()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.lblIdExpDate = New System.Windows.Forms.Label()
        Me.lblNationality = New System.Windows.Forms.Label()
        Me.lblIdCard = New System.Windows.Forms.Label()
        Me.lblJoinDate = New System.Windows.Forms.Label()
        Me.lblPassExpDate = New System.Windows.Forms.Label()
        Me.lblRelated = New System.Windows.Forms.Label()
        Me.lblPassport = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblDob = New System.Windows.Forms.Label()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.PicEmployeeImg = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerDoc = New System.ComponentModel.BackgroundWorker()
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMainLoad = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPhotosShow = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerAllPhotos = New System.ComponentModel.BackgroundWorker()
        Me.PrintDialogDetails = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialogDetails = New System.Windows.Forms.PrintPreviewDialog()
        Me.lblePfFoundsAmt = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblIncuranceAmt = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBoxMaster.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxAtmCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIdBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIdFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelSwitchIndex.SuspendLayout()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.PicEmployeeImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxMaster
        '
        Me.GroupBoxMaster.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxMaster.BackColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxMaster.Controls.Add(Me.lblSerialNumbers)
        Me.GroupBoxMaster.Controls.Add(Me.GroupBox3)
        Me.GroupBoxMaster.Controls.Add(Me.GroupBox1)
        Me.GroupBoxMaster.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxMaster.Name = "GroupBoxMaster"
        Me.GroupBoxMaster.Size = New System.Drawing.Size(1060, 568)
        Me.GroupBoxMaster.TabIndex = 0
        Me.GroupBoxMaster.TabStop = False
        '
        'lblSerialNumbers
        '
        Me.lblSerialNumbers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSerialNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblSerialNumbers.ForeColor = System.Drawing.Color.Lime
        Me.lblSerialNumbers.Location = New System.Drawing.Point(6, 11)
        Me.lblSerialNumbers.Name = "lblSerialNumbers"
        Me.lblSerialNumbers.Size = New System.Drawing.Size(1045, 26)
        Me.lblSerialNumbers.TabIndex = 2
        Me.lblSerialNumbers.Text = "0 / 0"
        Me.lblSerialNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lblIncuranceAmt)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.lblePfFoundsAmt)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.PictureBoxAtmCard)
        Me.GroupBox3.Controls.Add(Me.PictureBoxPassportBack)
        Me.GroupBox3.Controls.Add(Me.PictureBoxPassportFront)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIdBack)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIdFront)
        Me.GroupBox3.Controls.Add(Me.lblDueSalary)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.lblOverTimeDays)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.dtpMonthYear)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.lblHoldAdvance)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.lblPaidAdvanceAmt)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.lblPaidOtherCharge)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.lblLastAdvanceCutDate)
        Me.GroupBox3.Controls.Add(Me.lblLastAdvanceCutAmt)
        Me.GroupBox3.Controls.Add(Me.lblTotalAdvance)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.lblDifferentStatus)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.lblNetAmount)
        Me.GroupBox3.Controls.Add(Me.lblOtRate)
        Me.GroupBox3.Controls.Add(Me.lblPerDayCost)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.lblWorkAndTotalDays)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.lblSalaryDate)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.lblPaidSalaryAmt)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.lblNetSalary)
        Me.GroupBox3.Controls.Add(Me.lblLastOtherChargeCutDate)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.lblHoldOtherCharge)
        Me.GroupBox3.Controls.Add(Me.lblLastOtherChargeCutAmt)
        Me.GroupBox3.Controls.Add(Me.lblTotalOtherCharge)
        Me.GroupBox3.Controls.Add(Me.lblLastIncrementDate)
        Me.GroupBox3.Controls.Add(Me.lblTotalIncrement)
        Me.GroupBox3.Controls.Add(Me.lblBasicSalary)
        Me.GroupBox3.Controls.Add(Me.lblLastIncrementAmt)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.GroupBox3.Location = New System.Drawing.Point(392, 42)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(657, 520)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "More Information"
        '
        'PictureBoxAtmCard
        '
        Me.PictureBoxAtmCard.Location = New System.Drawing.Point(382, 376)
        Me.PictureBoxAtmCard.Name = "PictureBoxAtmCard"
        Me.PictureBoxAtmCard.Size = New System.Drawing.Size(150, 75)
        Me.PictureBoxAtmCard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAtmCard.TabIndex = 13
        Me.PictureBoxAtmCard.TabStop = False
        '
        'PictureBoxPassportBack
        '
        Me.PictureBoxPassportBack.Location = New System.Drawing.Point(382, 294)
        Me.PictureBoxPassportBack.Name = "PictureBoxPassportBack"
        Me.PictureBoxPassportBack.Size = New System.Drawing.Size(150, 75)
        Me.PictureBoxPassportBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportBack.TabIndex = 13
        Me.PictureBoxPassportBack.TabStop = False
        '
        'PictureBoxPassportFront
        '
        Me.PictureBoxPassportFront.Location = New System.Drawing.Point(382, 212)
        Me.PictureBoxPassportFront.Name = "PictureBoxPassportFront"
        Me.PictureBoxPassportFront.Size = New System.Drawing.Size(150, 75)
        Me.PictureBoxPassportFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportFront.TabIndex = 13
        Me.PictureBoxPassportFront.TabStop = False
        '
        'PictureBoxIdBack
        '
        Me.PictureBoxIdBack.Location = New System.Drawing.Point(382, 131)
        Me.PictureBoxIdBack.Name = "PictureBoxIdBack"
        Me.PictureBoxIdBack.Size = New System.Drawing.Size(150, 75)
        Me.PictureBoxIdBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdBack.TabIndex = 13
        Me.PictureBoxIdBack.TabStop = False
        '
        'PictureBoxIdFront
        '
        Me.PictureBoxIdFront.Location = New System.Drawing.Point(382, 50)
        Me.PictureBoxIdFront.Name = "PictureBoxIdFront"
        Me.PictureBoxIdFront.Size = New System.Drawing.Size(150, 75)
        Me.PictureBoxIdFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdFront.TabIndex = 13
        Me.PictureBoxIdFront.TabStop = False
        '
        'lblDueSalary
        '
        Me.lblDueSalary.AutoSize = True
        Me.lblDueSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblDueSalary.ForeColor = System.Drawing.Color.Peru
        Me.lblDueSalary.Location = New System.Drawing.Point(185, 436)
        Me.lblDueSalary.Name = "lblDueSalary"
        Me.lblDueSalary.Size = New System.Drawing.Size(38, 15)
        Me.lblDueSalary.TabIndex = 31
        Me.lblDueSalary.Text = "0.000"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Peru
        Me.Label34.Location = New System.Drawing.Point(109, 434)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(73, 15)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "Deu Salary :"
        '
        'lblOverTimeDays
        '
        Me.lblOverTimeDays.AutoSize = True
        Me.lblOverTimeDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblOverTimeDays.ForeColor = System.Drawing.Color.Peru
        Me.lblOverTimeDays.Location = New System.Drawing.Point(185, 328)
        Me.lblOverTimeDays.Name = "lblOverTimeDays"
        Me.lblOverTimeDays.Size = New System.Drawing.Size(44, 15)
        Me.lblOverTimeDays.TabIndex = 29
        Me.lblOverTimeDays.Text = "0 Days"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Peru
        Me.Label27.Location = New System.Drawing.Point(56, 327)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(126, 15)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "This Month O/T Days :"
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 14.75!)
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(248, 6)
        Me.dtpMonthYear.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(200, 29)
        Me.dtpMonthYear.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btnIncrement)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.BtnAccount)
        Me.Panel1.Controls.Add(Me.btnOtherCharge)
        Me.Panel1.Controls.Add(Me.btnAdvance)
        Me.Panel1.Location = New System.Drawing.Point(547, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 467)
        Me.Panel1.TabIndex = 26
        '
        'btnIncrement
        '
        Me.btnIncrement.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncrement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncrement.ForeColor = System.Drawing.Color.SlateGray
        Me.btnIncrement.Location = New System.Drawing.Point(3, 107)
        Me.btnIncrement.Name = "btnIncrement"
        Me.btnIncrement.Size = New System.Drawing.Size(88, 35)
        Me.btnIncrement.TabIndex = 0
        Me.btnIncrement.Text = "Increment"
        Me.btnIncrement.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.ForeColor = System.Drawing.Color.SlateGray
        Me.btnPrint.Location = New System.Drawing.Point(3, 292)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 35)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'BtnAccount
        '
        Me.BtnAccount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAccount.ForeColor = System.Drawing.Color.SlateGray
        Me.BtnAccount.Location = New System.Drawing.Point(3, 198)
        Me.BtnAccount.Name = "BtnAccount"
        Me.BtnAccount.Size = New System.Drawing.Size(88, 35)
        Me.BtnAccount.TabIndex = 0
        Me.BtnAccount.Text = "Account"
        Me.BtnAccount.UseVisualStyleBackColor = True
        '
        'btnOtherCharge
        '
        Me.btnOtherCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOtherCharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOtherCharge.ForeColor = System.Drawing.Color.SlateGray
        Me.btnOtherCharge.Location = New System.Drawing.Point(3, 145)
        Me.btnOtherCharge.Name = "btnOtherCharge"
        Me.btnOtherCharge.Size = New System.Drawing.Size(88, 35)
        Me.btnOtherCharge.TabIndex = 0
        Me.btnOtherCharge.Text = "OtherCharge"
        Me.btnOtherCharge.UseVisualStyleBackColor = True
        '
        'btnAdvance
        '
        Me.btnAdvance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdvance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdvance.ForeColor = System.Drawing.Color.SlateGray
        Me.btnAdvance.Location = New System.Drawing.Point(3, 69)
        Me.btnAdvance.Name = "btnAdvance"
        Me.btnAdvance.Size = New System.Drawing.Size(88, 35)
        Me.btnAdvance.TabIndex = 0
        Me.btnAdvance.Text = "Advance"
        Me.btnAdvance.UseVisualStyleBackColor = True
        '
        'lblHoldAdvance
        '
        Me.lblHoldAdvance.AutoSize = True
        Me.lblHoldAdvance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblHoldAdvance.ForeColor = System.Drawing.Color.White
        Me.lblHoldAdvance.Location = New System.Drawing.Point(185, 149)
        Me.lblHoldAdvance.Name = "lblHoldAdvance"
        Me.lblHoldAdvance.Size = New System.Drawing.Size(38, 15)
        Me.lblHoldAdvance.TabIndex = 25
        Me.lblHoldAdvance.Text = "0.000"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(49, 147)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(133, 15)
        Me.Label31.TabIndex = 24
        Me.Label31.Text = "Hold Advance Amount :"
        '
        'lblPaidAdvanceAmt
        '
        Me.lblPaidAdvanceAmt.AutoSize = True
        Me.lblPaidAdvanceAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPaidAdvanceAmt.ForeColor = System.Drawing.Color.White
        Me.lblPaidAdvanceAmt.Location = New System.Drawing.Point(185, 130)
        Me.lblPaidAdvanceAmt.Name = "lblPaidAdvanceAmt"
        Me.lblPaidAdvanceAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblPaidAdvanceAmt.TabIndex = 25
        Me.lblPaidAdvanceAmt.Text = "0.000"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(50, 128)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(132, 15)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "Paid Advance Amount :"
        '
        'lblPaidOtherCharge
        '
        Me.lblPaidOtherCharge.AutoSize = True
        Me.lblPaidOtherCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPaidOtherCharge.ForeColor = System.Drawing.Color.Gray
        Me.lblPaidOtherCharge.Location = New System.Drawing.Point(185, 227)
        Me.lblPaidOtherCharge.Name = "lblPaidOtherCharge"
        Me.lblPaidOtherCharge.Size = New System.Drawing.Size(38, 15)
        Me.lblPaidOtherCharge.TabIndex = 23
        Me.lblPaidOtherCharge.Text = "0.000"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(26, 225)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(156, 15)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "Paid OtherCharge Amount :"
        '
        'lblLastAdvanceCutDate
        '
        Me.lblLastAdvanceCutDate.AutoSize = True
        Me.lblLastAdvanceCutDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastAdvanceCutDate.ForeColor = System.Drawing.Color.White
        Me.lblLastAdvanceCutDate.Location = New System.Drawing.Point(185, 186)
        Me.lblLastAdvanceCutDate.Name = "lblLastAdvanceCutDate"
        Me.lblLastAdvanceCutDate.Size = New System.Drawing.Size(69, 15)
        Me.lblLastAdvanceCutDate.TabIndex = 17
        Me.lblLastAdvanceCutDate.Text = "00/00/0000"
        '
        'lblLastAdvanceCutAmt
        '
        Me.lblLastAdvanceCutAmt.AutoSize = True
        Me.lblLastAdvanceCutAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastAdvanceCutAmt.ForeColor = System.Drawing.Color.White
        Me.lblLastAdvanceCutAmt.Location = New System.Drawing.Point(185, 167)
        Me.lblLastAdvanceCutAmt.Name = "lblLastAdvanceCutAmt"
        Me.lblLastAdvanceCutAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblLastAdvanceCutAmt.TabIndex = 18
        Me.lblLastAdvanceCutAmt.Text = "0.000"
        '
        'lblTotalAdvance
        '
        Me.lblTotalAdvance.AutoSize = True
        Me.lblTotalAdvance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTotalAdvance.ForeColor = System.Drawing.Color.White
        Me.lblTotalAdvance.Location = New System.Drawing.Point(185, 110)
        Me.lblTotalAdvance.Name = "lblTotalAdvance"
        Me.lblTotalAdvance.Size = New System.Drawing.Size(38, 15)
        Me.lblTotalAdvance.TabIndex = 19
        Me.lblTotalAdvance.Text = "0.000"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(47, 184)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 15)
        Me.Label63.TabIndex = 14
        Me.Label63.Text = "Last Advance Cut Date :"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(31, 165)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(151, 15)
        Me.Label64.TabIndex = 15
        Me.Label64.Text = "Last Advance Cut Amount :"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(48, 108)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(134, 15)
        Me.Label65.TabIndex = 16
        Me.Label65.Text = "Total Advance Amount :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label59.Location = New System.Drawing.Point(311, 411)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(67, 15)
        Me.Label59.TabIndex = 12
        Me.Label59.Text = "ATM Card :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label58.Location = New System.Drawing.Point(295, 329)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(83, 15)
        Me.Label58.TabIndex = 12
        Me.Label58.Text = "Passport Old :"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label57.Location = New System.Drawing.Point(289, 239)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 15)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "Passport New :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label56.Location = New System.Drawing.Point(268, 160)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 15)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "Id Card Back Side :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label55.Location = New System.Drawing.Point(267, 80)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(111, 15)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "Id Card Front Side :"
        '
        'lblDifferentStatus
        '
        Me.lblDifferentStatus.AutoSize = True
        Me.lblDifferentStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblDifferentStatus.ForeColor = System.Drawing.Color.Peru
        Me.lblDifferentStatus.Location = New System.Drawing.Point(185, 496)
        Me.lblDifferentStatus.Name = "lblDifferentStatus"
        Me.lblDifferentStatus.Size = New System.Drawing.Size(38, 15)
        Me.lblDifferentStatus.TabIndex = 11
        Me.lblDifferentStatus.Text = "0.000"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Peru
        Me.Label53.Location = New System.Drawing.Point(77, 495)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(105, 15)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "Round / Diff Paid :"
        '
        'lblNetAmount
        '
        Me.lblNetAmount.AutoSize = True
        Me.lblNetAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblNetAmount.ForeColor = System.Drawing.Color.Peru
        Me.lblNetAmount.Location = New System.Drawing.Point(185, 383)
        Me.lblNetAmount.Name = "lblNetAmount"
        Me.lblNetAmount.Size = New System.Drawing.Size(38, 15)
        Me.lblNetAmount.TabIndex = 11
        Me.lblNetAmount.Text = "0.000"
        '
        'lblOtRate
        '
        Me.lblOtRate.AutoSize = True
        Me.lblOtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblOtRate.ForeColor = System.Drawing.Color.Peru
        Me.lblOtRate.Location = New System.Drawing.Point(185, 346)
        Me.lblOtRate.Name = "lblOtRate"
        Me.lblOtRate.Size = New System.Drawing.Size(38, 15)
        Me.lblOtRate.TabIndex = 9
        Me.lblOtRate.Text = "0.000"
        '
        'lblPerDayCost
        '
        Me.lblPerDayCost.AutoSize = True
        Me.lblPerDayCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPerDayCost.ForeColor = System.Drawing.Color.Peru
        Me.lblPerDayCost.Location = New System.Drawing.Point(185, 363)
        Me.lblPerDayCost.Name = "lblPerDayCost"
        Me.lblPerDayCost.Size = New System.Drawing.Size(38, 15)
        Me.lblPerDayCost.TabIndex = 9
        Me.lblPerDayCost.Text = "0.000"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Peru
        Me.Label32.Location = New System.Drawing.Point(57, 345)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(125, 15)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "This Month O/T Rate :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Peru
        Me.Label50.Location = New System.Drawing.Point(83, 362)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 15)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Average per day :"
        '
        'lblWorkAndTotalDays
        '
        Me.lblWorkAndTotalDays.AutoSize = True
        Me.lblWorkAndTotalDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblWorkAndTotalDays.ForeColor = System.Drawing.Color.Peru
        Me.lblWorkAndTotalDays.Location = New System.Drawing.Point(183, 308)
        Me.lblWorkAndTotalDays.Name = "lblWorkAndTotalDays"
        Me.lblWorkAndTotalDays.Size = New System.Drawing.Size(74, 15)
        Me.lblWorkAndTotalDays.TabIndex = 7
        Me.lblWorkAndTotalDays.Text = "00 / 00 Days"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Peru
        Me.Label48.Location = New System.Drawing.Point(50, 307)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(132, 15)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "This Month WorkDays :"
        '
        'lblSalaryDate
        '
        Me.lblSalaryDate.AutoSize = True
        Me.lblSalaryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblSalaryDate.ForeColor = System.Drawing.Color.Peru
        Me.lblSalaryDate.Location = New System.Drawing.Point(185, 471)
        Me.lblSalaryDate.Name = "lblSalaryDate"
        Me.lblSalaryDate.Size = New System.Drawing.Size(69, 15)
        Me.lblSalaryDate.TabIndex = 5
        Me.lblSalaryDate.Text = "00/00/0000"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label45.ForeColor = System.Drawing.Color.Peru
        Me.Label45.Location = New System.Drawing.Point(78, 470)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 15)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "Paid Salary Date :"
        '
        'lblPaidSalaryAmt
        '
        Me.lblPaidSalaryAmt.AutoSize = True
        Me.lblPaidSalaryAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPaidSalaryAmt.ForeColor = System.Drawing.Color.Peru
        Me.lblPaidSalaryAmt.Location = New System.Drawing.Point(185, 453)
        Me.lblPaidSalaryAmt.Name = "lblPaidSalaryAmt"
        Me.lblPaidSalaryAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblPaidSalaryAmt.TabIndex = 5
        Me.lblPaidSalaryAmt.Text = "0.000"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Peru
        Me.Label26.Location = New System.Drawing.Point(65, 452)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 15)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Paid Salary Amount:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label44.ForeColor = System.Drawing.Color.Peru
        Me.Label44.Location = New System.Drawing.Point(68, 381)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(114, 15)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Net Salary Amount :"
        '
        'lblNetSalary
        '
        Me.lblNetSalary.AutoSize = True
        Me.lblNetSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblNetSalary.ForeColor = System.Drawing.Color.Gray
        Me.lblNetSalary.Location = New System.Drawing.Point(185, 54)
        Me.lblNetSalary.Name = "lblNetSalary"
        Me.lblNetSalary.Size = New System.Drawing.Size(38, 15)
        Me.lblNetSalary.TabIndex = 3
        Me.lblNetSalary.Text = "0.000"
        '
        'lblLastOtherChargeCutDate
        '
        Me.lblLastOtherChargeCutDate.AutoSize = True
        Me.lblLastOtherChargeCutDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastOtherChargeCutDate.ForeColor = System.Drawing.Color.Gray
        Me.lblLastOtherChargeCutDate.Location = New System.Drawing.Point(185, 288)
        Me.lblLastOtherChargeCutDate.Name = "lblLastOtherChargeCutDate"
        Me.lblLastOtherChargeCutDate.Size = New System.Drawing.Size(69, 15)
        Me.lblLastOtherChargeCutDate.TabIndex = 1
        Me.lblLastOtherChargeCutDate.Text = "00/00/0000"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(68, 53)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(114, 15)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Net Salary Amount :"
        '
        'lblHoldOtherCharge
        '
        Me.lblHoldOtherCharge.AutoSize = True
        Me.lblHoldOtherCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblHoldOtherCharge.ForeColor = System.Drawing.Color.Gray
        Me.lblHoldOtherCharge.Location = New System.Drawing.Point(185, 249)
        Me.lblHoldOtherCharge.Name = "lblHoldOtherCharge"
        Me.lblHoldOtherCharge.Size = New System.Drawing.Size(38, 15)
        Me.lblHoldOtherCharge.TabIndex = 1
        Me.lblHoldOtherCharge.Text = "0.000"
        '
        'lblLastOtherChargeCutAmt
        '
        Me.lblLastOtherChargeCutAmt.AutoSize = True
        Me.lblLastOtherChargeCutAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastOtherChargeCutAmt.ForeColor = System.Drawing.Color.Gray
        Me.lblLastOtherChargeCutAmt.Location = New System.Drawing.Point(185, 268)
        Me.lblLastOtherChargeCutAmt.Name = "lblLastOtherChargeCutAmt"
        Me.lblLastOtherChargeCutAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblLastOtherChargeCutAmt.TabIndex = 1
        Me.lblLastOtherChargeCutAmt.Text = "0.000"
        '
        'lblTotalOtherCharge
        '
        Me.lblTotalOtherCharge.AutoSize = True
        Me.lblTotalOtherCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTotalOtherCharge.ForeColor = System.Drawing.Color.Gray
        Me.lblTotalOtherCharge.Location = New System.Drawing.Point(185, 207)
        Me.lblTotalOtherCharge.Name = "lblTotalOtherCharge"
        Me.lblTotalOtherCharge.Size = New System.Drawing.Size(38, 15)
        Me.lblTotalOtherCharge.TabIndex = 1
        Me.lblTotalOtherCharge.Text = "0.000"
        '
        'lblLastIncrementDate
        '
        Me.lblLastIncrementDate.AutoSize = True
        Me.lblLastIncrementDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastIncrementDate.ForeColor = System.Drawing.Color.Gray
        Me.lblLastIncrementDate.Location = New System.Drawing.Point(185, 89)
        Me.lblLastIncrementDate.Name = "lblLastIncrementDate"
        Me.lblLastIncrementDate.Size = New System.Drawing.Size(69, 15)
        Me.lblLastIncrementDate.TabIndex = 1
        Me.lblLastIncrementDate.Text = "00/00/0000"
        '
        'lblTotalIncrement
        '
        Me.lblTotalIncrement.AutoSize = True
        Me.lblTotalIncrement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTotalIncrement.ForeColor = System.Drawing.Color.Gray
        Me.lblTotalIncrement.Location = New System.Drawing.Point(185, 37)
        Me.lblTotalIncrement.Name = "lblTotalIncrement"
        Me.lblTotalIncrement.Size = New System.Drawing.Size(38, 15)
        Me.lblTotalIncrement.TabIndex = 1
        Me.lblTotalIncrement.Text = "0.000"
        '
        'lblBasicSalary
        '
        Me.lblBasicSalary.AutoSize = True
        Me.lblBasicSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblBasicSalary.ForeColor = System.Drawing.Color.Gray
        Me.lblBasicSalary.Location = New System.Drawing.Point(185, 18)
        Me.lblBasicSalary.Name = "lblBasicSalary"
        Me.lblBasicSalary.Size = New System.Drawing.Size(38, 15)
        Me.lblBasicSalary.TabIndex = 1
        Me.lblBasicSalary.Text = "0.000"
        '
        'lblLastIncrementAmt
        '
        Me.lblLastIncrementAmt.AutoSize = True
        Me.lblLastIncrementAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblLastIncrementAmt.ForeColor = System.Drawing.Color.Gray
        Me.lblLastIncrementAmt.Location = New System.Drawing.Point(185, 72)
        Me.lblLastIncrementAmt.Name = "lblLastIncrementAmt"
        Me.lblLastIncrementAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblLastIncrementAmt.TabIndex = 1
        Me.lblLastIncrementAmt.Text = "0.000"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(25, 247)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(157, 15)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Hold OtherCharge Amount :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(23, 286)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(159, 15)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Last OtherCharge Cut Date :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(7, 266)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(175, 15)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Last OtherCharge Cut Amount :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(59, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(123, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Last increment Date :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(24, 205)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(158, 15)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Total OtherCharge Amount :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(43, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Last increment Amount :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(39, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(143, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Total increment Amount :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(102, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Basic Salary :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblWorkExperience)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.PanelSwitchIndex)
        Me.GroupBox1.Controls.Add(Me.GroupBoxSearch)
        Me.GroupBox1.Controls.Add(Me.lblSubGroup)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblAboutUs)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblIdLeftDays)
        Me.GroupBox1.Controls.Add(Me.lblPassLeftDays)
        Me.GroupBox1.Controls.Add(Me.lblFingerPrint)
        Me.GroupBox1.Controls.Add(Me.lblPresent)
        Me.GroupBox1.Controls.Add(Me.lblGender)
        Me.GroupBox1.Controls.Add(Me.lblGroup)
        Me.GroupBox1.Controls.Add(Me.lblIdExpDate)
        Me.GroupBox1.Controls.Add(Me.lblNationality)
        Me.GroupBox1.Controls.Add(Me.lblIdCard)
        Me.GroupBox1.Controls.Add(Me.lblJoinDate)
        Me.GroupBox1.Controls.Add(Me.lblPassExpDate)
        Me.GroupBox1.Controls.Add(Me.lblRelated)
        Me.GroupBox1.Controls.Add(Me.lblPassport)
        Me.GroupBox1.Controls.Add(Me.lblAddress)
        Me.GroupBox1.Controls.Add(Me.lblMobile)
        Me.GroupBox1.Controls.Add(Me.lblDob)
        Me.GroupBox1.Controls.Add(Me.lblGrad)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.PicEmployeeImg)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 520)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "About Employee"
        '
        'lblWorkExperience
        '
        Me.lblWorkExperience.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblWorkExperience.Location = New System.Drawing.Point(181, 266)
        Me.lblWorkExperience.Name = "lblWorkExperience"
        Me.lblWorkExperience.Size = New System.Drawing.Size(193, 17)
        Me.lblWorkExperience.TabIndex = 57
        Me.lblWorkExperience.Text = "."
        Me.lblWorkExperience.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline)
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label36.Location = New System.Drawing.Point(216, 250)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 15)
        Me.Label36.TabIndex = 56
        Me.Label36.Text = "Work Experience"
        '
        'PanelSwitchIndex
        '
        Me.PanelSwitchIndex.Controls.Add(Me.btnNext)
        Me.PanelSwitchIndex.Controls.Add(Me.btnFirst)
        Me.PanelSwitchIndex.Controls.Add(Me.btnPreview)
        Me.PanelSwitchIndex.Controls.Add(Me.btnLast)
        Me.PanelSwitchIndex.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSwitchIndex.Location = New System.Drawing.Point(3, 477)
        Me.PanelSwitchIndex.Name = "PanelSwitchIndex"
        Me.PanelSwitchIndex.Size = New System.Drawing.Size(376, 40)
        Me.PanelSwitchIndex.TabIndex = 55
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnNext.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(190, 7)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(56, 23)
        Me.btnNext.TabIndex = 15
        Me.btnNext.TabStop = False
        Me.btnNext.Text = ">|"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFirst.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(42, 7)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(56, 23)
        Me.btnFirst.TabIndex = 17
        Me.btnFirst.TabStop = False
        Me.btnFirst.Text = "|<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPreview.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPreview.ForeColor = System.Drawing.Color.White
        Me.btnPreview.Location = New System.Drawing.Point(114, 7)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(56, 23)
        Me.btnPreview.TabIndex = 16
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "|<"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLast.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(270, 7)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(56, 23)
        Me.btnLast.TabIndex = 14
        Me.btnLast.TabStop = False
        Me.btnLast.Text = ">>|"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Controls.Add(Me.txtSearchId)
        Me.GroupBoxSearch.Controls.Add(Me.Label33)
        Me.GroupBoxSearch.Controls.Add(Me.btnSearch)
        Me.GroupBoxSearch.Location = New System.Drawing.Point(170, 14)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(170, 131)
        Me.GroupBoxSearch.TabIndex = 54
        Me.GroupBoxSearch.TabStop = False
        '
        'txtSearchId
        '
        Me.txtSearchId.BackColor = System.Drawing.Color.Firebrick
        Me.txtSearchId.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSearchId.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.txtSearchId.ForeColor = System.Drawing.Color.Yellow
        Me.txtSearchId.Location = New System.Drawing.Point(7, 50)
        Me.txtSearchId.Name = "txtSearchId"
        Me.txtSearchId.Size = New System.Drawing.Size(157, 29)
        Me.txtSearchId.TabIndex = 52
        Me.txtSearchId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(9, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 15)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Search By Id Card Number"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.Black
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.ForeColor = System.Drawing.Color.DimGray
        Me.btnSearch.Location = New System.Drawing.Point(19, 89)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(123, 32)
        Me.btnSearch.TabIndex = 51
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblSubGroup
        '
        Me.lblSubGroup.AutoSize = True
        Me.lblSubGroup.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblSubGroup.Location = New System.Drawing.Point(91, 279)
        Me.lblSubGroup.Name = "lblSubGroup"
        Me.lblSubGroup.Size = New System.Drawing.Size(10, 15)
        Me.lblSubGroup.TabIndex = 50
        Me.lblSubGroup.Text = "."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(15, 279)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Sub Group : "
        '
        'lblAboutUs
        '
        Me.lblAboutUs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAboutUs.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblAboutUs.Location = New System.Drawing.Point(91, 421)
        Me.lblAboutUs.Name = "lblAboutUs"
        Me.lblAboutUs.Size = New System.Drawing.Size(286, 65)
        Me.lblAboutUs.TabIndex = 48
        Me.lblAboutUs.Text = "."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(26, 421)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "About Us :"
        '
        'lblIdLeftDays
        '
        Me.lblIdLeftDays.AutoSize = True
        Me.lblIdLeftDays.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblIdLeftDays.Location = New System.Drawing.Point(273, 387)
        Me.lblIdLeftDays.Name = "lblIdLeftDays"
        Me.lblIdLeftDays.Size = New System.Drawing.Size(10, 15)
        Me.lblIdLeftDays.TabIndex = 46
        Me.lblIdLeftDays.Text = "."
        '
        'lblPassLeftDays
        '
        Me.lblPassLeftDays.AutoSize = True
        Me.lblPassLeftDays.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblPassLeftDays.Location = New System.Drawing.Point(274, 347)
        Me.lblPassLeftDays.Name = "lblPassLeftDays"
        Me.lblPassLeftDays.Size = New System.Drawing.Size(10, 15)
        Me.lblPassLeftDays.TabIndex = 46
        Me.lblPassLeftDays.Text = "."
        '
        'lblFingerPrint
        '
        Me.lblFingerPrint.AutoSize = True
        Me.lblFingerPrint.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblFingerPrint.Location = New System.Drawing.Point(273, 296)
        Me.lblFingerPrint.Name = "lblFingerPrint"
        Me.lblFingerPrint.Size = New System.Drawing.Size(10, 15)
        Me.lblFingerPrint.TabIndex = 46
        Me.lblFingerPrint.Text = "."
        '
        'lblPresent
        '
        Me.lblPresent.AutoSize = True
        Me.lblPresent.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblPresent.Location = New System.Drawing.Point(273, 226)
        Me.lblPresent.Name = "lblPresent"
        Me.lblPresent.Size = New System.Drawing.Size(10, 15)
        Me.lblPresent.TabIndex = 46
        Me.lblPresent.Text = "."
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblGender.Location = New System.Drawing.Point(273, 169)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(10, 15)
        Me.lblGender.TabIndex = 46
        Me.lblGender.Text = "."
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblGroup.Location = New System.Drawing.Point(91, 260)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(10, 15)
        Me.lblGroup.TabIndex = 46
        Me.lblGroup.Text = "."
        '
        'lblIdExpDate
        '
        Me.lblIdExpDate.AutoSize = True
        Me.lblIdExpDate.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblIdExpDate.Location = New System.Drawing.Point(91, 395)
        Me.lblIdExpDate.Name = "lblIdExpDate"
        Me.lblIdExpDate.Size = New System.Drawing.Size(10, 15)
        Me.lblIdExpDate.TabIndex = 46
        Me.lblIdExpDate.Text = "."
        '
        'lblNationality
        '
        Me.lblNationality.AutoSize = True
        Me.lblNationality.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblNationality.Location = New System.Drawing.Point(91, 241)
        Me.lblNationality.Name = "lblNationality"
        Me.lblNationality.Size = New System.Drawing.Size(10, 15)
        Me.lblNationality.TabIndex = 46
        Me.lblNationality.Text = "."
        '
        'lblIdCard
        '
        Me.lblIdCard.AutoSize = True
        Me.lblIdCard.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblIdCard.Location = New System.Drawing.Point(91, 376)
        Me.lblIdCard.Name = "lblIdCard"
        Me.lblIdCard.Size = New System.Drawing.Size(10, 15)
        Me.lblIdCard.TabIndex = 46
        Me.lblIdCard.Text = "."
        '
        'lblJoinDate
        '
        Me.lblJoinDate.AutoSize = True
        Me.lblJoinDate.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblJoinDate.Location = New System.Drawing.Point(91, 224)
        Me.lblJoinDate.Name = "lblJoinDate"
        Me.lblJoinDate.Size = New System.Drawing.Size(10, 15)
        Me.lblJoinDate.TabIndex = 46
        Me.lblJoinDate.Text = "."
        '
        'lblPassExpDate
        '
        Me.lblPassExpDate.AutoSize = True
        Me.lblPassExpDate.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblPassExpDate.Location = New System.Drawing.Point(91, 355)
        Me.lblPassExpDate.Name = "lblPassExpDate"
        Me.lblPassExpDate.Size = New System.Drawing.Size(10, 15)
        Me.lblPassExpDate.TabIndex = 46
        Me.lblPassExpDate.Text = "."
        '
        'lblRelated
        '
        Me.lblRelated.AutoSize = True
        Me.lblRelated.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblRelated.Location = New System.Drawing.Point(91, 207)
        Me.lblRelated.Name = "lblRelated"
        Me.lblRelated.Size = New System.Drawing.Size(10, 15)
        Me.lblRelated.TabIndex = 46
        Me.lblRelated.Text = "."
        '
        'lblPassport
        '
        Me.lblPassport.AutoSize = True
        Me.lblPassport.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblPassport.Location = New System.Drawing.Point(91, 335)
        Me.lblPassport.Name = "lblPassport"
        Me.lblPassport.Size = New System.Drawing.Size(10, 15)
        Me.lblPassport.TabIndex = 46
        Me.lblPassport.Text = "."
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblAddress.Location = New System.Drawing.Point(91, 187)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(10, 15)
        Me.lblAddress.TabIndex = 46
        Me.lblAddress.Text = "."
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblMobile.Location = New System.Drawing.Point(91, 316)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(10, 15)
        Me.lblMobile.TabIndex = 46
        Me.lblMobile.Text = "."
        '
        'lblDob
        '
        Me.lblDob.AutoSize = True
        Me.lblDob.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblDob.Location = New System.Drawing.Point(91, 167)
        Me.lblDob.Name = "lblDob"
        Me.lblDob.Size = New System.Drawing.Size(10, 15)
        Me.lblDob.TabIndex = 46
        Me.lblDob.Text = "."
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblGrad.Location = New System.Drawing.Point(91, 296)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(10, 15)
        Me.lblGrad.TabIndex = 46
        Me.lblGrad.Text = "."
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblName.Location = New System.Drawing.Point(91, 147)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(10, 15)
        Me.lblName.TabIndex = 46
        Me.lblName.Text = "."
        '
        'PicEmployeeImg
        '
        Me.PicEmployeeImg.BackColor = System.Drawing.SystemColors.ControlText
        Me.PicEmployeeImg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicEmployeeImg.Location = New System.Drawing.Point(39, 20)
        Me.PicEmployeeImg.Name = "PicEmployeeImg"
        Me.PicEmployeeImg.Size = New System.Drawing.Size(127, 122)
        Me.PicEmployeeImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEmployeeImg.TabIndex = 45
        Me.PicEmployeeImg.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(187, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 15)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Fingerprint id :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(190, 387)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 15)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "ID Left Days : "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(14, 395)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 15)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Expiry Date : "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Location = New System.Drawing.Point(12, 376)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 15)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "ID Card No. : "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(178, 347)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 15)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Pass Left Days :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Location = New System.Drawing.Point(12, 355)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Expiry Date : "
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(4, 335)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 15)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Passport No. : "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(18, 316)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 15)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Mobile No : "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label19.Location = New System.Drawing.Point(43, 167)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 15)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "D.O.B :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(32, 207)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 15)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Related :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(217, 167)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Gender :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(18, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Nationality :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(31, 187)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 15)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Address :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(214, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Present : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(34, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Graded : "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(24, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 15)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Join Date : "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(14, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 15)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Staff Name :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(41, 260)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 15)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Group :"
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 50
        '
        'TimerPhotosShow
        '
        Me.TimerPhotosShow.Interval = 50
        '
        'PrintDialogDetails
        '
        Me.PrintDialogDetails.UseEXDialog = True
        '
        'PrintPreviewDialogDetails
        '
        Me.PrintPreviewDialogDetails.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogDetails.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogDetails.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogDetails.Enabled = True
        Me.PrintPreviewDialogDetails.Icon = CType(resources.GetObject("PrintPreviewDialogDetails.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogDetails.Name = "PrintPreviewDialogDetails"
        Me.PrintPreviewDialogDetails.Visible = False
        '
        'lblePfFoundsAmt
        '
        Me.lblePfFoundsAmt.AutoSize = True
        Me.lblePfFoundsAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblePfFoundsAmt.ForeColor = System.Drawing.Color.Peru
        Me.lblePfFoundsAmt.Location = New System.Drawing.Point(185, 403)
        Me.lblePfFoundsAmt.Name = "lblePfFoundsAmt"
        Me.lblePfFoundsAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblePfFoundsAmt.TabIndex = 33
        Me.lblePfFoundsAmt.Text = "0.000"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Peru
        Me.Label37.Location = New System.Drawing.Point(89, 401)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(92, 15)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "HTFSPI Funds :"
        '
        'lblIncuranceAmt
        '
        Me.lblIncuranceAmt.AutoSize = True
        Me.lblIncuranceAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblIncuranceAmt.ForeColor = System.Drawing.Color.Peru
        Me.lblIncuranceAmt.Location = New System.Drawing.Point(185, 420)
        Me.lblIncuranceAmt.Name = "lblIncuranceAmt"
        Me.lblIncuranceAmt.Size = New System.Drawing.Size(38, 15)
        Me.lblIncuranceAmt.TabIndex = 35
        Me.lblIncuranceAmt.Text = "0.000"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label39.ForeColor = System.Drawing.Color.Peru
        Me.Label39.Location = New System.Drawing.Point(68, 418)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(112, 15)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "Insurance Gv./Em. :"
        '
        'StaffMoreInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 592)
        Me.Controls.Add(Me.GroupBoxMaster)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1100, 630)
        Me.Name = "StaffMoreInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff More Information"
        Me.GroupBoxMaster.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBoxAtmCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIdBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIdFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelSwitchIndex.ResumeLayout(False)
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.PicEmployeeImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

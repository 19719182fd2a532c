<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBrTop = New System.Windows.Forms.TextBox()
        Me.txtBrLeft = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnManageImageSize = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBrWidth = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PannelAdminSettings = New System.Windows.Forms.GroupBox()
        Me.btnMoreSettings = New System.Windows.Forms.Button()
        Me.btnExpShowType = New System.Windows.Forms.Button()
        Me.ComboBoxFemaleLogoPrint = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxPrinterList = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboSubGroup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAttedanceDateChange = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtRight = New System.Windows.Forms.TextBox()
        Me.txtTop = New System.Windows.Forms.TextBox()
        Me.txtBottom = New System.Windows.Forms.TextBox()
        Me.txtLeft = New System.Windows.Forms.TextBox()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btDelete = New System.Windows.Forms.Button()
        Me.btOpen = New System.Windows.Forms.Button()
        Me.PictureBoxCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.txtBranchGmail = New System.Windows.Forms.TextBox()
        Me.txtBranchMobile = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBranchAddress = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBranchName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxDeleteRecords = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxPrintOut = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPrintDailog = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.lblProductId = New System.Windows.Forms.Label()
        Me.txtIdCardNearDays = New System.Windows.Forms.TextBox()
        Me.txtPassportNearDays = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.OpenFileDialogImg = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PannelAdminSettings.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(30, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Barcode Top :"
        '
        'txtBrTop
        '
        Me.txtBrTop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBrTop.ForeColor = System.Drawing.Color.Blue
        Me.txtBrTop.Location = New System.Drawing.Point(111, 19)
        Me.txtBrTop.MaxLength = 3
        Me.txtBrTop.Name = "txtBrTop"
        Me.txtBrTop.Size = New System.Drawing.Size(62, 19)
        Me.txtBrTop.TabIndex = 0
        '
        'txtBrLeft
        '
        Me.txtBrLeft.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBrLeft.ForeColor = System.Drawing.Color.Blue
        Me.txtBrLeft.Location = New System.Drawing.Point(111, 44)
        Me.txtBrLeft.MaxLength = 3
        Me.txtBrLeft.Name = "txtBrLeft"
        Me.txtBrLeft.Size = New System.Drawing.Size(62, 19)
        Me.txtBrLeft.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(31, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Barcode Left :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnManageImageSize)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtBrWidth)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtBrLeft)
        Me.GroupBox1.Controls.Add(Me.txtBrTop)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(474, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 105)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Barcode Print Location"
        '
        'btnManageImageSize
        '
        Me.btnManageImageSize.Location = New System.Drawing.Point(179, 19)
        Me.btnManageImageSize.Name = "btnManageImageSize"
        Me.btnManageImageSize.Size = New System.Drawing.Size(55, 67)
        Me.btnManageImageSize.TabIndex = 10
        Me.btnManageImageSize.Text = "Image Size"
        Me.btnManageImageSize.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(21, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Barcode Width :"
        '
        'txtBrWidth
        '
        Me.txtBrWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBrWidth.ForeColor = System.Drawing.Color.Blue
        Me.txtBrWidth.Location = New System.Drawing.Point(111, 69)
        Me.txtBrWidth.MaxLength = 3
        Me.txtBrWidth.Name = "txtBrWidth"
        Me.txtBrWidth.Size = New System.Drawing.Size(62, 19)
        Me.txtBrWidth.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PannelAdminSettings)
        Me.GroupBox2.Controls.Add(Me.btnExpShowType)
        Me.GroupBox2.Controls.Add(Me.ComboBoxFemaleLogoPrint)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPrinterList)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.ComboSubGroup)
        Me.GroupBox2.Controls.Add(Me.ComboBoxAttedanceDateChange)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.btSave)
        Me.GroupBox2.Controls.Add(Me.btDelete)
        Me.GroupBox2.Controls.Add(Me.btOpen)
        Me.GroupBox2.Controls.Add(Me.PictureBoxCompanyLogo)
        Me.GroupBox2.Controls.Add(Me.txtBranchGmail)
        Me.GroupBox2.Controls.Add(Me.txtBranchMobile)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtBranchAddress)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtBranchName)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBoxDeleteRecords)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtCompanyName)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPrintOut)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPrintDailog)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.lblProductId)
        Me.GroupBox2.Controls.Add(Me.txtIdCardNearDays)
        Me.GroupBox2.Controls.Add(Me.txtPassportNearDays)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 522)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'PannelAdminSettings
        '
        Me.PannelAdminSettings.Controls.Add(Me.btnMoreSettings)
        Me.PannelAdminSettings.Location = New System.Drawing.Point(292, 429)
        Me.PannelAdminSettings.Name = "PannelAdminSettings"
        Me.PannelAdminSettings.Size = New System.Drawing.Size(422, 34)
        Me.PannelAdminSettings.TabIndex = 35
        Me.PannelAdminSettings.TabStop = False
        '
        'btnMoreSettings
        '
        Me.btnMoreSettings.Location = New System.Drawing.Point(9, 8)
        Me.btnMoreSettings.Name = "btnMoreSettings"
        Me.btnMoreSettings.Size = New System.Drawing.Size(98, 23)
        Me.btnMoreSettings.TabIndex = 34
        Me.btnMoreSettings.Text = "More Settings"
        Me.btnMoreSettings.UseVisualStyleBackColor = True
        '
        'btnExpShowType
        '
        Me.btnExpShowType.Location = New System.Drawing.Point(188, 437)
        Me.btnExpShowType.Name = "btnExpShowType"
        Me.btnExpShowType.Size = New System.Drawing.Size(98, 23)
        Me.btnExpShowType.TabIndex = 33
        Me.btnExpShowType.Text = "Exp Show Type"
        Me.btnExpShowType.UseVisualStyleBackColor = True
        '
        'ComboBoxFemaleLogoPrint
        '
        Me.ComboBoxFemaleLogoPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxFemaleLogoPrint.DropDownHeight = 200
        Me.ComboBoxFemaleLogoPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFemaleLogoPrint.DropDownWidth = 200
        Me.ComboBoxFemaleLogoPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxFemaleLogoPrint.FormattingEnabled = True
        Me.ComboBoxFemaleLogoPrint.IntegralHeight = False
        Me.ComboBoxFemaleLogoPrint.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBoxFemaleLogoPrint.Location = New System.Drawing.Point(118, 437)
        Me.ComboBoxFemaleLogoPrint.Name = "ComboBoxFemaleLogoPrint"
        Me.ComboBoxFemaleLogoPrint.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxFemaleLogoPrint.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 440)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 13)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Female Image Print :"
        '
        'ComboBoxPrinterList
        '
        Me.ComboBoxPrinterList.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxPrinterList.DropDownHeight = 200
        Me.ComboBoxPrinterList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinterList.DropDownWidth = 200
        Me.ComboBoxPrinterList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPrinterList.FormattingEnabled = True
        Me.ComboBoxPrinterList.IntegralHeight = False
        Me.ComboBoxPrinterList.Location = New System.Drawing.Point(456, 402)
        Me.ComboBoxPrinterList.Name = "ComboBoxPrinterList"
        Me.ComboBoxPrinterList.Size = New System.Drawing.Size(258, 21)
        Me.ComboBoxPrinterList.TabIndex = 30
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(416, 405)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "Printer :"
        '
        'ComboSubGroup
        '
        Me.ComboSubGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboSubGroup.DropDownHeight = 200
        Me.ComboSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSubGroup.DropDownWidth = 200
        Me.ComboSubGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboSubGroup.FormattingEnabled = True
        Me.ComboSubGroup.IntegralHeight = False
        Me.ComboSubGroup.Location = New System.Drawing.Point(551, 375)
        Me.ComboSubGroup.Name = "ComboSubGroup"
        Me.ComboSubGroup.Size = New System.Drawing.Size(163, 21)
        Me.ComboSubGroup.TabIndex = 28
        '
        'ComboBoxAttedanceDateChange
        '
        Me.ComboBoxAttedanceDateChange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAttedanceDateChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxAttedanceDateChange.FormattingEnabled = True
        Me.ComboBoxAttedanceDateChange.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBoxAttedanceDateChange.Location = New System.Drawing.Point(488, 375)
        Me.ComboBoxAttedanceDateChange.Name = "ComboBoxAttedanceDateChange"
        Me.ComboBoxAttedanceDateChange.Size = New System.Drawing.Size(57, 21)
        Me.ComboBoxAttedanceDateChange.TabIndex = 26
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtRight)
        Me.Panel1.Controls.Add(Me.txtTop)
        Me.Panel1.Controls.Add(Me.txtBottom)
        Me.Panel1.Controls.Add(Me.txtLeft)
        Me.Panel1.Location = New System.Drawing.Point(447, 233)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(261, 109)
        Me.Panel1.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label17.Location = New System.Drawing.Point(165, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 14)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Right"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label18.Location = New System.Drawing.Point(69, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 14)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Top"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label19.Location = New System.Drawing.Point(162, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 14)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Bottom"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label20.Location = New System.Drawing.Point(72, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 14)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Left"
        '
        'txtRight
        '
        Me.txtRight.Location = New System.Drawing.Point(140, 76)
        Me.txtRight.MaxLength = 8
        Me.txtRight.Name = "txtRight"
        Me.txtRight.Size = New System.Drawing.Size(81, 20)
        Me.txtRight.TabIndex = 4
        '
        'txtTop
        '
        Me.txtTop.Location = New System.Drawing.Point(40, 76)
        Me.txtTop.MaxLength = 8
        Me.txtTop.Name = "txtTop"
        Me.txtTop.Size = New System.Drawing.Size(81, 20)
        Me.txtTop.TabIndex = 2
        '
        'txtBottom
        '
        Me.txtBottom.Location = New System.Drawing.Point(140, 29)
        Me.txtBottom.MaxLength = 8
        Me.txtBottom.Name = "txtBottom"
        Me.txtBottom.Size = New System.Drawing.Size(81, 20)
        Me.txtBottom.TabIndex = 3
        '
        'txtLeft
        '
        Me.txtLeft.Location = New System.Drawing.Point(40, 29)
        Me.txtLeft.MaxLength = 8
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.Size = New System.Drawing.Size(81, 20)
        Me.txtLeft.TabIndex = 0
        '
        'btSave
        '
        Me.btSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btSave.BackColor = System.Drawing.Color.Green
        Me.btSave.ForeColor = System.Drawing.Color.White
        Me.btSave.Location = New System.Drawing.Point(283, 373)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(131, 23)
        Me.btSave.TabIndex = 12
        Me.btSave.Text = "Save Image"
        Me.btSave.UseVisualStyleBackColor = False
        '
        'btDelete
        '
        Me.btDelete.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btDelete.BackColor = System.Drawing.Color.Green
        Me.btDelete.ForeColor = System.Drawing.Color.White
        Me.btDelete.Location = New System.Drawing.Point(143, 373)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(131, 23)
        Me.btDelete.TabIndex = 11
        Me.btDelete.Text = "Delete Image"
        Me.btDelete.UseVisualStyleBackColor = False
        '
        'btOpen
        '
        Me.btOpen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btOpen.BackColor = System.Drawing.Color.Green
        Me.btOpen.ForeColor = System.Drawing.Color.White
        Me.btOpen.Location = New System.Drawing.Point(6, 373)
        Me.btOpen.Name = "btOpen"
        Me.btOpen.Size = New System.Drawing.Size(131, 23)
        Me.btOpen.TabIndex = 10
        Me.btOpen.Text = "Open Image"
        Me.btOpen.UseVisualStyleBackColor = False
        '
        'PictureBoxCompanyLogo
        '
        Me.PictureBoxCompanyLogo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCompanyLogo.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxCompanyLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxCompanyLogo.Location = New System.Drawing.Point(6, 233)
        Me.PictureBoxCompanyLogo.Name = "PictureBoxCompanyLogo"
        Me.PictureBoxCompanyLogo.Size = New System.Drawing.Size(408, 134)
        Me.PictureBoxCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxCompanyLogo.TabIndex = 24
        Me.PictureBoxCompanyLogo.TabStop = False
        '
        'txtBranchGmail
        '
        Me.txtBranchGmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchGmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtBranchGmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBranchGmail.Location = New System.Drawing.Point(85, 118)
        Me.txtBranchGmail.MaxLength = 30
        Me.txtBranchGmail.Name = "txtBranchGmail"
        Me.txtBranchGmail.Size = New System.Drawing.Size(373, 19)
        Me.txtBranchGmail.TabIndex = 6
        '
        'txtBranchMobile
        '
        Me.txtBranchMobile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBranchMobile.Location = New System.Drawing.Point(85, 94)
        Me.txtBranchMobile.MaxLength = 16
        Me.txtBranchMobile.Name = "txtBranchMobile"
        Me.txtBranchMobile.Size = New System.Drawing.Size(373, 19)
        Me.txtBranchMobile.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(46, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Gmail : "
        '
        'txtBranchAddress
        '
        Me.txtBranchAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBranchAddress.Location = New System.Drawing.Point(85, 69)
        Me.txtBranchAddress.MaxLength = 45
        Me.txtBranchAddress.Name = "txtBranchAddress"
        Me.txtBranchAddress.Size = New System.Drawing.Size(373, 19)
        Me.txtBranchAddress.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(41, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Mobile : "
        '
        'txtBranchName
        '
        Me.txtBranchName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBranchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBranchName.Location = New System.Drawing.Point(85, 44)
        Me.txtBranchName.MaxLength = 45
        Me.txtBranchName.Name = "txtBranchName"
        Me.txtBranchName.Size = New System.Drawing.Size(373, 19)
        Me.txtBranchName.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(33, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Address : "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(38, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Branch : "
        '
        'ComboBoxDeleteRecords
        '
        Me.ComboBoxDeleteRecords.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDeleteRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxDeleteRecords.FormattingEnabled = True
        Me.ComboBoxDeleteRecords.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBoxDeleteRecords.Location = New System.Drawing.Point(322, 204)
        Me.ComboBoxDeleteRecords.Name = "ComboBoxDeleteRecords"
        Me.ComboBoxDeleteRecords.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxDeleteRecords.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(239, 207)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Delete Records"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtCompanyName.Location = New System.Drawing.Point(85, 19)
        Me.txtCompanyName.MaxLength = 25
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(373, 19)
        Me.txtCompanyName.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Company : "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(81, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Print Dialog"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Print Out"
        '
        'ComboBoxPrintOut
        '
        Me.ComboBoxPrintOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrintOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPrintOut.FormattingEnabled = True
        Me.ComboBoxPrintOut.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBoxPrintOut.Location = New System.Drawing.Point(303, 166)
        Me.ComboBoxPrintOut.Name = "ComboBoxPrintOut"
        Me.ComboBoxPrintOut.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxPrintOut.TabIndex = 9
        '
        'ComboBoxPrintDailog
        '
        Me.ComboBoxPrintDailog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrintDailog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPrintDailog.FormattingEnabled = True
        Me.ComboBoxPrintDailog.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBoxPrintDailog.Location = New System.Drawing.Point(158, 204)
        Me.ComboBoxPrintDailog.Name = "ComboBoxPrintDailog"
        Me.ComboBoxPrintDailog.Size = New System.Drawing.Size(70, 21)
        Me.ComboBoxPrintDailog.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnDefault)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 464)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(708, 44)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.btnSave.Location = New System.Drawing.Point(423, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 35)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.btnDefault.Location = New System.Drawing.Point(109, 8)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(150, 35)
        Me.btnDefault.TabIndex = 0
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'lblProductId
        '
        Me.lblProductId.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProductId.Font = New System.Drawing.Font("Impact", 24.25!)
        Me.lblProductId.ForeColor = System.Drawing.Color.DarkGray
        Me.lblProductId.Location = New System.Drawing.Point(474, 14)
        Me.lblProductId.Name = "lblProductId"
        Me.lblProductId.Size = New System.Drawing.Size(240, 80)
        Me.lblProductId.TabIndex = 14
        Me.lblProductId.Text = "00000000"
        Me.lblProductId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIdCardNearDays
        '
        Me.txtIdCardNearDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdCardNearDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtIdCardNearDays.Location = New System.Drawing.Point(158, 169)
        Me.txtIdCardNearDays.MaxLength = 3
        Me.txtIdCardNearDays.Name = "txtIdCardNearDays"
        Me.txtIdCardNearDays.Size = New System.Drawing.Size(85, 19)
        Me.txtIdCardNearDays.TabIndex = 8
        '
        'txtPassportNearDays
        '
        Me.txtPassportNearDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassportNearDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtPassportNearDays.Location = New System.Drawing.Point(158, 144)
        Me.txtPassportNearDays.MaxLength = 3
        Me.txtPassportNearDays.Name = "txtPassportNearDays"
        Me.txtPassportNearDays.Size = New System.Drawing.Size(85, 19)
        Me.txtPassportNearDays.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "ID Card Near Days Show : "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Passport Near Days Show : "
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(416, 378)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "At/Date Ch, :"
        '
        'OpenFileDialogImg
        '
        Me.OpenFileDialogImg.FileName = "OpenFileDialog1"
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 564)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PannelAdminSettings.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBrTop As System.Windows.Forms.TextBox
    Friend WithEvents txtBrLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBrWidth As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents txtIdCardNearDays As System.Windows.Forms.TextBox
    Friend WithEvents txtPassportNearDays As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblProductId As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPrintOut As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPrintDailog As System.Windows.Forms.ComboBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDeleteRecords As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnManageImageSize As System.Windows.Forms.Button
    Friend WithEvents txtBranchName As System.Windows.Forms.TextBox
    Friend WithEvents txtBranchAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxCompanyLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btDelete As System.Windows.Forms.Button
    Friend WithEvents btOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialogImg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtBranchGmail As System.Windows.Forms.TextBox
    Friend WithEvents txtBranchMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtRight As System.Windows.Forms.TextBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents txtBottom As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAttedanceDateChange As System.Windows.Forms.ComboBox
    Friend WithEvents ComboSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPrinterList As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFemaleLogoPrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnExpShowType As System.Windows.Forms.Button
    Friend WithEvents btnMoreSettings As System.Windows.Forms.Button
    Friend WithEvents PannelAdminSettings As System.Windows.Forms.GroupBox
End Class

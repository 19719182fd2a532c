Partial Class RecordManager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordManager))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMobileNumber = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtpDob = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnAttendance = New System.Windows.Forms.Button()
        Me.btnStaffMoreInfo = New System.Windows.Forms.Button()
        Me.txtStaffName = New System.Windows.Forms.TextBox()
        Me.txtAddresss = New System.Windows.Forms.TextBox()
        Me.txtRelated = New System.Windows.Forms.TextBox()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBoxEmployeeImg = New System.Windows.Forms.PictureBox()
        Me.txtFingerPrintId = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAboutUs = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGraded = New System.Windows.Forms.ComboBox()
        Me.lblSerialNumbers = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnAddImages = New System.Windows.Forms.Button()
        Me.dtpStaffJoinDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpIdExpiryDate = New System.Windows.Forms.DateTimePicker()
        Me.lblIdLeftDays = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpPassportExpiry = New System.Windows.Forms.DateTimePicker()
        Me.lblPassportLeftDays = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPassportNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNewAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSearchRecord = New System.Windows.Forms.Button()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMsgClear = New System.Windows.Forms.Timer(Me.components)
        Me.TimerShowRecords = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialogDetails = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialogDetails = New System.Windows.Forms.PrintPreviewDialog()
        Me.TimerNewAdd = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxEmployeeImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGroup)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtMobileNumber)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.dtpDob)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.btnAttendance)
        Me.GroupBox1.Controls.Add(Me.btnStaffMoreInfo)
        Me.GroupBox1.Controls.Add(Me.txtStaffName)
        Me.GroupBox1.Controls.Add(Me.txtAddresss)
        Me.GroupBox1.Controls.Add(Me.txtRelated)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGender)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.PictureBoxEmployeeImg)
        Me.GroupBox1.Controls.Add(Me.txtFingerPrintId)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtAboutUs)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPresent)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubGroup)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGraded)
        Me.GroupBox1.Controls.Add(Me.lblSerialNumbers)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblMessage)
        Me.GroupBox1.Controls.Add(Me.btnLast)
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnPrevious)
        Me.GroupBox1.Controls.Add(Me.btnFirst)
        Me.GroupBox1.Controls.Add(Me.btnAddImages)
        Me.GroupBox1.Controls.Add(Me.dtpStaffJoinDate)
        Me.GroupBox1.Controls.Add(Me.dtpIdExpiryDate)
        Me.GroupBox1.Controls.Add(Me.lblIdLeftDays)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.dtpPassportExpiry)
        Me.GroupBox1.Controls.Add(Me.lblPassportLeftDays)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtPassportNumber)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(826, 511)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ComboBoxGroup
        '
        Me.ComboBoxGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGroup.DropDownHeight = 100
        Me.ComboBoxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGroup.DropDownWidth = 100
        Me.ComboBoxGroup.Enabled = False
        Me.ComboBoxGroup.FormattingEnabled = True
        Me.ComboBoxGroup.IntegralHeight = False
        Me.ComboBoxGroup.ItemHeight = 17
        Me.ComboBoxGroup.Location = New System.Drawing.Point(246, 262)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.ComboBoxGroup.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxGroup.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(188, 265)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 17)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Group : "
        '
        'txtMobileNumber
        '
        Me.txtMobileNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtMobileNumber.BackColor = System.Drawing.Color.White
        Me.txtMobileNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMobileNumber.Location = New System.Drawing.Point(565, 78)
        Me.txtMobileNumber.MaxLength = 15
        Me.txtMobileNumber.Name = "txtMobileNumber"
        Me.txtMobileNumber.ReadOnly = True
        Me.txtMobileNumber.Size = New System.Drawing.Size(200, 23)
        Me.txtMobileNumber.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(452, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 17)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Mobile Number : "
        '
        'dtpDob
        '
        Me.dtpDob.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpDob.CustomFormat = " "
        Me.dtpDob.Enabled = False
        Me.dtpDob.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDob.Location = New System.Drawing.Point(246, 76)
        Me.dtpDob.Name = "dtpDob"
        Me.dtpDob.Size = New System.Drawing.Size(200, 23)
        Me.dtpDob.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label19.Location = New System.Drawing.Point(194, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 17)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "D.O.B :"
        '
        'btnAttendance
        '
        Me.btnAttendance.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAttendance.BackColor = System.Drawing.Color.Blue
        Me.btnAttendance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttendance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAttendance.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnAttendance.Location = New System.Drawing.Point(12, 482)
        Me.btnAttendance.Name = "btnAttendance"
        Me.btnAttendance.Size = New System.Drawing.Size(109, 23)
        Me.btnAttendance.TabIndex = 25
        Me.btnAttendance.TabStop = False
        Me.btnAttendance.Text = "&Staff Attendance"
        Me.btnAttendance.UseVisualStyleBackColor = False
        Me.btnAttendance.Visible = False
        '
        'btnStaffMoreInfo
        '
        Me.btnStaffMoreInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnStaffMoreInfo.BackColor = System.Drawing.Color.Brown
        Me.btnStaffMoreInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStaffMoreInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnStaffMoreInfo.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnStaffMoreInfo.Location = New System.Drawing.Point(127, 482)
        Me.btnStaffMoreInfo.Name = "btnStaffMoreInfo"
        Me.btnStaffMoreInfo.Size = New System.Drawing.Size(109, 23)
        Me.btnStaffMoreInfo.TabIndex = 25
        Me.btnStaffMoreInfo.TabStop = False
        Me.btnStaffMoreInfo.Text = "&Staff More Details"
        Me.btnStaffMoreInfo.UseVisualStyleBackColor = False
        Me.btnStaffMoreInfo.Visible = False
        '
        'txtStaffName
        '
        Me.txtStaffName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtStaffName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStaffName.Location = New System.Drawing.Point(246, 47)
        Me.txtStaffName.MaxLength = 30
        Me.txtStaffName.Name = "txtStaffName"
        Me.txtStaffName.ReadOnly = True
        Me.txtStaffName.Size = New System.Drawing.Size(519, 23)
        Me.txtStaffName.TabIndex = 0
        '
        'txtAddresss
        '
        Me.txtAddresss.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtAddresss.Location = New System.Drawing.Point(246, 107)
        Me.txtAddresss.MaxLength = 50
        Me.txtAddresss.Name = "txtAddresss"
        Me.txtAddresss.ReadOnly = True
        Me.txtAddresss.Size = New System.Drawing.Size(519, 23)
        Me.txtAddresss.TabIndex = 3
        '
        'txtRelated
        '
        Me.txtRelated.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtRelated.Location = New System.Drawing.Point(246, 138)
        Me.txtRelated.MaxLength = 50
        Me.txtRelated.Name = "txtRelated"
        Me.txtRelated.ReadOnly = True
        Me.txtRelated.Size = New System.Drawing.Size(200, 23)
        Me.txtRelated.TabIndex = 4
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGender.Enabled = False
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"MALE", "FEMALE", "NULL"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(246, 231)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxGender.TabIndex = 7
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.Enabled = False
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(246, 201)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxCountry.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(183, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Related :"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(184, 233)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Gender :"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(166, 204)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 17)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Nationality :"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(180, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 17)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Address :"
        '
        'PictureBoxEmployeeImg
        '
        Me.PictureBoxEmployeeImg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBoxEmployeeImg.Location = New System.Drawing.Point(13, 87)
        Me.PictureBoxEmployeeImg.Name = "PictureBoxEmployeeImg"
        Me.PictureBoxEmployeeImg.Size = New System.Drawing.Size(150, 150)
        Me.PictureBoxEmployeeImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxEmployeeImg.TabIndex = 22
        Me.PictureBoxEmployeeImg.TabStop = False
        '
        'txtFingerPrintId
        '
        Me.txtFingerPrintId.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtFingerPrintId.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFingerPrintId.Location = New System.Drawing.Point(565, 135)
        Me.txtFingerPrintId.MaxLength = 10
        Me.txtFingerPrintId.Name = "txtFingerPrintId"
        Me.txtFingerPrintId.ReadOnly = True
        Me.txtFingerPrintId.Size = New System.Drawing.Size(200, 23)
        Me.txtFingerPrintId.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(461, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 17)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Fingerprint id :"
        '
        'txtAboutUs
        '
        Me.txtAboutUs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtAboutUs.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtAboutUs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAboutUs.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAboutUs.ForeColor = System.Drawing.Color.Green
        Me.txtAboutUs.Location = New System.Drawing.Point(90, 389)
        Me.txtAboutUs.MaxLength = 150
        Me.txtAboutUs.Multiline = True
        Me.txtAboutUs.Name = "txtAboutUs"
        Me.txtAboutUs.ReadOnly = True
        Me.txtAboutUs.Size = New System.Drawing.Size(675, 47)
        Me.txtAboutUs.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(10, 391)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 17)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "About Us :"
        '
        'ComboBoxPresent
        '
        Me.ComboBoxPresent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxPresent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPresent.Enabled = False
        Me.ComboBoxPresent.FormattingEnabled = True
        Me.ComboBoxPresent.Items.AddRange(New Object() {"Active", "Vacation", "Transfer", "Sick", "Cancel", "Escapee"})
        Me.ComboBoxPresent.Location = New System.Drawing.Point(246, 325)
        Me.ComboBoxPresent.Name = "ComboBoxPresent"
        Me.ComboBoxPresent.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxPresent.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(183, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Present : "
        '
        'ComboBoxSubGroup
        '
        Me.ComboBoxSubGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSubGroup.DropDownHeight = 100
        Me.ComboBoxSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSubGroup.DropDownWidth = 100
        Me.ComboBoxSubGroup.Enabled = False
        Me.ComboBoxSubGroup.FormattingEnabled = True
        Me.ComboBoxSubGroup.IntegralHeight = False
        Me.ComboBoxSubGroup.ItemHeight = 17
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(246, 295)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxSubGroup.TabIndex = 9
        '
        'ComboBoxGraded
        '
        Me.ComboBoxGraded.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGraded.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGraded.Enabled = False
        Me.ComboBoxGraded.FormattingEnabled = True
        Me.ComboBoxGraded.Items.AddRange(New Object() {"NULL", "A+", "B+", "C+"})
        Me.ComboBoxGraded.Location = New System.Drawing.Point(246, 356)
        Me.ComboBoxGraded.Name = "ComboBoxGraded"
        Me.ComboBoxGraded.Size = New System.Drawing.Size(200, 25)
        Me.ComboBoxGraded.TabIndex = 11
        '
        'lblSerialNumbers
        '
        Me.lblSerialNumbers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSerialNumbers.AutoSize = True
        Me.lblSerialNumbers.ForeColor = System.Drawing.Color.Black
        Me.lblSerialNumbers.Location = New System.Drawing.Point(481, 19)
        Me.lblSerialNumbers.Name = "lblSerialNumbers"
        Me.lblSerialNumbers.Size = New System.Drawing.Size(36, 17)
        Me.lblSerialNumbers.TabIndex = 15
        Me.lblSerialNumbers.Text = "0 / 0"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(405, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 17)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Record ID : "
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(6, 439)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(814, 40)
        Me.lblMessage.TabIndex = 14
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLast
        '
        Me.btnLast.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLast.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(699, 482)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(109, 23)
        Me.btnLast.TabIndex = 13
        Me.btnLast.TabStop = False
        Me.btnLast.Text = ">>|"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnNext.BackColor = System.Drawing.Color.DarkGreen
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(587, 482)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(109, 23)
        Me.btnNext.TabIndex = 13
        Me.btnNext.TabStop = False
        Me.btnNext.Text = ">|"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrevious.BackColor = System.Drawing.Color.DarkGreen
        Me.btnPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(472, 482)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(109, 23)
        Me.btnPrevious.TabIndex = 13
        Me.btnPrevious.TabStop = False
        Me.btnPrevious.Text = "|<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFirst.BackColor = System.Drawing.Color.DarkGreen
        Me.btnFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(357, 482)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(109, 23)
        Me.btnFirst.TabIndex = 13
        Me.btnFirst.TabStop = False
        Me.btnFirst.Text = "|<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnAddImages
        '
        Me.btnAddImages.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAddImages.BackColor = System.Drawing.Color.Black
        Me.btnAddImages.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAddImages.ForeColor = System.Drawing.Color.Yellow
        Me.btnAddImages.Location = New System.Drawing.Point(242, 482)
        Me.btnAddImages.Name = "btnAddImages"
        Me.btnAddImages.Size = New System.Drawing.Size(109, 23)
        Me.btnAddImages.TabIndex = 13
        Me.btnAddImages.TabStop = False
        Me.btnAddImages.Text = "&Staff Images"
        Me.btnAddImages.UseVisualStyleBackColor = False
        Me.btnAddImages.Visible = False
        '
        'dtpStaffJoinDate
        '
        Me.dtpStaffJoinDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpStaffJoinDate.CustomFormat = " "
        Me.dtpStaffJoinDate.Enabled = False
        Me.dtpStaffJoinDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStaffJoinDate.Location = New System.Drawing.Point(246, 170)
        Me.dtpStaffJoinDate.Name = "dtpStaffJoinDate"
        Me.dtpStaffJoinDate.Size = New System.Drawing.Size(200, 23)
        Me.dtpStaffJoinDate.TabIndex = 5
        '
        'dtpIdExpiryDate
        '
        Me.dtpIdExpiryDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpIdExpiryDate.CustomFormat = " "
        Me.dtpIdExpiryDate.Enabled = False
        Me.dtpIdExpiryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIdExpiryDate.Location = New System.Drawing.Point(565, 283)
        Me.dtpIdExpiryDate.Name = "dtpIdExpiryDate"
        Me.dtpIdExpiryDate.Size = New System.Drawing.Size(200, 23)
        Me.dtpIdExpiryDate.TabIndex = 17
        '
        'lblIdLeftDays
        '
        Me.lblIdLeftDays.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIdLeftDays.BackColor = System.Drawing.Color.White
        Me.lblIdLeftDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIdLeftDays.ForeColor = System.Drawing.Color.Black
        Me.lblIdLeftDays.Location = New System.Drawing.Point(565, 313)
        Me.lblIdLeftDays.Name = "lblIdLeftDays"
        Me.lblIdLeftDays.Size = New System.Drawing.Size(200, 25)
        Me.lblIdLeftDays.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(484, 317)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Left Days : "
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(472, 284)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 17)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Expiry Date : "
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtIdCardNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdCardNumber.Location = New System.Drawing.Point(565, 254)
        Me.txtIdCardNumber.MaxLength = 15
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.ReadOnly = True
        Me.txtIdCardNumber.Size = New System.Drawing.Size(200, 23)
        Me.txtIdCardNumber.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Location = New System.Drawing.Point(470, 254)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 17)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "ID Card No. : "
        '
        'dtpPassportExpiry
        '
        Me.dtpPassportExpiry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpPassportExpiry.CustomFormat = " "
        Me.dtpPassportExpiry.Enabled = False
        Me.dtpPassportExpiry.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPassportExpiry.Location = New System.Drawing.Point(565, 195)
        Me.dtpPassportExpiry.Name = "dtpPassportExpiry"
        Me.dtpPassportExpiry.Size = New System.Drawing.Size(200, 23)
        Me.dtpPassportExpiry.TabIndex = 14
        '
        'lblPassportLeftDays
        '
        Me.lblPassportLeftDays.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPassportLeftDays.BackColor = System.Drawing.Color.White
        Me.lblPassportLeftDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPassportLeftDays.ForeColor = System.Drawing.Color.Black
        Me.lblPassportLeftDays.Location = New System.Drawing.Point(565, 224)
        Me.lblPassportLeftDays.Name = "lblPassportLeftDays"
        Me.lblPassportLeftDays.Size = New System.Drawing.Size(200, 25)
        Me.lblPassportLeftDays.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(186, 359)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Graded : "
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(172, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 17)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Join Date : "
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(162, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Staff Name :"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(484, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Left Days :"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(473, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Expiry Date : "
        '
        'txtPassportNumber
        '
        Me.txtPassportNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassportNumber.BackColor = System.Drawing.Color.White
        Me.txtPassportNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPassportNumber.Location = New System.Drawing.Point(565, 164)
        Me.txtPassportNumber.MaxLength = 15
        Me.txtPassportNumber.Name = "txtPassportNumber"
        Me.txtPassportNumber.ReadOnly = True
        Me.txtPassportNumber.Size = New System.Drawing.Size(200, 23)
        Me.txtPassportNumber.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(463, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Passport No. : "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(159, 298)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Sub Group : "
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnPrint)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnNewAdd)
        Me.GroupBox2.Controls.Add(Me.btnEdit)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.btnSearchRecord)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(844, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(122, 511)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrint.BackColor = System.Drawing.Color.Green
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(6, 60)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(110, 33)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.BackColor = System.Drawing.Color.Tan
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnCancel.Location = New System.Drawing.Point(6, 238)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 38)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.25!)
        Me.btnSave.ForeColor = System.Drawing.Color.Green
        Me.btnSave.Location = New System.Drawing.Point(6, 331)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 87)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNewAdd
        '
        Me.btnNewAdd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNewAdd.BackColor = System.Drawing.Color.Teal
        Me.btnNewAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewAdd.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnNewAdd.Location = New System.Drawing.Point(6, 282)
        Me.btnNewAdd.Name = "btnNewAdd"
        Me.btnNewAdd.Size = New System.Drawing.Size(110, 40)
        Me.btnNewAdd.TabIndex = 0
        Me.btnNewAdd.TabStop = False
        Me.btnNewAdd.Text = "New Add"
        Me.btnNewAdd.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Location = New System.Drawing.Point(6, 192)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(110, 40)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(6, 146)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(110, 40)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSearchRecord
        '
        Me.btnSearchRecord.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSearchRecord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchRecord.ForeColor = System.Drawing.Color.Black
        Me.btnSearchRecord.Location = New System.Drawing.Point(6, 99)
        Me.btnSearchRecord.Name = "btnSearchRecord"
        Me.btnSearchRecord.Size = New System.Drawing.Size(110, 40)
        Me.btnSearchRecord.TabIndex = 0
        Me.btnSearchRecord.TabStop = False
        Me.btnSearchRecord.Text = "Search"
        Me.btnSearchRecord.UseVisualStyleBackColor = True
        '
        'TimerMsgClear
        '
        Me.TimerMsgClear.Interval = 1000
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
        'RecordManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(978, 535)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(994, 573)
        Me.Name = "RecordManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Record Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxEmployeeImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

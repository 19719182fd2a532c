Partial Class PayrollPreview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRetreive = New System.Windows.Forms.Button()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvSlipShow = New System.Windows.Forms.DataGridView()
        Me.Serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Img = New System.Windows.Forms.DataGridViewImageColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaidBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Increment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncrAproved = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WorkDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AttSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OverTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OverTimeRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HouseRent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Transport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlexibleBenefitPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatutoryBonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvidentFunds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsGovernment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsEmployee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Advance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessAdvance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessAdvBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoldAdvance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalOtherCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessOtherCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessOthChBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoldOtherCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaidSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblTotalActiveStaffs = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxErrorNormal = New System.Windows.Forms.ComboBox()
        Me.ComboBoxErrorHard = New System.Windows.Forms.ComboBox()
        Me.btnMonthClose = New System.Windows.Forms.Button()
        Me.btnSavePayRoll = New System.Windows.Forms.Button()
        Me.lblOthChrCutAmt = New System.Windows.Forms.Label()
        Me.lblAdvCutAmt = New System.Windows.Forms.Label()
        Me.lblSubTotalAmt = New System.Windows.Forms.Label()
        Me.lblCardPaid = New System.Windows.Forms.Label()
        Me.lblCashPaid = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblShowActiveStaffs = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotalRows = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TimerBgWork = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerDoc = New System.ComponentModel.BackgroundWorker()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvSlipShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRetreive)
        Me.GroupBox1.Controls.Add(Me.dtpMonthYear)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGroup)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIdCard)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 87)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnRetreive
        '
        Me.btnRetreive.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRetreive.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnRetreive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRetreive.Location = New System.Drawing.Point(1119, 52)
        Me.btnRetreive.Name = "btnRetreive"
        Me.btnRetreive.Size = New System.Drawing.Size(60, 29)
        Me.btnRetreive.TabIndex = 33
        Me.btnRetreive.Text = "Retrieve"
        Me.btnRetreive.UseVisualStyleBackColor = False
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 12.0!)
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(465, 54)
        Me.dtpMonthYear.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(161, 25)
        Me.dtpMonthYear.TabIndex = 28
        '
        'btnClear
        '
        Me.btnClear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnClear.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Location = New System.Drawing.Point(1056, 52)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 29)
        Me.btnClear.TabIndex = 31
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxCountry.DropDownHeight = 250
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.DropDownWidth = 250
        Me.ComboBoxCountry.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.IntegralHeight = False
        Me.ComboBoxCountry.Location = New System.Drawing.Point(6, 56)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(208, 23)
        Me.ComboBoxCountry.TabIndex = 29
        '
        'ComboBoxGroup
        '
        Me.ComboBoxGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxGroup.DropDownHeight = 250
        Me.ComboBoxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGroup.DropDownWidth = 250
        Me.ComboBoxGroup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGroup.FormattingEnabled = True
        Me.ComboBoxGroup.IntegralHeight = False
        Me.ComboBoxGroup.Location = New System.Drawing.Point(220, 56)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.ComboBoxGroup.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxGroup.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label4.Location = New System.Drawing.Point(80, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Nationality"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label7.Location = New System.Drawing.Point(317, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Section"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(944, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id Card"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(714, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Employee Name"
        '
        'txtIdCard
        '
        Me.txtIdCard.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIdCard.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtIdCard.Location = New System.Drawing.Point(903, 56)
        Me.txtIdCard.MaxLength = 15
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(147, 23)
        Me.txtIdCard.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtName.Location = New System.Drawing.Point(632, 56)
        Me.txtName.MaxLength = 150
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(265, 23)
        Me.txtName.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label22.Location = New System.Drawing.Point(517, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Months"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.dgvSlipShow)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1184, 399)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'dgvSlipShow
        '
        Me.dgvSlipShow.AllowUserToAddRows = False
        Me.dgvSlipShow.AllowUserToDeleteRows = False
        Me.dgvSlipShow.AllowUserToResizeColumns = False
        Me.dgvSlipShow.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.dgvSlipShow.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSlipShow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSlipShow.BackgroundColor = System.Drawing.Color.Black
        Me.dgvSlipShow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSlipShow.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSlipShow.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvSlipShow.ColumnHeadersHeight = 50
        Me.dgvSlipShow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSlipShow.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Serial, Me.IdCard, Me.Img, Me.EmployeeName, Me.Nationality, Me.BankName, Me.AccountNumber, Me.PaidBy, Me.BasicSalary, Me.Increment, Me.IncrAproved, Me.WorkDays, Me.AttSalary, Me.OverTime, Me.OverTimeRate, Me.HouseRent, Me.Transport, Me.FlexibleBenefitPlan, Me.StatutoryBonus, Me.ProvidentFunds, Me.IncomeTax, Me.InsGovernment, Me.InsEmployee, Me.TotalSalary, Me.Advance, Me.LessAdvance, Me.LessAdvBy, Me.HoldAdvance, Me.TotalOtherCharge, Me.LessOtherCharge, Me.LessOthChBy, Me.HoldOtherCharge, Me.PaidSalary})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSlipShow.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvSlipShow.GridColor = System.Drawing.Color.Green
        Me.dgvSlipShow.Location = New System.Drawing.Point(6, 16)
        Me.dgvSlipShow.MultiSelect = False
        Me.dgvSlipShow.Name = "dgvSlipShow"
        Me.dgvSlipShow.ReadOnly = True
        Me.dgvSlipShow.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvSlipShow.RowHeadersVisible = False
        Me.dgvSlipShow.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvSlipShow.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSlipShow.Size = New System.Drawing.Size(1168, 380)
        Me.dgvSlipShow.TabIndex = 0
        '
        'Serial
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = "0"
        Me.Serial.DefaultCellStyle = DataGridViewCellStyle9
        Me.Serial.FillWeight = 40.0!
        Me.Serial.Frozen = True
        Me.Serial.HeaderText = "LN"
        Me.Serial.MaxInputLength = 4
        Me.Serial.MinimumWidth = 40
        Me.Serial.Name = "Serial"
        Me.Serial.ReadOnly = True
        Me.Serial.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Serial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Serial.Width = 40
        '
        'IdCard
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = "0"
        Me.IdCard.DefaultCellStyle = DataGridViewCellStyle10
        Me.IdCard.FillWeight = 80.0!
        Me.IdCard.Frozen = True
        Me.IdCard.HeaderText = "Id Card"
        Me.IdCard.MaxInputLength = 15
        Me.IdCard.MinimumWidth = 80
        Me.IdCard.Name = "IdCard"
        Me.IdCard.ReadOnly = True
        Me.IdCard.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IdCard.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdCard.Width = 80
        '
        'Img
        '
        Me.Img.FillWeight = 75.0!
        Me.Img.Frozen = True
        Me.Img.HeaderText = "Img"
        Me.Img.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.Img.MinimumWidth = 75
        Me.Img.Name = "Img"
        Me.Img.ReadOnly = True
        Me.Img.Width = 75
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = "0"
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle11
        Me.EmployeeName.FillWeight = 120.0!
        Me.EmployeeName.Frozen = True
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.MaxInputLength = 150
        Me.EmployeeName.MinimumWidth = 120
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EmployeeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EmployeeName.Width = 120
        '
        'Nationality
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.NullValue = "0"
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Nationality.DefaultCellStyle = DataGridViewCellStyle12
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.MaxInputLength = 30
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        Me.Nationality.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Nationality.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BankName
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.NullValue = "0"
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BankName.DefaultCellStyle = DataGridViewCellStyle13
        Me.BankName.HeaderText = "Bank Name"
        Me.BankName.MaxInputLength = 30
        Me.BankName.Name = "BankName"
        Me.BankName.ReadOnly = True
        Me.BankName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BankName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccountNumber
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.NullValue = "0"
        Me.AccountNumber.DefaultCellStyle = DataGridViewCellStyle14
        Me.AccountNumber.FillWeight = 120.0!
        Me.AccountNumber.HeaderText = "Account Number"
        Me.AccountNumber.MaxInputLength = 15
        Me.AccountNumber.MinimumWidth = 120
        Me.AccountNumber.Name = "AccountNumber"
        Me.AccountNumber.ReadOnly = True
        Me.AccountNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AccountNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AccountNumber.Width = 120
        '
        'PaidBy
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.NullValue = "0"
        Me.PaidBy.DefaultCellStyle = DataGridViewCellStyle15
        Me.PaidBy.HeaderText = "Paid By"
        Me.PaidBy.MaxInputLength = 15
        Me.PaidBy.Name = "PaidBy"
        Me.PaidBy.ReadOnly = True
        Me.PaidBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PaidBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BasicSalary
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "0.000"
        DataGridViewCellStyle16.NullValue = "0.000"
        Me.BasicSalary.DefaultCellStyle = DataGridViewCellStyle16
        Me.BasicSalary.FillWeight = 80.0!
        Me.BasicSalary.HeaderText = "Basic Salary"
        Me.BasicSalary.MaxInputLength = 10
        Me.BasicSalary.MinimumWidth = 80
        Me.BasicSalary.Name = "BasicSalary"
        Me.BasicSalary.ReadOnly = True
        Me.BasicSalary.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BasicSalary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BasicSalary.Width = 80
        '
        'Increment
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "0.000"
        DataGridViewCellStyle17.NullValue = "0.000"
        Me.Increment.DefaultCellStyle = DataGridViewCellStyle17
        Me.Increment.FillWeight = 80.0!
        Me.Increment.HeaderText = "Increment"
        Me.Increment.MaxInputLength = 10
        Me.Increment.MinimumWidth = 80
        Me.Increment.Name = "Increment"
        Me.Increment.ReadOnly = True
        Me.Increment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Increment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Increment.Width = 80
        '
        'IncrAproved
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.NullValue = "0"
        Me.IncrAproved.DefaultCellStyle = DataGridViewCellStyle18
        Me.IncrAproved.HeaderText = "IncrAproved"
        Me.IncrAproved.MaxInputLength = 150
        Me.IncrAproved.Name = "IncrAproved"
        Me.IncrAproved.ReadOnly = True
        Me.IncrAproved.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IncrAproved.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'WorkDays
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.NullValue = "0"
        Me.WorkDays.DefaultCellStyle = DataGridViewCellStyle19
        Me.WorkDays.FillWeight = 95.0!
        Me.WorkDays.HeaderText = "WorkDays"
        Me.WorkDays.MaxInputLength = 15
        Me.WorkDays.MinimumWidth = 95
        Me.WorkDays.Name = "WorkDays"
        Me.WorkDays.ReadOnly = True
        Me.WorkDays.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WorkDays.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WorkDays.Width = 95
        '
        'AttSalary
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "0.000"
        DataGridViewCellStyle2.NullValue = "0"
        Me.AttSalary.DefaultCellStyle = DataGridViewCellStyle2
        Me.AttSalary.HeaderText = "Attendance Pay"
        Me.AttSalary.Name = "AttSalary"
        Me.AttSalary.ReadOnly = True
        Me.AttSalary.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AttSalary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OverTime
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.OverTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.OverTime.FillWeight = 75.0!
        Me.OverTime.HeaderText = "O/t Days"
        Me.OverTime.MaxInputLength = 15
        Me.OverTime.MinimumWidth = 75
        Me.OverTime.Name = "OverTime"
        Me.OverTime.ReadOnly = True
        Me.OverTime.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OverTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OverTime.Width = 75
        '
        'OverTimeRate
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0.000"
        DataGridViewCellStyle4.NullValue = "0.000"
        Me.OverTimeRate.DefaultCellStyle = DataGridViewCellStyle4
        Me.OverTimeRate.FillWeight = 80.0!
        Me.OverTimeRate.HeaderText = "O/t Rate"
        Me.OverTimeRate.MaxInputLength = 10
        Me.OverTimeRate.MinimumWidth = 80
        Me.OverTimeRate.Name = "OverTimeRate"
        Me.OverTimeRate.ReadOnly = True
        Me.OverTimeRate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OverTimeRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OverTimeRate.Width = 80
        '
        'HouseRent
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "0"
        Me.HouseRent.DefaultCellStyle = DataGridViewCellStyle5
        Me.HouseRent.HeaderText = "House Rent"
        Me.HouseRent.MaxInputLength = 20
        Me.HouseRent.Name = "HouseRent"
        Me.HouseRent.ReadOnly = True
        Me.HouseRent.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HouseRent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Transport
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "0"
        Me.Transport.DefaultCellStyle = DataGridViewCellStyle6
        Me.Transport.HeaderText = "Transport"
        Me.Transport.MaxInputLength = 20
        Me.Transport.Name = "Transport"
        Me.Transport.ReadOnly = True
        Me.Transport.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Transport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FlexibleBenefitPlan
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.NullValue = "0"
        Me.FlexibleBenefitPlan.DefaultCellStyle = DataGridViewCellStyle20
        Me.FlexibleBenefitPlan.HeaderText = "Flexible BenefitPlan"
        Me.FlexibleBenefitPlan.MaxInputLength = 20
        Me.FlexibleBenefitPlan.Name = "FlexibleBenefitPlan"
        Me.FlexibleBenefitPlan.ReadOnly = True
        Me.FlexibleBenefitPlan.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FlexibleBenefitPlan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'StatutoryBonus
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.NullValue = "0"
        Me.StatutoryBonus.DefaultCellStyle = DataGridViewCellStyle21
        Me.StatutoryBonus.HeaderText = "Statutory Bonus"
        Me.StatutoryBonus.MaxInputLength = 20
        Me.StatutoryBonus.Name = "StatutoryBonus"
        Me.StatutoryBonus.ReadOnly = True
        Me.StatutoryBonus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatutoryBonus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ProvidentFunds
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.NullValue = "0"
        Me.ProvidentFunds.DefaultCellStyle = DataGridViewCellStyle22
        Me.ProvidentFunds.HeaderText = "Provident Funds"
        Me.ProvidentFunds.MaxInputLength = 20
        Me.ProvidentFunds.Name = "ProvidentFunds"
        Me.ProvidentFunds.ReadOnly = True
        Me.ProvidentFunds.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProvidentFunds.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'IncomeTax
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.NullValue = "0"
        Me.IncomeTax.DefaultCellStyle = DataGridViewCellStyle23
        Me.IncomeTax.HeaderText = "Income Tax"
        Me.IncomeTax.MaxInputLength = 20
        Me.IncomeTax.Name = "IncomeTax"
        Me.IncomeTax.ReadOnly = True
        Me.IncomeTax.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IncomeTax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InsGovernment
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.NullValue = "0"
        Me.InsGovernment.DefaultCellStyle = DataGridViewCellStyle24
        Me.InsGovernment.HeaderText = "Insurance Government"
        Me.InsGovernment.MaxInputLength = 20
        Me.InsGovernment.Name = "InsGovernment"
        Me.InsGovernment.ReadOnly = True
        Me.InsGovernment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InsGovernment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InsEmployee
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.NullValue = "0"
        Me.InsEmployee.DefaultCellStyle = DataGridViewCellStyle25
        Me.InsEmployee.HeaderText = "Insurance Employee"
        Me.InsEmployee.MaxInputLength = 20
        Me.InsEmployee.Name = "InsEmployee"
        Me.InsEmployee.ReadOnly = True
        Me.InsEmployee.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InsEmployee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TotalSalary
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "0.000"
        DataGridViewCellStyle26.NullValue = "0.000"
        Me.TotalSalary.DefaultCellStyle = DataGridViewCellStyle26
        Me.TotalSalary.FillWeight = 80.0!
        Me.TotalSalary.HeaderText = "Total Salary"
        Me.TotalSalary.MaxInputLength = 10
        Me.TotalSalary.MinimumWidth = 80
        Me.TotalSalary.Name = "TotalSalary"
        Me.TotalSalary.ReadOnly = True
        Me.TotalSalary.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TotalSalary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TotalSalary.Width = 80
        '
        'Advance
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "0.000"
        DataGridViewCellStyle27.NullValue = "0.000"
        Me.Advance.DefaultCellStyle = DataGridViewCellStyle27
        Me.Advance.FillWeight = 110.0!
        Me.Advance.HeaderText = "Total Advance"
        Me.Advance.MaxInputLength = 10
        Me.Advance.MinimumWidth = 110
        Me.Advance.Name = "Advance"
        Me.Advance.ReadOnly = True
        Me.Advance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Advance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Advance.Width = 110
        '
        'LessAdvance
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "0.000"
        DataGridViewCellStyle28.NullValue = "0.000"
        Me.LessAdvance.DefaultCellStyle = DataGridViewCellStyle28
        Me.LessAdvance.FillWeight = 95.0!
        Me.LessAdvance.HeaderText = "LessAdvance"
        Me.LessAdvance.MaxInputLength = 10
        Me.LessAdvance.MinimumWidth = 95
        Me.LessAdvance.Name = "LessAdvance"
        Me.LessAdvance.ReadOnly = True
        Me.LessAdvance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessAdvance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LessAdvance.Width = 95
        '
        'LessAdvBy
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.NullValue = "0"
        Me.LessAdvBy.DefaultCellStyle = DataGridViewCellStyle29
        Me.LessAdvBy.HeaderText = "LessAdvBy"
        Me.LessAdvBy.MaxInputLength = 10
        Me.LessAdvBy.Name = "LessAdvBy"
        Me.LessAdvBy.ReadOnly = True
        Me.LessAdvBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessAdvBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HoldAdvance
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "0.000"
        DataGridViewCellStyle30.NullValue = "0.000"
        Me.HoldAdvance.DefaultCellStyle = DataGridViewCellStyle30
        Me.HoldAdvance.FillWeight = 95.0!
        Me.HoldAdvance.HeaderText = "HoldAdvance"
        Me.HoldAdvance.MaxInputLength = 10
        Me.HoldAdvance.MinimumWidth = 95
        Me.HoldAdvance.Name = "HoldAdvance"
        Me.HoldAdvance.ReadOnly = True
        Me.HoldAdvance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HoldAdvance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HoldAdvance.Width = 95
        '
        'TotalOtherCharge
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "0.000"
        DataGridViewCellStyle31.NullValue = "0.000"
        Me.TotalOtherCharge.DefaultCellStyle = DataGridViewCellStyle31
        Me.TotalOtherCharge.HeaderText = "Total Other Charge"
        Me.TotalOtherCharge.MaxInputLength = 10
        Me.TotalOtherCharge.Name = "TotalOtherCharge"
        Me.TotalOtherCharge.ReadOnly = True
        Me.TotalOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TotalOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LessOtherCharge
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "0.000"
        DataGridViewCellStyle32.NullValue = "0.000"
        Me.LessOtherCharge.DefaultCellStyle = DataGridViewCellStyle32
        Me.LessOtherCharge.HeaderText = "Less Other Charge"
        Me.LessOtherCharge.MaxInputLength = 10
        Me.LessOtherCharge.Name = "LessOtherCharge"
        Me.LessOtherCharge.ReadOnly = True
        Me.LessOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LessOthChBy
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.NullValue = "0"
        Me.LessOthChBy.DefaultCellStyle = DataGridViewCellStyle33
        Me.LessOthChBy.HeaderText = "LessOthChBy"
        Me.LessOthChBy.MaxInputLength = 10
        Me.LessOthChBy.Name = "LessOthChBy"
        Me.LessOthChBy.ReadOnly = True
        Me.LessOthChBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessOthChBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HoldOtherCharge
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "0.000"
        DataGridViewCellStyle34.NullValue = "0.000"
        Me.HoldOtherCharge.DefaultCellStyle = DataGridViewCellStyle34
        Me.HoldOtherCharge.HeaderText = "Hold Other Charge"
        Me.HoldOtherCharge.MaxInputLength = 10
        Me.HoldOtherCharge.Name = "HoldOtherCharge"
        Me.HoldOtherCharge.ReadOnly = True
        Me.HoldOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HoldOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PaidSalary
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "0.000"
        DataGridViewCellStyle35.NullValue = "0.000"
        Me.PaidSalary.DefaultCellStyle = DataGridViewCellStyle35
        Me.PaidSalary.FillWeight = 70.0!
        Me.PaidSalary.HeaderText = "Paid Salary"
        Me.PaidSalary.MaxInputLength = 10
        Me.PaidSalary.MinimumWidth = 70
        Me.PaidSalary.Name = "PaidSalary"
        Me.PaidSalary.ReadOnly = True
        Me.PaidSalary.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PaidSalary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PaidSalary.Width = 70
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lblTotalActiveStaffs)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ComboBoxErrorNormal)
        Me.GroupBox3.Controls.Add(Me.ComboBoxErrorHard)
        Me.GroupBox3.Controls.Add(Me.btnMonthClose)
        Me.GroupBox3.Controls.Add(Me.btnSavePayRoll)
        Me.GroupBox3.Controls.Add(Me.lblOthChrCutAmt)
        Me.GroupBox3.Controls.Add(Me.lblAdvCutAmt)
        Me.GroupBox3.Controls.Add(Me.lblSubTotalAmt)
        Me.GroupBox3.Controls.Add(Me.lblCardPaid)
        Me.GroupBox3.Controls.Add(Me.lblCashPaid)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lblShowActiveStaffs)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblTotalRows)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 488)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1184, 124)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'lblTotalActiveStaffs
        '
        Me.lblTotalActiveStaffs.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalActiveStaffs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblTotalActiveStaffs.ForeColor = System.Drawing.Color.Red
        Me.lblTotalActiveStaffs.Location = New System.Drawing.Point(182, 64)
        Me.lblTotalActiveStaffs.Name = "lblTotalActiveStaffs"
        Me.lblTotalActiveStaffs.Size = New System.Drawing.Size(35, 20)
        Me.lblTotalActiveStaffs.TabIndex = 40
        Me.lblTotalActiveStaffs.Text = "0"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(172, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 15)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "/"
        '
        'ComboBoxErrorNormal
        '
        Me.ComboBoxErrorNormal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxErrorNormal.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBoxErrorNormal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxErrorNormal.DropDownWidth = 100
        Me.ComboBoxErrorNormal.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Me.ComboBoxErrorNormal.ForeColor = System.Drawing.Color.Blue
        Me.ComboBoxErrorNormal.FormattingEnabled = True
        Me.ComboBoxErrorNormal.IntegralHeight = False
        Me.ComboBoxErrorNormal.Location = New System.Drawing.Point(12, 16)
        Me.ComboBoxErrorNormal.Name = "ComboBoxErrorNormal"
        Me.ComboBoxErrorNormal.Size = New System.Drawing.Size(400, 20)
        Me.ComboBoxErrorNormal.Sorted = True
        Me.ComboBoxErrorNormal.TabIndex = 34
        '
        'ComboBoxErrorHard
        '
        Me.ComboBoxErrorHard.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxErrorHard.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBoxErrorHard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxErrorHard.DropDownWidth = 100
        Me.ComboBoxErrorHard.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Me.ComboBoxErrorHard.ForeColor = System.Drawing.Color.Red
        Me.ComboBoxErrorHard.FormattingEnabled = True
        Me.ComboBoxErrorHard.IntegralHeight = False
        Me.ComboBoxErrorHard.Location = New System.Drawing.Point(429, 16)
        Me.ComboBoxErrorHard.Name = "ComboBoxErrorHard"
        Me.ComboBoxErrorHard.Size = New System.Drawing.Size(400, 20)
        Me.ComboBoxErrorHard.Sorted = True
        Me.ComboBoxErrorHard.TabIndex = 34
        '
        'btnMonthClose
        '
        Me.btnMonthClose.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnMonthClose.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnMonthClose.Enabled = False
        Me.btnMonthClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMonthClose.ForeColor = System.Drawing.Color.Yellow
        Me.btnMonthClose.Location = New System.Drawing.Point(892, 15)
        Me.btnMonthClose.Name = "btnMonthClose"
        Me.btnMonthClose.Size = New System.Drawing.Size(98, 23)
        Me.btnMonthClose.TabIndex = 36
        Me.btnMonthClose.Text = "Month Closed "
        Me.btnMonthClose.UseVisualStyleBackColor = False
        '
        'btnSavePayRoll
        '
        Me.btnSavePayRoll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSavePayRoll.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSavePayRoll.Enabled = False
        Me.btnSavePayRoll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSavePayRoll.ForeColor = System.Drawing.Color.Yellow
        Me.btnSavePayRoll.Location = New System.Drawing.Point(1018, 15)
        Me.btnSavePayRoll.Name = "btnSavePayRoll"
        Me.btnSavePayRoll.Size = New System.Drawing.Size(98, 23)
        Me.btnSavePayRoll.TabIndex = 35
        Me.btnSavePayRoll.Text = "Save payroll"
        Me.btnSavePayRoll.UseVisualStyleBackColor = False
        '
        'lblOthChrCutAmt
        '
        Me.lblOthChrCutAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblOthChrCutAmt.AutoSize = True
        Me.lblOthChrCutAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblOthChrCutAmt.ForeColor = System.Drawing.Color.Green
        Me.lblOthChrCutAmt.Location = New System.Drawing.Point(994, 64)
        Me.lblOthChrCutAmt.Name = "lblOthChrCutAmt"
        Me.lblOthChrCutAmt.Size = New System.Drawing.Size(43, 15)
        Me.lblOthChrCutAmt.TabIndex = 2
        Me.lblOthChrCutAmt.Text = "0.000"
        '
        'lblAdvCutAmt
        '
        Me.lblAdvCutAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblAdvCutAmt.AutoSize = True
        Me.lblAdvCutAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAdvCutAmt.ForeColor = System.Drawing.Color.Green
        Me.lblAdvCutAmt.Location = New System.Drawing.Point(807, 64)
        Me.lblAdvCutAmt.Name = "lblAdvCutAmt"
        Me.lblAdvCutAmt.Size = New System.Drawing.Size(43, 15)
        Me.lblAdvCutAmt.TabIndex = 2
        Me.lblAdvCutAmt.Text = "0.000"
        '
        'lblSubTotalAmt
        '
        Me.lblSubTotalAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblSubTotalAmt.AutoSize = True
        Me.lblSubTotalAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblSubTotalAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblSubTotalAmt.Location = New System.Drawing.Point(632, 64)
        Me.lblSubTotalAmt.Name = "lblSubTotalAmt"
        Me.lblSubTotalAmt.Size = New System.Drawing.Size(43, 15)
        Me.lblSubTotalAmt.TabIndex = 2
        Me.lblSubTotalAmt.Text = "0.000"
        '
        'lblCardPaid
        '
        Me.lblCardPaid.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblCardPaid.AutoSize = True
        Me.lblCardPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCardPaid.ForeColor = System.Drawing.Color.Blue
        Me.lblCardPaid.Location = New System.Drawing.Point(493, 64)
        Me.lblCardPaid.Name = "lblCardPaid"
        Me.lblCardPaid.Size = New System.Drawing.Size(43, 15)
        Me.lblCardPaid.TabIndex = 2
        Me.lblCardPaid.Text = "0.000"
        '
        'lblCashPaid
        '
        Me.lblCashPaid.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblCashPaid.AutoSize = True
        Me.lblCashPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCashPaid.ForeColor = System.Drawing.Color.Blue
        Me.lblCashPaid.Location = New System.Drawing.Point(378, 64)
        Me.lblCashPaid.Name = "lblCashPaid"
        Me.lblCashPaid.Size = New System.Drawing.Size(43, 15)
        Me.lblCashPaid.TabIndex = 2
        Me.lblCashPaid.Text = "0.000"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(856, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(139, 15)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "OtherCharge Deducted :"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(694, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Advance Deducted :"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(549, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Total Amount :"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(426, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Card Paid :"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(311, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Cash Paid :"
        '
        'lblShowActiveStaffs
        '
        Me.lblShowActiveStaffs.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblShowActiveStaffs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblShowActiveStaffs.ForeColor = System.Drawing.Color.Red
        Me.lblShowActiveStaffs.Location = New System.Drawing.Point(137, 64)
        Me.lblShowActiveStaffs.Name = "lblShowActiveStaffs"
        Me.lblShowActiveStaffs.Size = New System.Drawing.Size(35, 20)
        Me.lblShowActiveStaffs.TabIndex = 2
        Me.lblShowActiveStaffs.Text = "0"
        Me.lblShowActiveStaffs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(94, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Active :"
        '
        'lblTotalRows
        '
        Me.lblTotalRows.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalRows.AutoSize = True
        Me.lblTotalRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblTotalRows.Location = New System.Drawing.Point(55, 64)
        Me.lblTotalRows.Name = "lblTotalRows"
        Me.lblTotalRows.Size = New System.Drawing.Size(15, 15)
        Me.lblTotalRows.TabIndex = 2
        Me.lblTotalRows.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Rows :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label9.Location = New System.Drawing.Point(583, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 15)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Essential Solution"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label6.Location = New System.Drawing.Point(157, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 15)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Optional Salution"
        '
        'PayrollPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(1184, 612)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1200, 650)
        Me.Name = "PayrollPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Preview"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgvSlipShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdvanceDeductionForm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvAllAdvanceList = New System.Windows.Forms.DataGridView()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DdvAdvanceDeductionListThisMonth = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Received = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxReceivedBy = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.txtSerialNumber = New System.Windows.Forms.Label()
        Me.lblAllSerial = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSerialNo = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDeductionAmount = New System.Windows.Forms.TextBox()
        Me.dtpDeductionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblBalanceAmount = New System.Windows.Forms.Label()
        Me.lblCuttingAdvanceAmounts = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotalAdvanceAmounts = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerWaitTotal = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerTotalAdvance = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundDeductionAdvance = New System.ComponentModel.BackgroundWorker()
        Me.TimerWaitCuttingAdvance = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvAllAdvanceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DdvAdvanceDeductionListThisMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.dtpMonthYear)
        Me.Panel1.Location = New System.Drawing.Point(12, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 53)
        Me.Panel1.TabIndex = 0
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(492, 11)
        Me.dtpMonthYear.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(200, 31)
        Me.dtpMonthYear.TabIndex = 28
        Me.dtpMonthYear.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.dgvAllAdvanceList)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 89)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 400)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "All Advance Record List"
        '
        'dgvAllAdvanceList
        '
        Me.dgvAllAdvanceList.AllowUserToAddRows = False
        Me.dgvAllAdvanceList.AllowUserToDeleteRows = False
        Me.dgvAllAdvanceList.AllowUserToResizeColumns = False
        Me.dgvAllAdvanceList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.dgvAllAdvanceList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAllAdvanceList.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllAdvanceList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAllAdvanceList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAllAdvanceList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCardNumber, Me.EmployeeName, Me.ReceivedBy, Me.Amounts})
        Me.dgvAllAdvanceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAllAdvanceList.Location = New System.Drawing.Point(3, 16)
        Me.dgvAllAdvanceList.MultiSelect = False
        Me.dgvAllAdvanceList.Name = "dgvAllAdvanceList"
        Me.dgvAllAdvanceList.ReadOnly = True
        Me.dgvAllAdvanceList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAllAdvanceList.RowHeadersVisible = False
        Me.dgvAllAdvanceList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.dgvAllAdvanceList.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAllAdvanceList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAllAdvanceList.Size = New System.Drawing.Size(376, 381)
        Me.dgvAllAdvanceList.TabIndex = 1
        '
        'IdCardNumber
        '
        Me.IdCardNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle10
        Me.IdCardNumber.HeaderText = "IdCard"
        Me.IdCardNumber.MaxInputLength = 15
        Me.IdCardNumber.MinimumWidth = 70
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle11
        Me.EmployeeName.FillWeight = 300.0!
        Me.EmployeeName.HeaderText = "Name"
        Me.EmployeeName.MaxInputLength = 150
        Me.EmployeeName.MinimumWidth = 80
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'ReceivedBy
        '
        Me.ReceivedBy.HeaderText = "Paid By"
        Me.ReceivedBy.MinimumWidth = 100
        Me.ReceivedBy.Name = "ReceivedBy"
        Me.ReceivedBy.ReadOnly = True
        Me.ReceivedBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Amounts
        '
        Me.Amounts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "0.000"
        DataGridViewCellStyle12.NullValue = "0000"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle12
        Me.Amounts.HeaderText = "Amounts"
        Me.Amounts.MaxInputLength = 10
        Me.Amounts.MinimumWidth = 80
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.DdvAdvanceDeductionListThisMonth)
        Me.GroupBox2.Location = New System.Drawing.Point(400, 89)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 400)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "This Month Deduction List"
        '
        'DdvAdvanceDeductionListThisMonth
        '
        Me.DdvAdvanceDeductionListThisMonth.AllowUserToAddRows = False
        Me.DdvAdvanceDeductionListThisMonth.AllowUserToDeleteRows = False
        Me.DdvAdvanceDeductionListThisMonth.AllowUserToResizeColumns = False
        Me.DdvAdvanceDeductionListThisMonth.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.DdvAdvanceDeductionListThisMonth.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DdvAdvanceDeductionListThisMonth.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DdvAdvanceDeductionListThisMonth.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DdvAdvanceDeductionListThisMonth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DdvAdvanceDeductionListThisMonth.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Received, Me.DataGridViewTextBoxColumn3})
        Me.DdvAdvanceDeductionListThisMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DdvAdvanceDeductionListThisMonth.Location = New System.Drawing.Point(3, 16)
        Me.DdvAdvanceDeductionListThisMonth.MultiSelect = False
        Me.DdvAdvanceDeductionListThisMonth.Name = "DdvAdvanceDeductionListThisMonth"
        Me.DdvAdvanceDeductionListThisMonth.ReadOnly = True
        Me.DdvAdvanceDeductionListThisMonth.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DdvAdvanceDeductionListThisMonth.RowHeadersVisible = False
        Me.DdvAdvanceDeductionListThisMonth.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.DdvAdvanceDeductionListThisMonth.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DdvAdvanceDeductionListThisMonth.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DdvAdvanceDeductionListThisMonth.Size = New System.Drawing.Size(376, 381)
        Me.DdvAdvanceDeductionListThisMonth.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdCard"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Received
        '
        Me.Received.HeaderText = "Deducted By"
        Me.Received.MinimumWidth = 100
        Me.Received.Name = "Received"
        Me.Received.ReadOnly = True
        Me.Received.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "0.000"
        DataGridViewCellStyle7.NullValue = "0000"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amounts"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.ComboBoxReceivedBy)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.PictureBoxStaffImage)
        Me.GroupBox3.Controls.Add(Me.txtSerialNumber)
        Me.GroupBox3.Controls.Add(Me.lblAllSerial)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblSerialNo)
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtApprovedBy)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtDeductionAmount)
        Me.GroupBox3.Controls.Add(Me.dtpDeductionDate)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(788, 89)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 400)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Deduction Form"
        '
        'ComboBoxReceivedBy
        '
        Me.ComboBoxReceivedBy.BackColor = System.Drawing.Color.White
        Me.ComboBoxReceivedBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReceivedBy.Enabled = False
        Me.ComboBoxReceivedBy.FormattingEnabled = True
        Me.ComboBoxReceivedBy.Items.AddRange(New Object() {"SALARY", "CASH"})
        Me.ComboBoxReceivedBy.Location = New System.Drawing.Point(104, 312)
        Me.ComboBoxReceivedBy.Name = "ComboBoxReceivedBy"
        Me.ComboBoxReceivedBy.Size = New System.Drawing.Size(208, 21)
        Me.ComboBoxReceivedBy.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 315)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Received By :"
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(6, 19)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(83, 89)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 28
        Me.PictureBoxStaffImage.TabStop = False
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.txtSerialNumber.ForeColor = System.Drawing.Color.Snow
        Me.txtSerialNumber.Location = New System.Drawing.Point(3, 16)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(314, 15)
        Me.txtSerialNumber.TabIndex = 33
        Me.txtSerialNumber.Text = "0"
        Me.txtSerialNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAllSerial
        '
        Me.lblAllSerial.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAllSerial.Location = New System.Drawing.Point(170, 43)
        Me.lblAllSerial.Name = "lblAllSerial"
        Me.lblAllSerial.Size = New System.Drawing.Size(90, 16)
        Me.lblAllSerial.TabIndex = 30
        Me.lblAllSerial.Text = "0"
        Me.lblAllSerial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(156, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "/"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSerialNo.Location = New System.Drawing.Point(62, 43)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(90, 16)
        Me.lblSerialNo.TabIndex = 32
        Me.lblSerialNo.Text = "0"
        Me.lblSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(4, 194)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(308, 20)
        Me.txtName.TabIndex = 29
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.BackColor = System.Drawing.Color.White
        Me.txtIdCardNumber.Location = New System.Drawing.Point(104, 171)
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.ReadOnly = True
        Me.txtIdCardNumber.Size = New System.Drawing.Size(210, 20)
        Me.txtIdCardNumber.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(44, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "IdCard :"
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.BackColor = System.Drawing.Color.White
        Me.txtApprovedBy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApprovedBy.Enabled = False
        Me.txtApprovedBy.Location = New System.Drawing.Point(104, 266)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.ReadOnly = True
        Me.txtApprovedBy.Size = New System.Drawing.Size(210, 20)
        Me.txtApprovedBy.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Approved by :"
        '
        'txtDeductionAmount
        '
        Me.txtDeductionAmount.BackColor = System.Drawing.Color.White
        Me.txtDeductionAmount.Location = New System.Drawing.Point(104, 220)
        Me.txtDeductionAmount.Name = "txtDeductionAmount"
        Me.txtDeductionAmount.ReadOnly = True
        Me.txtDeductionAmount.Size = New System.Drawing.Size(210, 20)
        Me.txtDeductionAmount.TabIndex = 2
        '
        'dtpDeductionDate
        '
        Me.dtpDeductionDate.CustomFormat = "dd/MMMM/yyyy"
        Me.dtpDeductionDate.Enabled = False
        Me.dtpDeductionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDeductionDate.Location = New System.Drawing.Point(104, 123)
        Me.dtpDeductionDate.Name = "dtpDeductionDate"
        Me.dtpDeductionDate.Size = New System.Drawing.Size(209, 20)
        Me.dtpDeductionDate.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(37, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Amount :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 15)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Advance Date :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.btnDelete)
        Me.GroupBox4.Controls.Add(Me.btnCancel)
        Me.GroupBox4.Controls.Add(Me.btnEdit)
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnNew)
        Me.GroupBox4.Controls.Add(Me.btnSearch)
        Me.GroupBox4.Location = New System.Drawing.Point(1114, 89)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(82, 400)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Option"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDelete.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(3, 29)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 40)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(3, 133)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 40)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel_ESC"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEdit.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(3, 184)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 40)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit_F8"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 282)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 40)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save_F10"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNew.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnNew.ForeColor = System.Drawing.Color.White
        Me.btnNew.Location = New System.Drawing.Point(3, 234)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 40)
        Me.btnNew.TabIndex = 4
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "New_F9"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSearch.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(3, 78)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 40)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "Search_F6"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.lblBalanceAmount)
        Me.Panel2.Controls.Add(Me.lblCuttingAdvanceAmounts)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblTotalAdvanceAmounts)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(12, 495)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1184, 36)
        Me.Panel2.TabIndex = 1
        '
        'lblBalanceAmount
        '
        Me.lblBalanceAmount.AutoSize = True
        Me.lblBalanceAmount.Location = New System.Drawing.Point(831, 11)
        Me.lblBalanceAmount.Name = "lblBalanceAmount"
        Me.lblBalanceAmount.Size = New System.Drawing.Size(38, 15)
        Me.lblBalanceAmount.TabIndex = 0
        Me.lblBalanceAmount.Text = "0.000"
        '
        'lblCuttingAdvanceAmounts
        '
        Me.lblCuttingAdvanceAmounts.AutoSize = True
        Me.lblCuttingAdvanceAmounts.Location = New System.Drawing.Point(529, 11)
        Me.lblCuttingAdvanceAmounts.Name = "lblCuttingAdvanceAmounts"
        Me.lblCuttingAdvanceAmounts.Size = New System.Drawing.Size(38, 15)
        Me.lblCuttingAdvanceAmounts.TabIndex = 0
        Me.lblCuttingAdvanceAmounts.Text = "0.000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(657, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Pending Advance Amount Of :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(333, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "This Mont Advance Deduction Of :"
        '
        'lblTotalAdvanceAmounts
        '
        Me.lblTotalAdvanceAmounts.AutoSize = True
        Me.lblTotalAdvanceAmounts.Location = New System.Drawing.Point(158, 11)
        Me.lblTotalAdvanceAmounts.Name = "lblTotalAdvanceAmounts"
        Me.lblTotalAdvanceAmounts.Size = New System.Drawing.Size(38, 15)
        Me.lblTotalAdvanceAmounts.TabIndex = 0
        Me.lblTotalAdvanceAmounts.Text = "0.000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Advance Amount Of :"
        '
        'TimerWaitTotal
        '
        Me.TimerWaitTotal.Interval = 50
        '
        'TimerWaitCuttingAdvance
        '
        Me.TimerWaitCuttingAdvance.Interval = 50
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 50
        '
        'AdvanceDeductionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1208, 562)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1224, 600)
        Me.Name = "AdvanceDeductionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advance Deduction Form"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvAllAdvanceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DdvAdvanceDeductionListThisMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dtpMonthYear As DateTimePicker
    Friend WithEvents lblCuttingAdvanceAmounts As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblTotalAdvanceAmounts As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblBalanceAmount As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblAllSerial As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblSerialNo As Label
    Friend WithEvents txtName As Label
    Friend WithEvents PictureBoxStaffImage As PictureBox
    Friend WithEvents txtIdCardNumber As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtApprovedBy As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtDeductionAmount As TextBox
    Friend WithEvents dtpDeductionDate As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents txtSerialNumber As Label
    Friend WithEvents TimerWaitTotal As Timer
    Friend WithEvents BackgroundWorkerTotalAdvance As System.ComponentModel.BackgroundWorker
    Friend WithEvents dgvAllAdvanceList As DataGridView
    Friend WithEvents DdvAdvanceDeductionListThisMonth As DataGridView
    Friend WithEvents BackgroundDeductionAdvance As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerWaitCuttingAdvance As Timer
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerWait As Timer
    Friend WithEvents btnDelete As Button
    Friend WithEvents ComboBoxReceivedBy As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents IdCardNumber As DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents ReceivedBy As DataGridViewTextBoxColumn
    Friend WithEvents Amounts As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Received As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
End Class

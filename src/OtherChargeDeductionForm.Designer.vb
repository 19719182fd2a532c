<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OtherChargeDeductionForm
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.txtSerialNumber = New System.Windows.Forms.Label()
        Me.lblAllSerial = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSerialNo = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblBalanceAmount = New System.Windows.Forms.Label()
        Me.lblCuttingOtherChargeAmounts = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotalOtherChargeAmounts = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerWaitTotal = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerTotalOtherCharge = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundDeductionOtherCharge = New System.ComponentModel.BackgroundWorker()
        Me.TimerWaitCuttingAdvance = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvAllOtherChrageList = New System.Windows.Forms.DataGridView()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaidBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvThisMonthOtherChrageList = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxPaidBy = New System.Windows.Forms.ComboBox()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDeductionAmount = New System.Windows.Forms.TextBox()
        Me.dtpDeductionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvAllOtherChrageList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvThisMonthOtherChrageList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox4.Controls.Add(Me.btnDelete)
        Me.GroupBox4.Controls.Add(Me.btnCancel)
        Me.GroupBox4.Controls.Add(Me.btnEdit)
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnNew)
        Me.GroupBox4.Controls.Add(Me.btnSearch)
        Me.GroupBox4.Location = New System.Drawing.Point(1114, 90)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(82, 400)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Option"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDelete.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(3, 67)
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
        Me.btnCancel.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(3, 171)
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
        Me.btnEdit.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(3, 222)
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
        Me.btnSave.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 320)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 40)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save_F10"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNew.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnNew.ForeColor = System.Drawing.Color.White
        Me.btnNew.Location = New System.Drawing.Point(3, 272)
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
        Me.btnSearch.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(3, 116)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 40)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "Search_F6"
        Me.btnSearch.UseVisualStyleBackColor = False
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
        Me.txtSerialNumber.ForeColor = System.Drawing.Color.YellowGreen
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
        Me.lblAllSerial.ForeColor = System.Drawing.Color.Black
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
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(156, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "/"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSerialNo.ForeColor = System.Drawing.Color.Black
        Me.lblSerialNo.Location = New System.Drawing.Point(62, 43)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(90, 16)
        Me.lblSerialNo.TabIndex = 32
        Me.lblSerialNo.Text = "0"
        Me.lblSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(6, 194)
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
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(53, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "IdCard :"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel2.Controls.Add(Me.lblBalanceAmount)
        Me.Panel2.Controls.Add(Me.lblCuttingOtherChargeAmounts)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblTotalOtherChargeAmounts)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(12, 496)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1184, 36)
        Me.Panel2.TabIndex = 4
        '
        'lblBalanceAmount
        '
        Me.lblBalanceAmount.AutoSize = True
        Me.lblBalanceAmount.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblBalanceAmount.Location = New System.Drawing.Point(858, 11)
        Me.lblBalanceAmount.Name = "lblBalanceAmount"
        Me.lblBalanceAmount.Size = New System.Drawing.Size(38, 15)
        Me.lblBalanceAmount.TabIndex = 0
        Me.lblBalanceAmount.Text = "0.000"
        '
        'lblCuttingOtherChargeAmounts
        '
        Me.lblCuttingOtherChargeAmounts.AutoSize = True
        Me.lblCuttingOtherChargeAmounts.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCuttingOtherChargeAmounts.Location = New System.Drawing.Point(556, 11)
        Me.lblCuttingOtherChargeAmounts.Name = "lblCuttingOtherChargeAmounts"
        Me.lblCuttingOtherChargeAmounts.Size = New System.Drawing.Size(38, 15)
        Me.lblCuttingOtherChargeAmounts.TabIndex = 0
        Me.lblCuttingOtherChargeAmounts.Text = "0.000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(657, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(195, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Pending Other Charge Amount Of :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(333, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(217, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "This Mont Other Charge Deduction Of :"
        '
        'lblTotalOtherChargeAmounts
        '
        Me.lblTotalOtherChargeAmounts.AutoSize = True
        Me.lblTotalOtherChargeAmounts.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTotalOtherChargeAmounts.Location = New System.Drawing.Point(185, 11)
        Me.lblTotalOtherChargeAmounts.Name = "lblTotalOtherChargeAmounts"
        Me.lblTotalOtherChargeAmounts.Size = New System.Drawing.Size(38, 15)
        Me.lblTotalOtherChargeAmounts.TabIndex = 0
        Me.lblTotalOtherChargeAmounts.Text = "0.000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Other Charge Amount Of :"
        '
        'TimerWaitTotal
        '
        Me.TimerWaitTotal.Interval = 50
        '
        'BackgroundWorkerTotalOtherCharge
        '
        '
        'BackgroundDeductionOtherCharge
        '
        '
        'TimerWaitCuttingAdvance
        '
        Me.TimerWaitCuttingAdvance.Interval = 50
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 50
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel1.Controls.Add(Me.dtpMonthYear)
        Me.Panel1.Location = New System.Drawing.Point(12, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 53)
        Me.Panel1.TabIndex = 3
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
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox1.Controls.Add(Me.dgvAllOtherChrageList)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 400)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "All  Other Charge Records List"
        '
        'dgvAllOtherChrageList
        '
        Me.dgvAllOtherChrageList.AllowUserToAddRows = False
        Me.dgvAllOtherChrageList.AllowUserToDeleteRows = False
        Me.dgvAllOtherChrageList.AllowUserToResizeColumns = False
        Me.dgvAllOtherChrageList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.dgvAllOtherChrageList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAllOtherChrageList.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllOtherChrageList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAllOtherChrageList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAllOtherChrageList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCardNumber, Me.EmployeeName, Me.Remark, Me.PaidBy, Me.Amounts})
        Me.dgvAllOtherChrageList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAllOtherChrageList.Location = New System.Drawing.Point(3, 16)
        Me.dgvAllOtherChrageList.MultiSelect = False
        Me.dgvAllOtherChrageList.Name = "dgvAllOtherChrageList"
        Me.dgvAllOtherChrageList.ReadOnly = True
        Me.dgvAllOtherChrageList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAllOtherChrageList.RowHeadersVisible = False
        Me.dgvAllOtherChrageList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.dgvAllOtherChrageList.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAllOtherChrageList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAllOtherChrageList.Size = New System.Drawing.Size(376, 381)
        Me.dgvAllOtherChrageList.TabIndex = 1
        '
        'IdCardNumber
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle2
        Me.IdCardNumber.FillWeight = 70.0!
        Me.IdCardNumber.HeaderText = "IdCard"
        Me.IdCardNumber.MaxInputLength = 15
        Me.IdCardNumber.MinimumWidth = 70
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        Me.IdCardNumber.Width = 70
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle3
        Me.EmployeeName.FillWeight = 80.0!
        Me.EmployeeName.HeaderText = "Name"
        Me.EmployeeName.MaxInputLength = 150
        Me.EmployeeName.MinimumWidth = 80
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'Remark
        '
        Me.Remark.FillWeight = 65.0!
        Me.Remark.HeaderText = "Remark"
        Me.Remark.MaxInputLength = 150
        Me.Remark.MinimumWidth = 65
        Me.Remark.Name = "Remark"
        Me.Remark.ReadOnly = True
        Me.Remark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Remark.Width = 65
        '
        'PaidBy
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PaidBy.DefaultCellStyle = DataGridViewCellStyle4
        Me.PaidBy.FillWeight = 65.0!
        Me.PaidBy.HeaderText = "PaidBy"
        Me.PaidBy.MaxInputLength = 6
        Me.PaidBy.MinimumWidth = 65
        Me.PaidBy.Name = "PaidBy"
        Me.PaidBy.ReadOnly = True
        Me.PaidBy.Width = 65
        '
        'Amounts
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "0.000"
        DataGridViewCellStyle5.NullValue = "0000"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle5
        Me.Amounts.FillWeight = 75.0!
        Me.Amounts.HeaderText = "Amounts"
        Me.Amounts.MaxInputLength = 10
        Me.Amounts.MinimumWidth = 75
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        Me.Amounts.Width = 75
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox2.Controls.Add(Me.dgvThisMonthOtherChrageList)
        Me.GroupBox2.Location = New System.Drawing.Point(400, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 400)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "This Month Deduction List"
        '
        'dgvThisMonthOtherChrageList
        '
        Me.dgvThisMonthOtherChrageList.AllowUserToAddRows = False
        Me.dgvThisMonthOtherChrageList.AllowUserToDeleteRows = False
        Me.dgvThisMonthOtherChrageList.AllowUserToResizeColumns = False
        Me.dgvThisMonthOtherChrageList.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.dgvThisMonthOtherChrageList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvThisMonthOtherChrageList.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvThisMonthOtherChrageList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvThisMonthOtherChrageList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvThisMonthOtherChrageList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.dgvThisMonthOtherChrageList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvThisMonthOtherChrageList.Location = New System.Drawing.Point(3, 16)
        Me.dgvThisMonthOtherChrageList.MultiSelect = False
        Me.dgvThisMonthOtherChrageList.Name = "dgvThisMonthOtherChrageList"
        Me.dgvThisMonthOtherChrageList.ReadOnly = True
        Me.dgvThisMonthOtherChrageList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvThisMonthOtherChrageList.RowHeadersVisible = False
        Me.dgvThisMonthOtherChrageList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.dgvThisMonthOtherChrageList.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvThisMonthOtherChrageList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvThisMonthOtherChrageList.Size = New System.Drawing.Size(376, 381)
        Me.dgvThisMonthOtherChrageList.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdCard"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 65.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Remark"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 65
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 65
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn4.FillWeight = 65.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "PaidBy"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 65
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 65
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "0.000"
        DataGridViewCellStyle14.NullValue = "0000"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.FillWeight = 75.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Amounts"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(46, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Amount :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ComboBoxPaidBy)
        Me.GroupBox3.Controls.Add(Me.txtRemark)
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
        Me.GroupBox3.Location = New System.Drawing.Point(788, 90)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 400)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Deduction Form"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 359)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Deducted By :"
        '
        'ComboBoxPaidBy
        '
        Me.ComboBoxPaidBy.BackColor = System.Drawing.Color.White
        Me.ComboBoxPaidBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaidBy.Enabled = False
        Me.ComboBoxPaidBy.FormattingEnabled = True
        Me.ComboBoxPaidBy.Items.AddRange(New Object() {"SALARY", "CASH"})
        Me.ComboBoxPaidBy.Location = New System.Drawing.Point(104, 356)
        Me.ComboBoxPaidBy.Name = "ComboBoxPaidBy"
        Me.ComboBoxPaidBy.Size = New System.Drawing.Size(209, 21)
        Me.ComboBoxPaidBy.TabIndex = 5
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.Color.White
        Me.txtRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemark.Location = New System.Drawing.Point(104, 312)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ReadOnly = True
        Me.txtRemark.Size = New System.Drawing.Size(210, 20)
        Me.txtRemark.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(41, 314)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Remark :"
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.BackColor = System.Drawing.Color.White
        Me.txtApprovedBy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApprovedBy.Enabled = False
        Me.txtApprovedBy.ForeColor = System.Drawing.Color.Brown
        Me.txtApprovedBy.Location = New System.Drawing.Point(104, 266)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.ReadOnly = True
        Me.txtApprovedBy.Size = New System.Drawing.Size(210, 20)
        Me.txtApprovedBy.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(43, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Entry by :"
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(10, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 15)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Advance Date :"
        '
        'BackgroundWorkerStaffImage
        '
        '
        'TimerLoadForm
        '
        '
        'OtherChargeDeductionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(1208, 562)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1224, 600)
        Me.Name = "OtherChargeDeductionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Other Charge Deduction"
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvAllOtherChrageList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgvThisMonthOtherChrageList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxStaffImage As System.Windows.Forms.PictureBox
    Friend WithEvents txtSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblAllSerial As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtIdCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblBalanceAmount As System.Windows.Forms.Label
    Friend WithEvents lblCuttingOtherChargeAmounts As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotalOtherChargeAmounts As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerWaitTotal As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorkerTotalOtherCharge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundDeductionOtherCharge As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerWaitCuttingAdvance As System.Windows.Forms.Timer
    Friend WithEvents TimerWait As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dtpMonthYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvAllOtherChrageList As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDeductionAmount As System.Windows.Forms.TextBox
    Friend WithEvents dtpDeductionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPaidBy As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dgvThisMonthOtherChrageList As System.Windows.Forms.DataGridView
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents txtApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents IdCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaidBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdvanceApprovalForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPaidBy = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAllSerial = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSerialNo = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.Label()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBoxDocument = New System.Windows.Forms.PictureBox()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAdvanceAmount = New System.Windows.Forms.TextBox()
        Me.dtpAdvanceDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblTotalHold = New System.Windows.Forms.Label()
        Me.lblTotalGave = New System.Windows.Forms.Label()
        Me.lblTotalTook = New System.Windows.Forms.Label()
        Me.lblTrnsectionQty = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgvRecordList = New System.Windows.Forms.DataGridView()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecordDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Approved = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaidBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerDoc = New System.ComponentModel.BackgroundWorker()
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvRecordList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPaidBy)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblAllSerial)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblSerialNo)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.PictureBoxStaffImage)
        Me.GroupBox1.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDocument)
        Me.GroupBox1.Controls.Add(Me.txtApprovedBy)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAdvanceAmount)
        Me.GroupBox1.Controls.Add(Me.dtpAdvanceDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 381)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Manage Details"
        '
        'ComboBoxPaidBy
        '
        Me.ComboBoxPaidBy.BackColor = System.Drawing.Color.White
        Me.ComboBoxPaidBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaidBy.Enabled = False
        Me.ComboBoxPaidBy.FormattingEnabled = True
        Me.ComboBoxPaidBy.Items.AddRange(New Object() {"CASH", "ATM"})
        Me.ComboBoxPaidBy.Location = New System.Drawing.Point(123, 201)
        Me.ComboBoxPaidBy.Name = "ComboBoxPaidBy"
        Me.ComboBoxPaidBy.Size = New System.Drawing.Size(271, 24)
        Me.ComboBoxPaidBy.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Paid By :"
        '
        'lblAllSerial
        '
        Me.lblAllSerial.Location = New System.Drawing.Point(232, 22)
        Me.lblAllSerial.Name = "lblAllSerial"
        Me.lblAllSerial.Size = New System.Drawing.Size(90, 16)
        Me.lblAllSerial.TabIndex = 15
        Me.lblAllSerial.Text = "0"
        Me.lblAllSerial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(218, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 17)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "/"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Location = New System.Drawing.Point(124, 22)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(90, 16)
        Me.lblSerialNo.TabIndex = 17
        Me.lblSerialNo.Text = "0"
        Me.lblSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(7, 110)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(385, 20)
        Me.txtName.TabIndex = 7
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(9, 19)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(65, 65)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 6
        Me.PictureBoxStaffImage.TabStop = False
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Location = New System.Drawing.Point(123, 84)
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.Size = New System.Drawing.Size(271, 23)
        Me.txtIdCardNumber.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "IdCard :"
        '
        'PictureBoxDocument
        '
        Me.PictureBoxDocument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxDocument.BackColor = System.Drawing.Color.DarkGreen
        Me.PictureBoxDocument.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDocument.Location = New System.Drawing.Point(123, 236)
        Me.PictureBoxDocument.Name = "PictureBoxDocument"
        Me.PictureBoxDocument.Size = New System.Drawing.Size(271, 139)
        Me.PictureBoxDocument.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDocument.TabIndex = 3
        Me.PictureBoxDocument.TabStop = False
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApprovedBy.Enabled = False
        Me.txtApprovedBy.Location = New System.Drawing.Point(123, 168)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.Size = New System.Drawing.Size(271, 23)
        Me.txtApprovedBy.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 243)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Document Img :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Approved by :"
        '
        'txtAdvanceAmount
        '
        Me.txtAdvanceAmount.Location = New System.Drawing.Point(123, 133)
        Me.txtAdvanceAmount.Name = "txtAdvanceAmount"
        Me.txtAdvanceAmount.Size = New System.Drawing.Size(271, 23)
        Me.txtAdvanceAmount.TabIndex = 1
        '
        'dtpAdvanceDate
        '
        Me.dtpAdvanceDate.CustomFormat = "dd/MMMM/yyyy"
        Me.dtpAdvanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAdvanceDate.Location = New System.Drawing.Point(203, 55)
        Me.dtpAdvanceDate.Name = "dtpAdvanceDate"
        Me.dtpAdvanceDate.Size = New System.Drawing.Size(191, 23)
        Me.dtpAdvanceDate.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(56, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Amount :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Advance Date :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblTotalHold)
        Me.GroupBox2.Controls.Add(Me.lblTotalGave)
        Me.GroupBox2.Controls.Add(Me.lblTotalTook)
        Me.GroupBox2.Controls.Add(Me.lblTrnsectionQty)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dgvRecordList)
        Me.GroupBox2.Location = New System.Drawing.Point(418, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(491, 381)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Advance Transaction List"
        '
        'lblTotalHold
        '
        Me.lblTotalHold.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalHold.AutoSize = True
        Me.lblTotalHold.Location = New System.Drawing.Point(362, 343)
        Me.lblTotalHold.Name = "lblTotalHold"
        Me.lblTotalHold.Size = New System.Drawing.Size(44, 17)
        Me.lblTotalHold.TabIndex = 5
        Me.lblTotalHold.Text = "0.000"
        '
        'lblTotalGave
        '
        Me.lblTotalGave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalGave.AutoSize = True
        Me.lblTotalGave.Location = New System.Drawing.Point(258, 343)
        Me.lblTotalGave.Name = "lblTotalGave"
        Me.lblTotalGave.Size = New System.Drawing.Size(44, 17)
        Me.lblTotalGave.TabIndex = 5
        Me.lblTotalGave.Text = "0.000"
        '
        'lblTotalTook
        '
        Me.lblTotalTook.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalTook.AutoSize = True
        Me.lblTotalTook.Location = New System.Drawing.Point(160, 343)
        Me.lblTotalTook.Name = "lblTotalTook"
        Me.lblTotalTook.Size = New System.Drawing.Size(44, 17)
        Me.lblTotalTook.TabIndex = 5
        Me.lblTotalTook.Text = "0.000"
        '
        'lblTrnsectionQty
        '
        Me.lblTrnsectionQty.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTrnsectionQty.AutoSize = True
        Me.lblTrnsectionQty.Location = New System.Drawing.Point(70, 343)
        Me.lblTrnsectionQty.Name = "lblTrnsectionQty"
        Me.lblTrnsectionQty.Size = New System.Drawing.Size(54, 17)
        Me.lblTrnsectionQty.TabIndex = 5
        Me.lblTrnsectionQty.Text = "0 Rows"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(351, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Total Hold"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(248, 322)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Total Gave"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(148, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Total Took"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(57, 322)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Transection"
        '
        'dgvRecordList
        '
        Me.dgvRecordList.AllowUserToAddRows = False
        Me.dgvRecordList.AllowUserToDeleteRows = False
        Me.dgvRecordList.AllowUserToResizeColumns = False
        Me.dgvRecordList.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.dgvRecordList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRecordList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRecordList.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRecordList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRecordList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecordList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCardNumber, Me.RecordDate, Me.Approved, Me.PaidBy, Me.Amounts})
        Me.dgvRecordList.Location = New System.Drawing.Point(6, 22)
        Me.dgvRecordList.MultiSelect = False
        Me.dgvRecordList.Name = "dgvRecordList"
        Me.dgvRecordList.ReadOnly = True
        Me.dgvRecordList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvRecordList.RowHeadersVisible = False
        Me.dgvRecordList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 10.0!)
        Me.dgvRecordList.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRecordList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRecordList.Size = New System.Drawing.Size(479, 297)
        Me.dgvRecordList.TabIndex = 0
        '
        'IdCardNumber
        '
        Me.IdCardNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle2
        Me.IdCardNumber.HeaderText = "IdCard"
        Me.IdCardNumber.MaxInputLength = 15
        Me.IdCardNumber.MinimumWidth = 70
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        '
        'RecordDate
        '
        Me.RecordDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "dd/MM/yyyy"
        Me.RecordDate.DefaultCellStyle = DataGridViewCellStyle6
        Me.RecordDate.HeaderText = "Date"
        Me.RecordDate.MaxInputLength = 15
        Me.RecordDate.MinimumWidth = 70
        Me.RecordDate.Name = "RecordDate"
        Me.RecordDate.ReadOnly = True
        '
        'Approved
        '
        Me.Approved.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Approved.DefaultCellStyle = DataGridViewCellStyle7
        Me.Approved.FillWeight = 300.0!
        Me.Approved.HeaderText = "Approved"
        Me.Approved.MaxInputLength = 150
        Me.Approved.MinimumWidth = 80
        Me.Approved.Name = "Approved"
        Me.Approved.ReadOnly = True
        '
        'PaidBy
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PaidBy.DefaultCellStyle = DataGridViewCellStyle8
        Me.PaidBy.HeaderText = "PaidBy"
        Me.PaidBy.MinimumWidth = 100
        Me.PaidBy.Name = "PaidBy"
        Me.PaidBy.ReadOnly = True
        Me.PaidBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Amounts
        '
        Me.Amounts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "0.000"
        DataGridViewCellStyle9.NullValue = "0000"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle9
        Me.Amounts.HeaderText = "Amounts"
        Me.Amounts.MaxInputLength = 10
        Me.Amounts.MinimumWidth = 80
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        Me.Amounts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnDelete)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.btnCancel)
        Me.GroupBox3.Controls.Add(Me.btnEdit)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnNew)
        Me.GroupBox3.Controls.Add(Me.btnSearch)
        Me.GroupBox3.Location = New System.Drawing.Point(915, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(107, 381)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDelete.BackColor = System.Drawing.Color.Green
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(6, 38)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(95, 40)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete_F12"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button1.BackColor = System.Drawing.Color.Green
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(6, 198)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Text = "Edit_F8"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.BackColor = System.Drawing.Color.Green
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(6, 145)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel_ESC"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEdit.BackColor = System.Drawing.Color.Green
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(6, 196)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(95, 40)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit_F8"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.BackColor = System.Drawing.Color.Green
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(6, 294)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 40)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save_F10"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNew.BackColor = System.Drawing.Color.Green
        Me.btnNew.ForeColor = System.Drawing.Color.White
        Me.btnNew.Location = New System.Drawing.Point(6, 246)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(95, 40)
        Me.btnNew.TabIndex = 0
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "New_F9"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSearch.BackColor = System.Drawing.Color.Green
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(6, 90)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(95, 40)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "Search_F6"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'BackgroundWorkerStaffImage
        '
        '
        'BackgroundWorkerDoc
        '
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 50
        '
        'TimerLoadForm
        '
        '
        'AdvanceApprovalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(1034, 462)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1050, 500)
        Me.Name = "AdvanceApprovalForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advance Entry Form"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDocument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvRecordList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdvanceAmount As System.Windows.Forms.TextBox
    Friend WithEvents dtpAdvanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDocument As System.Windows.Forms.PictureBox
    Friend WithEvents dgvRecordList As System.Windows.Forms.DataGridView
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIdCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxStaffImage As System.Windows.Forms.PictureBox
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblAllSerial As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerDoc As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerWait As System.Windows.Forms.Timer
    Friend WithEvents lblTotalHold As System.Windows.Forms.Label
    Friend WithEvents lblTotalGave As System.Windows.Forms.Label
    Friend WithEvents lblTotalTook As System.Windows.Forms.Label
    Friend WithEvents lblTrnsectionQty As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPaidBy As System.Windows.Forms.ComboBox
    Friend WithEvents IdCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approved As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaidBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllRecords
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllRecords))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.txtPassportNumber = New System.Windows.Forms.TextBox()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.lblCopyObject = New System.Windows.Forms.Label()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.lblExporttoExcel = New System.Windows.Forms.Label()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatuslblRows = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatuslblRowsQty = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DgvList = New System.Windows.Forms.DataGridView()
        Me.LN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateOfBirth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Related = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FingerId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Groups = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportExpiryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JoinDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdExpiryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Present = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AboutUs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Age = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.TimerImgShow = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.ComboBoxGroup)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtIdCardNumber)
        Me.Panel1.Controls.Add(Me.txtPassportNumber)
        Me.Panel1.Controls.Add(Me.txtEmployeeName)
        Me.Panel1.Controls.Add(Me.ComboBoxPresent)
        Me.Panel1.Controls.Add(Me.PictureBoxStaffImage)
        Me.Panel1.Controls.Add(Me.lblCopyObject)
        Me.Panel1.Controls.Add(Me.ComboBoxCountry)
        Me.Panel1.Controls.Add(Me.lblExporttoExcel)
        Me.Panel1.Controls.Add(Me.ComboBoxSubGroup)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnClearFilter)
        Me.Panel1.Controls.Add(Me.btnFilter)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1146, 103)
        Me.Panel1.TabIndex = 1
        '
        'ComboBoxGroup
        '
        Me.ComboBoxGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGroup.DropDownHeight = 250
        Me.ComboBoxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGroup.DropDownWidth = 250
        Me.ComboBoxGroup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGroup.FormattingEnabled = True
        Me.ComboBoxGroup.IntegralHeight = False
        Me.ComboBoxGroup.Location = New System.Drawing.Point(85, 17)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.ComboBoxGroup.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxGroup.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(30, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Group :"
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtIdCardNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdCardNumber.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdCardNumber.Location = New System.Drawing.Point(427, 69)
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.Size = New System.Drawing.Size(154, 23)
        Me.txtIdCardNumber.TabIndex = 4
        '
        'txtPassportNumber
        '
        Me.txtPassportNumber.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassportNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassportNumber.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassportNumber.Location = New System.Drawing.Point(427, 43)
        Me.txtPassportNumber.Name = "txtPassportNumber"
        Me.txtPassportNumber.Size = New System.Drawing.Size(154, 23)
        Me.txtPassportNumber.TabIndex = 3
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtEmployeeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmployeeName.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeName.Location = New System.Drawing.Point(427, 17)
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.Size = New System.Drawing.Size(153, 23)
        Me.txtEmployeeName.TabIndex = 0
        '
        'ComboBoxPresent
        '
        Me.ComboBoxPresent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxPresent.DropDownHeight = 200
        Me.ComboBoxPresent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPresent.DropDownWidth = 200
        Me.ComboBoxPresent.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPresent.FormattingEnabled = True
        Me.ComboBoxPresent.IntegralHeight = False
        Me.ComboBoxPresent.Items.AddRange(New Object() {"Active", "Vacation", "Transfer", "Sick", "Cancel", "Escapee"})
        Me.ComboBoxPresent.Location = New System.Drawing.Point(670, 17)
        Me.ComboBoxPresent.Name = "ComboBoxPresent"
        Me.ComboBoxPresent.Size = New System.Drawing.Size(154, 23)
        Me.ComboBoxPresent.TabIndex = 5
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(1050, 17)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(82, 83)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 8
        Me.PictureBoxStaffImage.TabStop = False
        '
        'lblCopyObject
        '
        Me.lblCopyObject.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCopyObject.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblCopyObject.ForeColor = System.Drawing.Color.White
        Me.lblCopyObject.Location = New System.Drawing.Point(716, 47)
        Me.lblCopyObject.Name = "lblCopyObject"
        Me.lblCopyObject.Size = New System.Drawing.Size(110, 39)
        Me.lblCopyObject.TabIndex = 7
        Me.lblCopyObject.Text = "Copy Object"
        Me.lblCopyObject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxCountry.DropDownHeight = 200
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.DropDownWidth = 200
        Me.ComboBoxCountry.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.IntegralHeight = False
        Me.ComboBoxCountry.Location = New System.Drawing.Point(85, 69)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxCountry.TabIndex = 2
        '
        'lblExporttoExcel
        '
        Me.lblExporttoExcel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblExporttoExcel.BackColor = System.Drawing.Color.Green
        Me.lblExporttoExcel.ForeColor = System.Drawing.Color.White
        Me.lblExporttoExcel.Location = New System.Drawing.Point(603, 47)
        Me.lblExporttoExcel.Name = "lblExporttoExcel"
        Me.lblExporttoExcel.Size = New System.Drawing.Size(110, 39)
        Me.lblExporttoExcel.TabIndex = 6
        Me.lblExporttoExcel.Text = "Export to Excel"
        Me.lblExporttoExcel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxSubGroup
        '
        Me.ComboBoxSubGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSubGroup.DropDownHeight = 200
        Me.ComboBoxSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSubGroup.DropDownWidth = 200
        Me.ComboBoxSubGroup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSubGroup.FormattingEnabled = True
        Me.ComboBoxSubGroup.IntegralHeight = False
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(85, 43)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxSubGroup.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Country :"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Sub Group :"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(607, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Present :"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(340, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ID Card No. :"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(331, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Passport No. :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(376, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Name :"
        '
        'btnClearFilter
        '
        Me.btnClearFilter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClearFilter.BackColor = System.Drawing.Color.White
        Me.btnClearFilter.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearFilter.Location = New System.Drawing.Point(844, 23)
        Me.btnClearFilter.Name = "btnClearFilter"
        Me.btnClearFilter.Size = New System.Drawing.Size(83, 54)
        Me.btnClearFilter.TabIndex = 8
        Me.btnClearFilter.Text = "Clear"
        Me.btnClearFilter.UseVisualStyleBackColor = False
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFilter.BackColor = System.Drawing.Color.White
        Me.btnFilter.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.Location = New System.Drawing.Point(944, 23)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(83, 54)
        Me.btnFilter.TabIndex = 9
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.StatusStrip1)
        Me.Panel2.Controls.Add(Me.DgvList)
        Me.Panel2.Location = New System.Drawing.Point(12, 121)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1146, 399)
        Me.Panel2.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatuslblRows, Me.ToolStripStatuslblRowsQty})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 377)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1146, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatuslblRows
        '
        Me.ToolStripStatuslblRows.Name = "ToolStripStatuslblRows"
        Me.ToolStripStatuslblRows.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatuslblRows.Text = "Rows : "
        '
        'ToolStripStatuslblRowsQty
        '
        Me.ToolStripStatuslblRowsQty.Name = "ToolStripStatuslblRowsQty"
        Me.ToolStripStatuslblRowsQty.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatuslblRowsQty.Text = "0"
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        Me.DgvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LN, Me.EmployeeName, Me.DateOfBirth, Me.MobileNumber, Me.Address, Me.Nationality, Me.Gender, Me.Related, Me.FingerId, Me.Groups, Me.SubGroup, Me.PassportNo, Me.PassportExpiryDate, Me.JoinDate, Me.Grade, Me.IdCardNo, Me.IdExpiryDate, Me.Present, Me.AboutUs, Me.Age})
        Me.DgvList.Location = New System.Drawing.Point(0, 0)
        Me.DgvList.MultiSelect = False
        Me.DgvList.Name = "DgvList"
        Me.DgvList.ReadOnly = True
        Me.DgvList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DgvList.RowHeadersVisible = False
        Me.DgvList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvList.Size = New System.Drawing.Size(1146, 374)
        Me.DgvList.TabIndex = 0
        '
        'LN
        '
        Me.LN.HeaderText = "ID"
        Me.LN.MinimumWidth = 50
        Me.LN.Name = "LN"
        Me.LN.ReadOnly = True
        Me.LN.Width = 60
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.MinimumWidth = 200
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'DateOfBirth
        '
        Me.DateOfBirth.HeaderText = "DateOfBirth"
        Me.DateOfBirth.MinimumWidth = 100
        Me.DateOfBirth.Name = "DateOfBirth"
        Me.DateOfBirth.ReadOnly = True
        Me.DateOfBirth.Width = 110
        '
        'MobileNumber
        '
        Me.MobileNumber.HeaderText = "MobileNumber"
        Me.MobileNumber.MaxInputLength = 15
        Me.MobileNumber.MinimumWidth = 140
        Me.MobileNumber.Name = "MobileNumber"
        Me.MobileNumber.ReadOnly = True
        Me.MobileNumber.Width = 150
        '
        'Address
        '
        Me.Address.HeaderText = "Address"
        Me.Address.MinimumWidth = 100
        Me.Address.Name = "Address"
        Me.Address.ReadOnly = True
        Me.Address.Width = 200
        '
        'Nationality
        '
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        '
        'Gender
        '
        Me.Gender.HeaderText = "Gender"
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        '
        'Related
        '
        Me.Related.HeaderText = "Related"
        Me.Related.Name = "Related"
        Me.Related.ReadOnly = True
        '
        'FingerId
        '
        Me.FingerId.HeaderText = "FingerId"
        Me.FingerId.Name = "FingerId"
        Me.FingerId.ReadOnly = True
        '
        'Groups
        '
        Me.Groups.HeaderText = "Groups"
        Me.Groups.MinimumWidth = 120
        Me.Groups.Name = "Groups"
        Me.Groups.ReadOnly = True
        Me.Groups.Width = 120
        '
        'SubGroup
        '
        Me.SubGroup.HeaderText = "SubGroup"
        Me.SubGroup.MinimumWidth = 120
        Me.SubGroup.Name = "SubGroup"
        Me.SubGroup.ReadOnly = True
        Me.SubGroup.Width = 200
        '
        'PassportNo
        '
        Me.PassportNo.HeaderText = "Passport Number"
        Me.PassportNo.MinimumWidth = 100
        Me.PassportNo.Name = "PassportNo"
        Me.PassportNo.ReadOnly = True
        Me.PassportNo.Width = 120
        '
        'PassportExpiryDate
        '
        Me.PassportExpiryDate.HeaderText = "Passport Expiry"
        Me.PassportExpiryDate.MinimumWidth = 100
        Me.PassportExpiryDate.Name = "PassportExpiryDate"
        Me.PassportExpiryDate.ReadOnly = True
        Me.PassportExpiryDate.Width = 110
        '
        'JoinDate
        '
        Me.JoinDate.HeaderText = "Join Date"
        Me.JoinDate.MinimumWidth = 100
        Me.JoinDate.Name = "JoinDate"
        Me.JoinDate.ReadOnly = True
        Me.JoinDate.Width = 110
        '
        'Grade
        '
        Me.Grade.HeaderText = "Grade_Position"
        Me.Grade.MinimumWidth = 70
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.Width = 80
        '
        'IdCardNo
        '
        Me.IdCardNo.HeaderText = "ID Card Number"
        Me.IdCardNo.MinimumWidth = 100
        Me.IdCardNo.Name = "IdCardNo"
        Me.IdCardNo.ReadOnly = True
        Me.IdCardNo.Width = 120
        '
        'IdExpiryDate
        '
        Me.IdExpiryDate.HeaderText = "ID Expiry Date"
        Me.IdExpiryDate.MinimumWidth = 100
        Me.IdExpiryDate.Name = "IdExpiryDate"
        Me.IdExpiryDate.ReadOnly = True
        Me.IdExpiryDate.Width = 110
        '
        'Present
        '
        Me.Present.HeaderText = "Present"
        Me.Present.Name = "Present"
        Me.Present.ReadOnly = True
        '
        'AboutUs
        '
        Me.AboutUs.HeaderText = "AboutUs"
        Me.AboutUs.Name = "AboutUs"
        Me.AboutUs.ReadOnly = True
        '
        'Age
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Age.DefaultCellStyle = DataGridViewCellStyle3
        Me.Age.HeaderText = "Age"
        Me.Age.MinimumWidth = 100
        Me.Age.Name = "Age"
        Me.Age.ReadOnly = True
        '
        'TimerImgShow
        '
        Me.TimerImgShow.Interval = 50
        '
        'AllRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1170, 532)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1186, 570)
        Me.Name = "AllRecords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "All Staff Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnFilter As Button
    Friend WithEvents DgvList As DataGridView
    Friend WithEvents txtIdCardNumber As TextBox
    Friend WithEvents txtPassportNumber As TextBox
    Friend WithEvents txtEmployeeName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnClearFilter As Button
    Friend WithEvents ComboBoxSubGroup As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblExporttoExcel As Label
    Friend WithEvents ComboBoxCountry As ComboBox
    Friend WithEvents lblCopyObject As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatuslblRows As ToolStripStatusLabel
    Friend WithEvents ToolStripStatuslblRowsQty As ToolStripStatusLabel
    Friend WithEvents PictureBoxStaffImage As PictureBox
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerImgShow As Timer
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboBoxPresent As ComboBox
    Friend WithEvents LN As DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents DateOfBirth As DataGridViewTextBoxColumn
    Friend WithEvents MobileNumber As DataGridViewTextBoxColumn
    Friend WithEvents Address As DataGridViewTextBoxColumn
    Friend WithEvents Nationality As DataGridViewTextBoxColumn
    Friend WithEvents Gender As DataGridViewTextBoxColumn
    Friend WithEvents Related As DataGridViewTextBoxColumn
    Friend WithEvents FingerId As DataGridViewTextBoxColumn
    Friend WithEvents Groups As DataGridViewTextBoxColumn
    Friend WithEvents SubGroup As DataGridViewTextBoxColumn
    Friend WithEvents PassportNo As DataGridViewTextBoxColumn
    Friend WithEvents PassportExpiryDate As DataGridViewTextBoxColumn
    Friend WithEvents JoinDate As DataGridViewTextBoxColumn
    Friend WithEvents Grade As DataGridViewTextBoxColumn
    Friend WithEvents IdCardNo As DataGridViewTextBoxColumn
    Friend WithEvents IdExpiryDate As DataGridViewTextBoxColumn
    Friend WithEvents Present As DataGridViewTextBoxColumn
    Friend WithEvents AboutUs As DataGridViewTextBoxColumn
    Friend WithEvents Age As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxGroup As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TimerLoadForm As Timer
End Class

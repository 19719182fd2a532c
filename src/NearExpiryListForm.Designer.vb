<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NearExpiryListForm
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NearExpiryListForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnPrintOutPassportList = New System.Windows.Forms.Button()
        Me.lblPassportRecordQty = New System.Windows.Forms.Label()
        Me.btnPassportListExportExcel = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrintOutIdList = New System.Windows.Forms.Button()
        Me.btnIdListExportExcel = New System.Windows.Forms.Button()
        Me.lblIdRecordQty = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewPassport = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HaveDaysP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PresentStaff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewIdCard = New System.Windows.Forms.DataGridView()
        Me.LN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpiryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HaveDaysI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Present = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelPrinterSettings = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxEscapee = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTransfer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCancel = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVacation = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSick = New System.Windows.Forms.CheckBox()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtPassportDays = New System.Windows.Forms.TextBox()
        Me.txtIdDays = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PrintDialogSetup = New System.Windows.Forms.PrintDialog()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridViewPassport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridViewIdCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Honeydew
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(997, 568)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.btnPrintOutPassportList)
        Me.Panel2.Controls.Add(Me.lblPassportRecordQty)
        Me.Panel2.Controls.Add(Me.btnPassportListExportExcel)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(6, 530)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(985, 29)
        Me.Panel2.TabIndex = 1
        '
        'btnPrintOutPassportList
        '
        Me.btnPrintOutPassportList.BackColor = System.Drawing.Color.FloralWhite
        Me.btnPrintOutPassportList.Location = New System.Drawing.Point(307, 3)
        Me.btnPrintOutPassportList.Name = "btnPrintOutPassportList"
        Me.btnPrintOutPassportList.Size = New System.Drawing.Size(140, 23)
        Me.btnPrintOutPassportList.TabIndex = 1
        Me.btnPrintOutPassportList.Text = "Print Out"
        Me.btnPrintOutPassportList.UseVisualStyleBackColor = False
        '
        'lblPassportRecordQty
        '
        Me.lblPassportRecordQty.AutoSize = True
        Me.lblPassportRecordQty.Location = New System.Drawing.Point(102, 8)
        Me.lblPassportRecordQty.Name = "lblPassportRecordQty"
        Me.lblPassportRecordQty.Size = New System.Drawing.Size(13, 13)
        Me.lblPassportRecordQty.TabIndex = 0
        Me.lblPassportRecordQty.Text = "0"
        '
        'btnPassportListExportExcel
        '
        Me.btnPassportListExportExcel.BackColor = System.Drawing.Color.FloralWhite
        Me.btnPassportListExportExcel.Location = New System.Drawing.Point(148, 3)
        Me.btnPassportListExportExcel.Name = "btnPassportListExportExcel"
        Me.btnPassportListExportExcel.Size = New System.Drawing.Size(140, 23)
        Me.btnPassportListExportExcel.TabIndex = 1
        Me.btnPassportListExportExcel.Text = "Export to Excel"
        Me.btnPassportListExportExcel.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Total Quantity :"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btnPrintOutIdList)
        Me.Panel1.Controls.Add(Me.btnIdListExportExcel)
        Me.Panel1.Controls.Add(Me.lblIdRecordQty)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(6, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 29)
        Me.Panel1.TabIndex = 1
        '
        'btnPrintOutIdList
        '
        Me.btnPrintOutIdList.BackColor = System.Drawing.Color.FloralWhite
        Me.btnPrintOutIdList.Location = New System.Drawing.Point(307, 3)
        Me.btnPrintOutIdList.Name = "btnPrintOutIdList"
        Me.btnPrintOutIdList.Size = New System.Drawing.Size(140, 23)
        Me.btnPrintOutIdList.TabIndex = 1
        Me.btnPrintOutIdList.Text = "Print Out"
        Me.btnPrintOutIdList.UseVisualStyleBackColor = False
        '
        'btnIdListExportExcel
        '
        Me.btnIdListExportExcel.BackColor = System.Drawing.Color.FloralWhite
        Me.btnIdListExportExcel.Location = New System.Drawing.Point(148, 3)
        Me.btnIdListExportExcel.Name = "btnIdListExportExcel"
        Me.btnIdListExportExcel.Size = New System.Drawing.Size(140, 23)
        Me.btnIdListExportExcel.TabIndex = 1
        Me.btnIdListExportExcel.Text = "Export to Excel"
        Me.btnIdListExportExcel.UseVisualStyleBackColor = False
        '
        'lblIdRecordQty
        '
        Me.lblIdRecordQty.AutoSize = True
        Me.lblIdRecordQty.Location = New System.Drawing.Point(102, 8)
        Me.lblIdRecordQty.Name = "lblIdRecordQty"
        Me.lblIdRecordQty.Size = New System.Drawing.Size(13, 13)
        Me.lblIdRecordQty.TabIndex = 0
        Me.lblIdRecordQty.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Total Quantity :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.DataGridViewPassport)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 332)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(985, 192)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passport Records"
        '
        'DataGridViewPassport
        '
        Me.DataGridViewPassport.AllowUserToAddRows = False
        Me.DataGridViewPassport.AllowUserToDeleteRows = False
        Me.DataGridViewPassport.AllowUserToResizeColumns = False
        Me.DataGridViewPassport.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewPassport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewPassport.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewPassport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewPassport.ColumnHeadersHeight = 25
        Me.DataGridViewPassport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewPassport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.PassportNumber, Me.DataGridViewTextBoxColumn4, Me.HaveDaysP, Me.PresentStaff})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewPassport.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewPassport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewPassport.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewPassport.MultiSelect = False
        Me.DataGridViewPassport.Name = "DataGridViewPassport"
        Me.DataGridViewPassport.ReadOnly = True
        Me.DataGridViewPassport.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewPassport.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewPassport.RowHeadersVisible = False
        Me.DataGridViewPassport.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.DataGridViewPassport.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewPassport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewPassport.Size = New System.Drawing.Size(979, 173)
        Me.DataGridViewPassport.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.HeaderText = "LN"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "EmployeeName"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 300
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'PassportNumber
        '
        Me.PassportNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PassportNumber.DefaultCellStyle = DataGridViewCellStyle3
        Me.PassportNumber.HeaderText = "PassportNumber"
        Me.PassportNumber.MinimumWidth = 160
        Me.PassportNumber.Name = "PassportNumber"
        Me.PassportNumber.ReadOnly = True
        Me.PassportNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "ExpiryDate"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 140
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HaveDaysP
        '
        Me.HaveDaysP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.HaveDaysP.HeaderText = "HaveDays"
        Me.HaveDaysP.MinimumWidth = 85
        Me.HaveDaysP.Name = "HaveDaysP"
        Me.HaveDaysP.ReadOnly = True
        Me.HaveDaysP.Width = 162
        '
        'PresentStaff
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PresentStaff.DefaultCellStyle = DataGridViewCellStyle5
        Me.PresentStaff.HeaderText = "Present"
        Me.PresentStaff.Name = "PresentStaff"
        Me.PresentStaff.ReadOnly = True
        Me.PresentStaff.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.DataGridViewIdCard)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(985, 192)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ID Card Records"
        '
        'DataGridViewIdCard
        '
        Me.DataGridViewIdCard.AllowUserToAddRows = False
        Me.DataGridViewIdCard.AllowUserToDeleteRows = False
        Me.DataGridViewIdCard.AllowUserToResizeColumns = False
        Me.DataGridViewIdCard.AllowUserToResizeRows = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewIdCard.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewIdCard.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewIdCard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewIdCard.ColumnHeadersHeight = 25
        Me.DataGridViewIdCard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewIdCard.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LN, Me.EmployeeName, Me.IdCardNumber, Me.ExpiryDate, Me.HaveDaysI, Me.Present})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewIdCard.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewIdCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewIdCard.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewIdCard.MultiSelect = False
        Me.DataGridViewIdCard.Name = "DataGridViewIdCard"
        Me.DataGridViewIdCard.ReadOnly = True
        Me.DataGridViewIdCard.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 12.0!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewIdCard.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewIdCard.RowHeadersVisible = False
        Me.DataGridViewIdCard.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.DataGridViewIdCard.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewIdCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewIdCard.Size = New System.Drawing.Size(979, 173)
        Me.DataGridViewIdCard.TabIndex = 0
        '
        'LN
        '
        Me.LN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.LN.HeaderText = "LN"
        Me.LN.MinimumWidth = 80
        Me.LN.Name = "LN"
        Me.LN.ReadOnly = True
        Me.LN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LN.Width = 80
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "EmployeeName"
        Me.EmployeeName.MinimumWidth = 300
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'IdCardNumber
        '
        Me.IdCardNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle11
        Me.IdCardNumber.HeaderText = "IdCardNumber"
        Me.IdCardNumber.MinimumWidth = 160
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        Me.IdCardNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ExpiryDate
        '
        Me.ExpiryDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ExpiryDate.DefaultCellStyle = DataGridViewCellStyle12
        Me.ExpiryDate.HeaderText = "ExpiryDate"
        Me.ExpiryDate.MinimumWidth = 140
        Me.ExpiryDate.Name = "ExpiryDate"
        Me.ExpiryDate.ReadOnly = True
        Me.ExpiryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HaveDaysI
        '
        Me.HaveDaysI.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.HaveDaysI.HeaderText = "HaveDays"
        Me.HaveDaysI.MinimumWidth = 85
        Me.HaveDaysI.Name = "HaveDaysI"
        Me.HaveDaysI.ReadOnly = True
        Me.HaveDaysI.Width = 162
        '
        'Present
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Present.DefaultCellStyle = DataGridViewCellStyle13
        Me.Present.HeaderText = "Present"
        Me.Present.Name = "Present"
        Me.Present.ReadOnly = True
        Me.Present.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.LinkLabelPrinterSettings)
        Me.GroupBox2.Controls.Add(Me.CheckBoxEscapee)
        Me.GroupBox2.Controls.Add(Me.CheckBoxTransfer)
        Me.GroupBox2.Controls.Add(Me.CheckBoxCancel)
        Me.GroupBox2.Controls.Add(Me.CheckBoxVacation)
        Me.GroupBox2.Controls.Add(Me.CheckBoxSick)
        Me.GroupBox2.Controls.Add(Me.CheckBoxActive)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btnFilter)
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.txtPassportDays)
        Me.GroupBox2.Controls.Add(Me.txtIdDays)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(985, 83)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Option "
        '
        'LinkLabelPrinterSettings
        '
        Me.LinkLabelPrinterSettings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabelPrinterSettings.AutoSize = True
        Me.LinkLabelPrinterSettings.Font = New System.Drawing.Font("Agency FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelPrinterSettings.Location = New System.Drawing.Point(617, 37)
        Me.LinkLabelPrinterSettings.Name = "LinkLabelPrinterSettings"
        Me.LinkLabelPrinterSettings.Size = New System.Drawing.Size(111, 20)
        Me.LinkLabelPrinterSettings.TabIndex = 20
        Me.LinkLabelPrinterSettings.TabStop = True
        Me.LinkLabelPrinterSettings.Text = "Change Printer Settings"
        '
        'CheckBoxEscapee
        '
        Me.CheckBoxEscapee.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxEscapee.AutoSize = True
        Me.CheckBoxEscapee.Location = New System.Drawing.Point(534, 55)
        Me.CheckBoxEscapee.Name = "CheckBoxEscapee"
        Me.CheckBoxEscapee.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxEscapee.TabIndex = 19
        Me.CheckBoxEscapee.Text = "Escapee"
        Me.CheckBoxEscapee.UseVisualStyleBackColor = True
        '
        'CheckBoxTransfer
        '
        Me.CheckBoxTransfer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxTransfer.AutoSize = True
        Me.CheckBoxTransfer.Location = New System.Drawing.Point(463, 29)
        Me.CheckBoxTransfer.Name = "CheckBoxTransfer"
        Me.CheckBoxTransfer.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxTransfer.TabIndex = 19
        Me.CheckBoxTransfer.Text = "Transfer"
        Me.CheckBoxTransfer.UseVisualStyleBackColor = True
        '
        'CheckBoxCancel
        '
        Me.CheckBoxCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxCancel.AutoSize = True
        Me.CheckBoxCancel.Location = New System.Drawing.Point(534, 30)
        Me.CheckBoxCancel.Name = "CheckBoxCancel"
        Me.CheckBoxCancel.Size = New System.Drawing.Size(59, 17)
        Me.CheckBoxCancel.TabIndex = 19
        Me.CheckBoxCancel.Text = "Cancel"
        Me.CheckBoxCancel.UseVisualStyleBackColor = True
        '
        'CheckBoxVacation
        '
        Me.CheckBoxVacation.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxVacation.AutoSize = True
        Me.CheckBoxVacation.Location = New System.Drawing.Point(389, 55)
        Me.CheckBoxVacation.Name = "CheckBoxVacation"
        Me.CheckBoxVacation.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxVacation.TabIndex = 19
        Me.CheckBoxVacation.Text = "Vacation"
        Me.CheckBoxVacation.UseVisualStyleBackColor = True
        '
        'CheckBoxSick
        '
        Me.CheckBoxSick.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxSick.AutoSize = True
        Me.CheckBoxSick.Location = New System.Drawing.Point(463, 55)
        Me.CheckBoxSick.Name = "CheckBoxSick"
        Me.CheckBoxSick.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxSick.TabIndex = 19
        Me.CheckBoxSick.Text = "Sick"
        Me.CheckBoxSick.UseVisualStyleBackColor = True
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Location = New System.Drawing.Point(389, 29)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxActive.TabIndex = 19
        Me.CheckBoxActive.Text = "Active"
        Me.CheckBoxActive.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(401, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(179, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Only checked button status is visible"
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFilter.BackColor = System.Drawing.Color.White
        Me.btnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.btnFilter.Location = New System.Drawing.Point(867, 19)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(110, 47)
        Me.btnFilter.TabIndex = 4
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackColor = System.Drawing.Color.White
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.btnClear.Location = New System.Drawing.Point(751, 19)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(110, 47)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "Clear Filter"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'txtPassportDays
        '
        Me.txtPassportDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassportDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtPassportDays.ForeColor = System.Drawing.Color.Blue
        Me.txtPassportDays.Location = New System.Drawing.Point(153, 52)
        Me.txtPassportDays.Name = "txtPassportDays"
        Me.txtPassportDays.Size = New System.Drawing.Size(90, 25)
        Me.txtPassportDays.TabIndex = 2
        Me.txtPassportDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIdDays
        '
        Me.txtIdDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtIdDays.ForeColor = System.Drawing.Color.Blue
        Me.txtIdDays.Location = New System.Drawing.Point(153, 21)
        Me.txtIdDays.Name = "txtIdDays"
        Me.txtIdDays.Size = New System.Drawing.Size(90, 25)
        Me.txtIdDays.TabIndex = 2
        Me.txtIdDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label10.Location = New System.Drawing.Point(54, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Passport Left :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label2.Location = New System.Drawing.Point(249, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Days Expiry On"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label1.Location = New System.Drawing.Point(249, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Days Expiry On"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.Location = New System.Drawing.Point(63, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "ID Card Left :"
        '
        'PrintDialogSetup
        '
        Me.PrintDialogSetup.UseEXDialog = True
        '
        'NearExpiryListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1021, 592)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1037, 630)
        Me.Name = "NearExpiryListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Near Expiry List"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridViewPassport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridViewIdCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIdDays As System.Windows.Forms.TextBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblIdRecordQty As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPassportRecordQty As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrintOutPassportList As System.Windows.Forms.Button
    Friend WithEvents btnPassportListExportExcel As System.Windows.Forms.Button
    Friend WithEvents btnPrintOutIdList As System.Windows.Forms.Button
    Friend WithEvents btnIdListExportExcel As System.Windows.Forms.Button
    Friend WithEvents DataGridViewIdCard As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewPassport As System.Windows.Forms.DataGridView
    Friend WithEvents txtPassportDays As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTransfer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVacation As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEscapee As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCancel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSick As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabelPrinterSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents PrintDialogSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PassportNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HaveDaysP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PresentStaff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpiryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HaveDaysI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Present As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
End Class

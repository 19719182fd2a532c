<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BioStaffDetailsPrint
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LinkLabelPrinterSettings = New System.Windows.Forms.LinkLabel()
        Me.ProgressBarPrintStatus = New System.Windows.Forms.ProgressBar()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGraded = New System.Windows.Forms.ComboBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DgvList = New System.Windows.Forms.DataGridView()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Groups = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Present = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintDialogIdCard = New System.Windows.Forms.PrintDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatuslblRows = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatuslblRowsQty = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintPreviewControlPd = New System.Windows.Forms.PrintPreviewControl()
        Me.btnRefreshPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOtherCharges = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAdvanceDetails = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSalaryDetails = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStaffDetails = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxPrinter = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSingleDouble = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkLabelPrinterSettings
        '
        Me.LinkLabelPrinterSettings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabelPrinterSettings.AutoSize = True
        Me.LinkLabelPrinterSettings.LinkColor = System.Drawing.Color.Lime
        Me.LinkLabelPrinterSettings.Location = New System.Drawing.Point(657, 89)
        Me.LinkLabelPrinterSettings.Name = "LinkLabelPrinterSettings"
        Me.LinkLabelPrinterSettings.Size = New System.Drawing.Size(78, 13)
        Me.LinkLabelPrinterSettings.TabIndex = 37
        Me.LinkLabelPrinterSettings.TabStop = True
        Me.LinkLabelPrinterSettings.Text = "Printer Settings"
        '
        'ProgressBarPrintStatus
        '
        Me.ProgressBarPrintStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarPrintStatus.Location = New System.Drawing.Point(3, 122)
        Me.ProgressBarPrintStatus.Name = "ProgressBarPrintStatus"
        Me.ProgressBarPrintStatus.Size = New System.Drawing.Size(1178, 8)
        Me.ProgressBarPrintStatus.TabIndex = 36
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"MALE", "FEMALE", "NULL"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(93, 63)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxGender.TabIndex = 28
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(93, 33)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxCountry.TabIndex = 27
        '
        'ComboBoxPresent
        '
        Me.ComboBoxPresent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxPresent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPresent.FormattingEnabled = True
        Me.ComboBoxPresent.Items.AddRange(New Object() {"Active", "Vacation", "Transfer", "Sick", "Cancel", "Escapee"})
        Me.ComboBoxPresent.Location = New System.Drawing.Point(349, 34)
        Me.ComboBoxPresent.Name = "ComboBoxPresent"
        Me.ComboBoxPresent.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxPresent.TabIndex = 30
        '
        'ComboBoxSubGroup
        '
        Me.ComboBoxSubGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSubGroup.DropDownHeight = 100
        Me.ComboBoxSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSubGroup.DropDownWidth = 100
        Me.ComboBoxSubGroup.FormattingEnabled = True
        Me.ComboBoxSubGroup.IntegralHeight = False
        Me.ComboBoxSubGroup.ItemHeight = 13
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(93, 92)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxSubGroup.TabIndex = 29
        '
        'ComboBoxGraded
        '
        Me.ComboBoxGraded.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGraded.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGraded.FormattingEnabled = True
        Me.ComboBoxGraded.Items.AddRange(New Object() {"NULL", "A+", "B+", "C+"})
        Me.ComboBoxGraded.Location = New System.Drawing.Point(526, 34)
        Me.ComboBoxGraded.Name = "ComboBoxGraded"
        Me.ComboBoxGraded.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxGraded.TabIndex = 31
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRetrieve.BackColor = System.Drawing.Color.Azure
        Me.btnRetrieve.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnRetrieve.ForeColor = System.Drawing.Color.Black
        Me.btnRetrieve.Location = New System.Drawing.Point(480, 67)
        Me.btnRetrieve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(164, 39)
        Me.btnRetrieve.TabIndex = 35
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = False
        '
        'btnClearFilter
        '
        Me.btnClearFilter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClearFilter.BackColor = System.Drawing.Color.Azure
        Me.btnClearFilter.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnClearFilter.ForeColor = System.Drawing.Color.Black
        Me.btnClearFilter.Location = New System.Drawing.Point(302, 67)
        Me.btnClearFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearFilter.Name = "btnClearFilter"
        Me.btnClearFilter.Size = New System.Drawing.Size(165, 39)
        Me.btnClearFilter.TabIndex = 35
        Me.btnClearFilter.Text = "Clear Filter"
        Me.btnClearFilter.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label17.Location = New System.Drawing.Point(47, 66)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Gender :"
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.DgvList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DgvList.BackgroundColor = System.Drawing.SystemColors.HotTrack
        Me.DgvList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeName, Me.Nationality, Me.Gender, Me.Groups, Me.SubGroup, Me.PassportNo, Me.Grade, Me.IdCardNo, Me.Present})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvList.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgvList.Location = New System.Drawing.Point(3, 134)
        Me.DgvList.MultiSelect = False
        Me.DgvList.Name = "DgvList"
        Me.DgvList.ReadOnly = True
        Me.DgvList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvList.RowHeadersVisible = False
        Me.DgvList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.DgvList.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvList.Size = New System.Drawing.Size(930, 353)
        Me.DgvList.TabIndex = 15
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.MinimumWidth = 180
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Nationality
        '
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        Me.Nationality.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Gender
        '
        Me.Gender.HeaderText = "Gender"
        Me.Gender.MinimumWidth = 25
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        Me.Gender.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gender.Width = 50
        '
        'Groups
        '
        Me.Groups.HeaderText = "Groups"
        Me.Groups.MinimumWidth = 100
        Me.Groups.Name = "Groups"
        Me.Groups.ReadOnly = True
        Me.Groups.Width = 130
        '
        'SubGroup
        '
        Me.SubGroup.HeaderText = "SubGroup"
        Me.SubGroup.MinimumWidth = 100
        Me.SubGroup.Name = "SubGroup"
        Me.SubGroup.ReadOnly = True
        Me.SubGroup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SubGroup.Width = 130
        '
        'PassportNo
        '
        Me.PassportNo.HeaderText = "Passport Number"
        Me.PassportNo.MinimumWidth = 100
        Me.PassportNo.Name = "PassportNo"
        Me.PassportNo.ReadOnly = True
        Me.PassportNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PassportNo.Width = 120
        '
        'Grade
        '
        Me.Grade.HeaderText = "Grade"
        Me.Grade.MinimumWidth = 35
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Grade.Width = 40
        '
        'IdCardNo
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNo.DefaultCellStyle = DataGridViewCellStyle6
        Me.IdCardNo.FillWeight = 80.0!
        Me.IdCardNo.HeaderText = "ID Card"
        Me.IdCardNo.MinimumWidth = 80
        Me.IdCardNo.Name = "IdCardNo"
        Me.IdCardNo.ReadOnly = True
        Me.IdCardNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdCardNo.Width = 80
        '
        'Present
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Present.DefaultCellStyle = DataGridViewCellStyle7
        Me.Present.FillWeight = 80.0!
        Me.Present.HeaderText = "Present"
        Me.Present.MinimumWidth = 80
        Me.Present.Name = "Present"
        Me.Present.ReadOnly = True
        Me.Present.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Present.Width = 80
        '
        'PrintDialogIdCard
        '
        Me.PrintDialogIdCard.UseEXDialog = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label1.Location = New System.Drawing.Point(33, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Nationality :"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label5.Location = New System.Drawing.Point(299, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Present : "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label3.Location = New System.Drawing.Point(477, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Graded : "
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label4.Location = New System.Drawing.Point(34, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "SubGroup :"
        '
        'ToolStripStatuslblRows
        '
        Me.ToolStripStatuslblRows.Name = "ToolStripStatuslblRows"
        Me.ToolStripStatuslblRows.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatuslblRows.Text = "Rows : "
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatuslblRows, Me.ToolStripStatuslblRowsQty})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 490)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1184, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatuslblRowsQty
        '
        Me.ToolStripStatuslblRowsQty.Name = "ToolStripStatuslblRowsQty"
        Me.ToolStripStatuslblRowsQty.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatuslblRowsQty.Text = "0"
        '
        'PrintPreviewControlPd
        '
        Me.PrintPreviewControlPd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControlPd.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PrintPreviewControlPd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintPreviewControlPd.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PrintPreviewControlPd.Location = New System.Drawing.Point(940, 134)
        Me.PrintPreviewControlPd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PrintPreviewControlPd.Name = "PrintPreviewControlPd"
        Me.PrintPreviewControlPd.Size = New System.Drawing.Size(241, 353)
        Me.PrintPreviewControlPd.TabIndex = 14
        '
        'btnRefreshPreview
        '
        Me.btnRefreshPreview.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRefreshPreview.BackColor = System.Drawing.Color.AntiqueWhite
        Me.btnRefreshPreview.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.btnRefreshPreview.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshPreview.Location = New System.Drawing.Point(1028, 30)
        Me.btnRefreshPreview.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshPreview.Name = "btnRefreshPreview"
        Me.btnRefreshPreview.Size = New System.Drawing.Size(143, 40)
        Me.btnRefreshPreview.TabIndex = 15
        Me.btnRefreshPreview.Text = "Preview"
        Me.btnRefreshPreview.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrint.BackColor = System.Drawing.Color.Aqua
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(1028, 75)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(143, 40)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "Start_Printing"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxOtherCharges)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAdvanceDetails)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSalaryDetails)
        Me.GroupBox1.Controls.Add(Me.CheckBoxStaffDetails)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrinter)
        Me.GroupBox1.Controls.Add(Me.LinkLabelPrinterSettings)
        Me.GroupBox1.Controls.Add(Me.ProgressBarPrintStatus)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSingleDouble)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGender)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPresent)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubGroup)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGraded)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.btnClearFilter)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.btnRefreshPreview)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 133)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxOtherCharges
        '
        Me.CheckBoxOtherCharges.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxOtherCharges.AutoSize = True
        Me.CheckBoxOtherCharges.Checked = True
        Me.CheckBoxOtherCharges.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxOtherCharges.ForeColor = System.Drawing.Color.Lime
        Me.CheckBoxOtherCharges.Location = New System.Drawing.Point(913, 92)
        Me.CheckBoxOtherCharges.Name = "CheckBoxOtherCharges"
        Me.CheckBoxOtherCharges.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxOtherCharges.TabIndex = 42
        Me.CheckBoxOtherCharges.Text = "Other Charges"
        Me.CheckBoxOtherCharges.UseVisualStyleBackColor = True
        '
        'CheckBoxAdvanceDetails
        '
        Me.CheckBoxAdvanceDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxAdvanceDetails.AutoSize = True
        Me.CheckBoxAdvanceDetails.Checked = True
        Me.CheckBoxAdvanceDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAdvanceDetails.ForeColor = System.Drawing.Color.Lime
        Me.CheckBoxAdvanceDetails.Location = New System.Drawing.Point(913, 74)
        Me.CheckBoxAdvanceDetails.Name = "CheckBoxAdvanceDetails"
        Me.CheckBoxAdvanceDetails.Size = New System.Drawing.Size(104, 17)
        Me.CheckBoxAdvanceDetails.TabIndex = 42
        Me.CheckBoxAdvanceDetails.Text = "Advance Details"
        Me.CheckBoxAdvanceDetails.UseVisualStyleBackColor = True
        '
        'CheckBoxSalaryDetails
        '
        Me.CheckBoxSalaryDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxSalaryDetails.AutoSize = True
        Me.CheckBoxSalaryDetails.Checked = True
        Me.CheckBoxSalaryDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSalaryDetails.ForeColor = System.Drawing.Color.Lime
        Me.CheckBoxSalaryDetails.Location = New System.Drawing.Point(913, 55)
        Me.CheckBoxSalaryDetails.Name = "CheckBoxSalaryDetails"
        Me.CheckBoxSalaryDetails.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxSalaryDetails.TabIndex = 42
        Me.CheckBoxSalaryDetails.Text = "Salary Details"
        Me.CheckBoxSalaryDetails.UseVisualStyleBackColor = True
        '
        'CheckBoxStaffDetails
        '
        Me.CheckBoxStaffDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxStaffDetails.AutoSize = True
        Me.CheckBoxStaffDetails.Checked = True
        Me.CheckBoxStaffDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxStaffDetails.ForeColor = System.Drawing.Color.Lime
        Me.CheckBoxStaffDetails.Location = New System.Drawing.Point(913, 35)
        Me.CheckBoxStaffDetails.Name = "CheckBoxStaffDetails"
        Me.CheckBoxStaffDetails.Size = New System.Drawing.Size(83, 17)
        Me.CheckBoxStaffDetails.TabIndex = 42
        Me.CheckBoxStaffDetails.Text = "Staff Details"
        Me.CheckBoxStaffDetails.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label2.Location = New System.Drawing.Point(748, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 14)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Printer"
        '
        'ComboBoxPrinter
        '
        Me.ComboBoxPrinter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinter.FormattingEnabled = True
        Me.ComboBoxPrinter.Location = New System.Drawing.Point(655, 58)
        Me.ComboBoxPrinter.Name = "ComboBoxPrinter"
        Me.ComboBoxPrinter.Size = New System.Drawing.Size(229, 21)
        Me.ComboBoxPrinter.TabIndex = 40
        '
        'ComboBoxSingleDouble
        '
        Me.ComboBoxSingleDouble.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSingleDouble.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSingleDouble.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBoxSingleDouble.FormattingEnabled = True
        Me.ComboBoxSingleDouble.Items.AddRange(New Object() {"Single", "Double"})
        Me.ComboBoxSingleDouble.Location = New System.Drawing.Point(807, 85)
        Me.ComboBoxSingleDouble.Name = "ComboBoxSingleDouble"
        Me.ComboBoxSingleDouble.Size = New System.Drawing.Size(78, 24)
        Me.ComboBoxSingleDouble.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label16.Location = New System.Drawing.Point(745, 90)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 14)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Print Side :"
        '
        'BioStaffDetailsPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1184, 512)
        Me.Controls.Add(Me.DgvList)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PrintPreviewControlPd)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimumSize = New System.Drawing.Size(1200, 550)
        Me.Name = "BioStaffDetailsPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff Details Print"
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabelPrinterSettings As LinkLabel
    Friend WithEvents ProgressBarPrintStatus As ProgressBar
    Friend WithEvents ComboBoxGender As ComboBox
    Friend WithEvents ComboBoxCountry As ComboBox
    Friend WithEvents ComboBoxPresent As ComboBox
    Friend WithEvents ComboBoxSubGroup As ComboBox
    Friend WithEvents ComboBoxGraded As ComboBox
    Friend WithEvents btnRetrieve As Button
    Friend WithEvents btnClearFilter As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents DgvList As DataGridView
    Friend WithEvents PrintDialogIdCard As PrintDialog
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents ToolStripStatuslblRows As ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatuslblRowsQty As ToolStripStatusLabel
    Friend WithEvents PrintPreviewControlPd As PrintPreviewControl
    Friend WithEvents btnRefreshPreview As Button
    Friend WithEvents btnPrint As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents Nationality As DataGridViewTextBoxColumn
    Friend WithEvents Gender As DataGridViewTextBoxColumn
    Friend WithEvents Groups As DataGridViewTextBoxColumn
    Friend WithEvents SubGroup As DataGridViewTextBoxColumn
    Friend WithEvents PassportNo As DataGridViewTextBoxColumn
    Friend WithEvents Grade As DataGridViewTextBoxColumn
    Friend WithEvents IdCardNo As DataGridViewTextBoxColumn
    Friend WithEvents Present As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBoxPrinter As ComboBox
    Friend WithEvents ComboBoxSingleDouble As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBoxOtherCharges As CheckBox
    Friend WithEvents CheckBoxAdvanceDetails As CheckBox
    Friend WithEvents CheckBoxSalaryDetails As CheckBox
    Friend WithEvents CheckBoxStaffDetails As CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintIdCardImages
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownTopMarging = New System.Windows.Forms.NumericUpDown()
        Me.LinkLabelPrinterSettings = New System.Windows.Forms.LinkLabel()
        Me.ProgressBarPrintStatus = New System.Windows.Forms.ProgressBar()
        Me.ComboBoxSingleDouble = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGraded = New System.Windows.Forms.ComboBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBoxCenterMarging = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Labelcopys = New System.Windows.Forms.Label()
        Me.txtPaperQty = New System.Windows.Forms.NumericUpDown()
        Me.txtSinglePageQuantity = New System.Windows.Forms.NumericUpDown()
        Me.btnRefreshPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PrintPreviewControlPd = New System.Windows.Forms.PrintPreviewControl()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatuslblRows = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatuslblRowsQty = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDialogIdCard = New System.Windows.Forms.PrintDialog()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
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
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownTopMarging, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSinglePageQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownTopMarging)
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
        Me.GroupBox1.Controls.Add(Me.CheckBoxCenterMarging)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Labelcopys)
        Me.GroupBox1.Controls.Add(Me.txtPaperQty)
        Me.GroupBox1.Controls.Add(Me.txtSinglePageQuantity)
        Me.GroupBox1.Controls.Add(Me.btnRefreshPreview)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(840, 15)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 14)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Top Marging"
        '
        'NumericUpDownTopMarging
        '
        Me.NumericUpDownTopMarging.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDownTopMarging.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.NumericUpDownTopMarging.Location = New System.Drawing.Point(834, 32)
        Me.NumericUpDownTopMarging.Name = "NumericUpDownTopMarging"
        Me.NumericUpDownTopMarging.Size = New System.Drawing.Size(80, 26)
        Me.NumericUpDownTopMarging.TabIndex = 38
        '
        'LinkLabelPrinterSettings
        '
        Me.LinkLabelPrinterSettings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabelPrinterSettings.AutoSize = True
        Me.LinkLabelPrinterSettings.Location = New System.Drawing.Point(750, 63)
        Me.LinkLabelPrinterSettings.Name = "LinkLabelPrinterSettings"
        Me.LinkLabelPrinterSettings.Size = New System.Drawing.Size(78, 13)
        Me.LinkLabelPrinterSettings.TabIndex = 37
        Me.LinkLabelPrinterSettings.TabStop = True
        Me.LinkLabelPrinterSettings.Text = "Printer Settings"
        '
        'ProgressBarPrintStatus
        '
        Me.ProgressBarPrintStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarPrintStatus.Location = New System.Drawing.Point(3, 114)
        Me.ProgressBarPrintStatus.Name = "ProgressBarPrintStatus"
        Me.ProgressBarPrintStatus.Size = New System.Drawing.Size(1178, 8)
        Me.ProgressBarPrintStatus.TabIndex = 36
        '
        'ComboBoxSingleDouble
        '
        Me.ComboBoxSingleDouble.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSingleDouble.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSingleDouble.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBoxSingleDouble.FormattingEnabled = True
        Me.ComboBoxSingleDouble.Items.AddRange(New Object() {"Single", "Double"})
        Me.ComboBoxSingleDouble.Location = New System.Drawing.Point(750, 32)
        Me.ComboBoxSingleDouble.Name = "ComboBoxSingleDouble"
        Me.ComboBoxSingleDouble.Size = New System.Drawing.Size(78, 24)
        Me.ComboBoxSingleDouble.TabIndex = 21
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"MALE", "FEMALE", "NULL"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(87, 48)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxGender.TabIndex = 28
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(87, 18)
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
        Me.ComboBoxPresent.Location = New System.Drawing.Point(343, 19)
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
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(87, 77)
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
        Me.ComboBoxGraded.Location = New System.Drawing.Point(520, 19)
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
        Me.btnRetrieve.Location = New System.Drawing.Point(474, 52)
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
        Me.btnClearFilter.Location = New System.Drawing.Point(296, 52)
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
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(41, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Gender :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(27, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Nationality :"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(293, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Present : "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(471, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Graded : "
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(28, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "SubGroup :"
        '
        'CheckBoxCenterMarging
        '
        Me.CheckBoxCenterMarging.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxCenterMarging.AutoSize = True
        Me.CheckBoxCenterMarging.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCenterMarging.ForeColor = System.Drawing.Color.Lime
        Me.CheckBoxCenterMarging.Location = New System.Drawing.Point(750, 86)
        Me.CheckBoxCenterMarging.Name = "CheckBoxCenterMarging"
        Me.CheckBoxCenterMarging.Size = New System.Drawing.Size(97, 19)
        Me.CheckBoxCenterMarging.TabIndex = 22
        Me.CheckBoxCenterMarging.Text = "Center Marging"
        Me.CheckBoxCenterMarging.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label16.Location = New System.Drawing.Point(764, 15)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 14)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Print Side"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(1036, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 14)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Page Qty"
        '
        'Labelcopys
        '
        Me.Labelcopys.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Labelcopys.AutoSize = True
        Me.Labelcopys.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Labelcopys.Location = New System.Drawing.Point(936, 14)
        Me.Labelcopys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelcopys.Name = "Labelcopys"
        Me.Labelcopys.Size = New System.Drawing.Size(52, 14)
        Me.Labelcopys.TabIndex = 19
        Me.Labelcopys.Text = "Docu.Qty"
        '
        'txtPaperQty
        '
        Me.txtPaperQty.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPaperQty.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPaperQty.Location = New System.Drawing.Point(1018, 32)
        Me.txtPaperQty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPaperQty.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPaperQty.Name = "txtPaperQty"
        Me.txtPaperQty.Size = New System.Drawing.Size(89, 26)
        Me.txtPaperQty.TabIndex = 16
        Me.txtPaperQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPaperQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtSinglePageQuantity
        '
        Me.txtSinglePageQuantity.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSinglePageQuantity.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtSinglePageQuantity.Location = New System.Drawing.Point(921, 32)
        Me.txtSinglePageQuantity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSinglePageQuantity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSinglePageQuantity.Name = "txtSinglePageQuantity"
        Me.txtSinglePageQuantity.Size = New System.Drawing.Size(89, 26)
        Me.txtSinglePageQuantity.TabIndex = 17
        Me.txtSinglePageQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSinglePageQuantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnRefreshPreview
        '
        Me.btnRefreshPreview.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRefreshPreview.BackColor = System.Drawing.Color.AntiqueWhite
        Me.btnRefreshPreview.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.btnRefreshPreview.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshPreview.Location = New System.Drawing.Point(849, 68)
        Me.btnRefreshPreview.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshPreview.Name = "btnRefreshPreview"
        Me.btnRefreshPreview.Size = New System.Drawing.Size(110, 40)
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
        Me.btnPrint.Location = New System.Drawing.Point(964, 68)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(143, 40)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "Start_Printing"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'PrintPreviewControlPd
        '
        Me.PrintPreviewControlPd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControlPd.BackColor = System.Drawing.Color.DarkCyan
        Me.PrintPreviewControlPd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintPreviewControlPd.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PrintPreviewControlPd.Location = New System.Drawing.Point(943, 131)
        Me.PrintPreviewControlPd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PrintPreviewControlPd.Name = "PrintPreviewControlPd"
        Me.PrintPreviewControlPd.Size = New System.Drawing.Size(241, 354)
        Me.PrintPreviewControlPd.TabIndex = 10
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatuslblRows, Me.ToolStripStatuslblRowsQty})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 490)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1184, 22)
        Me.StatusStrip1.TabIndex = 2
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
        'PrintDialogIdCard
        '
        Me.PrintDialogIdCard.UseEXDialog = True
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.DgvList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DgvList.BackgroundColor = System.Drawing.Color.DarkCyan
        Me.DgvList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeName, Me.Nationality, Me.Gender, Me.Groups, Me.SubGroup, Me.PassportNo, Me.Grade, Me.IdCardNo, Me.Present})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvList.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvList.Location = New System.Drawing.Point(6, 131)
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
        Me.DgvList.Size = New System.Drawing.Size(930, 354)
        Me.DgvList.TabIndex = 11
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
        Me.IdCardNo.HeaderText = "ID Card Number"
        Me.IdCardNo.MinimumWidth = 100
        Me.IdCardNo.Name = "IdCardNo"
        Me.IdCardNo.ReadOnly = True
        Me.IdCardNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdCardNo.Width = 120
        '
        'Present
        '
        Me.Present.HeaderText = "Present"
        Me.Present.Name = "Present"
        Me.Present.ReadOnly = True
        Me.Present.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrintIdCardImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.ClientSize = New System.Drawing.Size(1184, 512)
        Me.Controls.Add(Me.DgvList)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PrintPreviewControlPd)
        Me.MinimumSize = New System.Drawing.Size(1200, 550)
        Me.Name = "PrintIdCardImages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Employee Ids"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownTopMarging, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSinglePageQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatuslblRows As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatuslblRowsQty As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintPreviewControlPd As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ComboBoxSingleDouble As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Labelcopys As System.Windows.Forms.Label
    Friend WithEvents txtPaperQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSinglePageQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRefreshPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents CheckBoxCenterMarging As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDialogIdCard As System.Windows.Forms.PrintDialog
    Friend WithEvents ComboBoxGender As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPresent As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxGraded As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents btnClearFilter As System.Windows.Forms.Button
    Friend WithEvents ProgressBarPrintStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents DgvList As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabelPrinterSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents NumericUpDownTopMarging As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nationality As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Groups As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PassportNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCardNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Present As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

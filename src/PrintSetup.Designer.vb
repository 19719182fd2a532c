<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintSetup))
        Me.PrintPreviewControlPd = New System.Windows.Forms.PrintPreviewControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxBlack = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCenterMarging = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSingleDouble = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxDocumentName = New System.Windows.Forms.ComboBox()
        Me.btnSaveMarging = New System.Windows.Forms.Button()
        Me.btnRefreshPreview = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRight = New System.Windows.Forms.TextBox()
        Me.txtTop = New System.Windows.Forms.TextBox()
        Me.txtBottom = New System.Windows.Forms.TextBox()
        Me.txtLeft = New System.Windows.Forms.TextBox()
        Me.LinkLabelChangeSize = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelPrinterProperty = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Labelcopys = New System.Windows.Forms.Label()
        Me.txtPaperQty = New System.Windows.Forms.NumericUpDown()
        Me.txtSinglePageQuantity = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxOrientation = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPaperSize = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.ComboBoxPrintersNameS = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TrackBarZoom = New System.Windows.Forms.TrackBar()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRefreshShowTime = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialogSetup = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSinglePageQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintPreviewControlPd
        '
        Me.PrintPreviewControlPd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControlPd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintPreviewControlPd.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PrintPreviewControlPd.Location = New System.Drawing.Point(7, 14)
        Me.PrintPreviewControlPd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PrintPreviewControlPd.Name = "PrintPreviewControlPd"
        Me.PrintPreviewControlPd.Size = New System.Drawing.Size(650, 473)
        Me.PrintPreviewControlPd.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CheckBoxBlack)
        Me.GroupBox1.Controls.Add(Me.CheckBoxCenterMarging)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSingleDouble)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDocumentName)
        Me.GroupBox1.Controls.Add(Me.btnSaveMarging)
        Me.GroupBox1.Controls.Add(Me.btnRefreshPreview)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtRight)
        Me.GroupBox1.Controls.Add(Me.txtTop)
        Me.GroupBox1.Controls.Add(Me.txtBottom)
        Me.GroupBox1.Controls.Add(Me.txtLeft)
        Me.GroupBox1.Controls.Add(Me.LinkLabelChangeSize)
        Me.GroupBox1.Controls.Add(Me.LinkLabelPrinterProperty)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Labelcopys)
        Me.GroupBox1.Controls.Add(Me.txtPaperQty)
        Me.GroupBox1.Controls.Add(Me.txtSinglePageQuantity)
        Me.GroupBox1.Controls.Add(Me.ComboBoxOrientation)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPaperSize)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrintersNameS)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(311, 547)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxBlack
        '
        Me.CheckBoxBlack.AutoSize = True
        Me.CheckBoxBlack.Location = New System.Drawing.Point(185, 340)
        Me.CheckBoxBlack.Name = "CheckBoxBlack"
        Me.CheckBoxBlack.Size = New System.Drawing.Size(66, 22)
        Me.CheckBoxBlack.TabIndex = 16
        Me.CheckBoxBlack.Text = "Black"
        Me.CheckBoxBlack.UseVisualStyleBackColor = True
        '
        'CheckBoxCenterMarging
        '
        Me.CheckBoxCenterMarging.AutoSize = True
        Me.CheckBoxCenterMarging.Location = New System.Drawing.Point(31, 340)
        Me.CheckBoxCenterMarging.Name = "CheckBoxCenterMarging"
        Me.CheckBoxCenterMarging.Size = New System.Drawing.Size(135, 22)
        Me.CheckBoxCenterMarging.TabIndex = 15
        Me.CheckBoxCenterMarging.Text = "Center Marging"
        Me.CheckBoxCenterMarging.UseVisualStyleBackColor = True
        '
        'ComboBoxSingleDouble
        '
        Me.ComboBoxSingleDouble.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSingleDouble.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBoxSingleDouble.FormattingEnabled = True
        Me.ComboBoxSingleDouble.Items.AddRange(New Object() {"Single", "Double"})
        Me.ComboBoxSingleDouble.Location = New System.Drawing.Point(239, 101)
        Me.ComboBoxSingleDouble.Name = "ComboBoxSingleDouble"
        Me.ComboBoxSingleDouble.Size = New System.Drawing.Size(65, 24)
        Me.ComboBoxSingleDouble.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label16.Location = New System.Drawing.Point(250, 82)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 14)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "< Print >"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(128, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Print Document Name"
        '
        'ComboBoxDocumentName
        '
        Me.ComboBoxDocumentName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBoxDocumentName.Enabled = False
        Me.ComboBoxDocumentName.FormattingEnabled = True
        Me.ComboBoxDocumentName.Items.AddRange(New Object() {"Staff Image", "ID Card Front Image", "ID Card Back Image", "Passport Front Image", "Passport Back Image", "Other Image"})
        Me.ComboBoxDocumentName.Location = New System.Drawing.Point(119, 35)
        Me.ComboBoxDocumentName.Name = "ComboBoxDocumentName"
        Me.ComboBoxDocumentName.Size = New System.Drawing.Size(182, 26)
        Me.ComboBoxDocumentName.TabIndex = 11
        '
        'btnSaveMarging
        '
        Me.btnSaveMarging.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnSaveMarging.Location = New System.Drawing.Point(218, 447)
        Me.btnSaveMarging.Name = "btnSaveMarging"
        Me.btnSaveMarging.Size = New System.Drawing.Size(71, 40)
        Me.btnSaveMarging.TabIndex = 10
        Me.btnSaveMarging.Text = "Save Marging"
        Me.btnSaveMarging.UseVisualStyleBackColor = True
        '
        'btnRefreshPreview
        '
        Me.btnRefreshPreview.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.btnRefreshPreview.Location = New System.Drawing.Point(7, 518)
        Me.btnRefreshPreview.Name = "btnRefreshPreview"
        Me.btnRefreshPreview.Size = New System.Drawing.Size(298, 23)
        Me.btnRefreshPreview.TabIndex = 9
        Me.btnRefreshPreview.Text = "Refresh Preview"
        Me.btnRefreshPreview.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline)
        Me.Label10.Location = New System.Drawing.Point(110, 388)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Marging"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(9, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(298, 18)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "----------------------------------------------------------"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label14.Location = New System.Drawing.Point(156, 466)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 14)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Right"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label13.Location = New System.Drawing.Point(60, 466)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 14)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Top"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label12.Location = New System.Drawing.Point(153, 419)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 14)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Bottom"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label11.Location = New System.Drawing.Point(63, 419)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 14)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Left"
        '
        'txtRight
        '
        Me.txtRight.Location = New System.Drawing.Point(131, 483)
        Me.txtRight.MaxLength = 8
        Me.txtRight.Name = "txtRight"
        Me.txtRight.Size = New System.Drawing.Size(81, 26)
        Me.txtRight.TabIndex = 6
        '
        'txtTop
        '
        Me.txtTop.Location = New System.Drawing.Point(31, 483)
        Me.txtTop.MaxLength = 8
        Me.txtTop.Name = "txtTop"
        Me.txtTop.Size = New System.Drawing.Size(81, 26)
        Me.txtTop.TabIndex = 6
        '
        'txtBottom
        '
        Me.txtBottom.Location = New System.Drawing.Point(131, 436)
        Me.txtBottom.MaxLength = 8
        Me.txtBottom.Name = "txtBottom"
        Me.txtBottom.Size = New System.Drawing.Size(81, 26)
        Me.txtBottom.TabIndex = 6
        '
        'txtLeft
        '
        Me.txtLeft.Location = New System.Drawing.Point(31, 436)
        Me.txtLeft.MaxLength = 8
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.Size = New System.Drawing.Size(81, 26)
        Me.txtLeft.TabIndex = 6
        '
        'LinkLabelChangeSize
        '
        Me.LinkLabelChangeSize.AutoSize = True
        Me.LinkLabelChangeSize.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.LinkLabelChangeSize.Location = New System.Drawing.Point(10, 180)
        Me.LinkLabelChangeSize.Name = "LinkLabelChangeSize"
        Me.LinkLabelChangeSize.Size = New System.Drawing.Size(119, 14)
        Me.LinkLabelChangeSize.TabIndex = 5
        Me.LinkLabelChangeSize.TabStop = True
        Me.LinkLabelChangeSize.Text = "Change Document Size"
        '
        'LinkLabelPrinterProperty
        '
        Me.LinkLabelPrinterProperty.AutoSize = True
        Me.LinkLabelPrinterProperty.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.LinkLabelPrinterProperty.Location = New System.Drawing.Point(225, 180)
        Me.LinkLabelPrinterProperty.Name = "LinkLabelPrinterProperty"
        Me.LinkLabelPrinterProperty.Size = New System.Drawing.Size(82, 14)
        Me.LinkLabelPrinterProperty.TabIndex = 5
        Me.LinkLabelPrinterProperty.TabStop = True
        Me.LinkLabelPrinterProperty.Text = "Printer Property"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(29, 265)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 18)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Landscape Orientation"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(29, 206)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 18)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Paper Size"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(29, 131)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Printer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(119, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(188, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "------------------------------------"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(182, 82)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Page Qty"
        '
        'Labelcopys
        '
        Me.Labelcopys.AutoSize = True
        Me.Labelcopys.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Labelcopys.Location = New System.Drawing.Point(120, 82)
        Me.Labelcopys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Labelcopys.Name = "Labelcopys"
        Me.Labelcopys.Size = New System.Drawing.Size(52, 14)
        Me.Labelcopys.TabIndex = 3
        Me.Labelcopys.Text = "Docu.Qty"
        '
        'txtPaperQty
        '
        Me.txtPaperQty.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPaperQty.Location = New System.Drawing.Point(179, 101)
        Me.txtPaperQty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPaperQty.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPaperQty.Name = "txtPaperQty"
        Me.txtPaperQty.Size = New System.Drawing.Size(56, 26)
        Me.txtPaperQty.TabIndex = 2
        Me.txtPaperQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPaperQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtSinglePageQuantity
        '
        Me.txtSinglePageQuantity.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtSinglePageQuantity.Location = New System.Drawing.Point(119, 101)
        Me.txtSinglePageQuantity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSinglePageQuantity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSinglePageQuantity.Name = "txtSinglePageQuantity"
        Me.txtSinglePageQuantity.Size = New System.Drawing.Size(56, 26)
        Me.txtSinglePageQuantity.TabIndex = 2
        Me.txtSinglePageQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSinglePageQuantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBoxOrientation
        '
        Me.ComboBoxOrientation.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ComboBoxOrientation.DropDownHeight = 60
        Me.ComboBoxOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOrientation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxOrientation.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ComboBoxOrientation.ForeColor = System.Drawing.Color.White
        Me.ComboBoxOrientation.FormattingEnabled = True
        Me.ComboBoxOrientation.IntegralHeight = False
        Me.ComboBoxOrientation.Items.AddRange(New Object() {"Portrait Orientation", "Landscape Orientation"})
        Me.ComboBoxOrientation.Location = New System.Drawing.Point(8, 284)
        Me.ComboBoxOrientation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxOrientation.Name = "ComboBoxOrientation"
        Me.ComboBoxOrientation.Size = New System.Drawing.Size(298, 26)
        Me.ComboBoxOrientation.TabIndex = 0
        '
        'ComboBoxPaperSize
        '
        Me.ComboBoxPaperSize.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ComboBoxPaperSize.DropDownHeight = 100
        Me.ComboBoxPaperSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaperSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPaperSize.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.ComboBoxPaperSize.ForeColor = System.Drawing.Color.White
        Me.ComboBoxPaperSize.FormattingEnabled = True
        Me.ComboBoxPaperSize.IntegralHeight = False
        Me.ComboBoxPaperSize.ItemHeight = 20
        Me.ComboBoxPaperSize.Location = New System.Drawing.Point(8, 227)
        Me.ComboBoxPaperSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxPaperSize.Name = "ComboBoxPaperSize"
        Me.ComboBoxPaperSize.Size = New System.Drawing.Size(298, 28)
        Me.ComboBoxPaperSize.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.AliceBlue
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(9, 29)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 84)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'ComboBoxPrintersNameS
        '
        Me.ComboBoxPrintersNameS.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ComboBoxPrintersNameS.DropDownHeight = 80
        Me.ComboBoxPrintersNameS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrintersNameS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPrintersNameS.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ComboBoxPrintersNameS.ForeColor = System.Drawing.Color.White
        Me.ComboBoxPrintersNameS.FormattingEnabled = True
        Me.ComboBoxPrintersNameS.IntegralHeight = False
        Me.ComboBoxPrintersNameS.Location = New System.Drawing.Point(8, 148)
        Me.ComboBoxPrintersNameS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxPrintersNameS.Name = "ComboBoxPrintersNameS"
        Me.ComboBoxPrintersNameS.Size = New System.Drawing.Size(298, 26)
        Me.ComboBoxPrintersNameS.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TrackBarZoom)
        Me.GroupBox2.Controls.Add(Me.PrintPreviewControlPd)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(664, 535)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'TrackBarZoom
        '
        Me.TrackBarZoom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TrackBarZoom.Location = New System.Drawing.Point(3, 487)
        Me.TrackBarZoom.Minimum = 1
        Me.TrackBarZoom.Name = "TrackBarZoom"
        Me.TrackBarZoom.Size = New System.Drawing.Size(658, 45)
        Me.TrackBarZoom.TabIndex = 1
        Me.TrackBarZoom.Value = 1
        '
        'TimerLoadForm
        '
        Me.TimerLoadForm.Interval = 1000
        '
        'TimerRefreshShowTime
        '
        Me.TimerRefreshShowTime.Interval = 250
        '
        'PrintDialogSetup
        '
        Me.PrintDialogSetup.UseEXDialog = True
        '
        'PrintSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 547)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(900, 585)
        Me.Name = "PrintSetup"
        Me.Text = "Print Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSinglePageQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintPreviewControlPd As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelcopys As System.Windows.Forms.Label
    Friend WithEvents txtSinglePageQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPrintersNameS As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelPrinterProperty As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRight As System.Windows.Forms.TextBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents txtBottom As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRefreshPreview As System.Windows.Forms.Button
    Friend WithEvents btnSaveMarging As System.Windows.Forms.Button
    Friend WithEvents ComboBoxDocumentName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelChangeSize As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPaperQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSingleDouble As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxCenterMarging As System.Windows.Forms.CheckBox
    Friend WithEvents TimerRefreshShowTime As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxBlack As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBarZoom As System.Windows.Forms.TrackBar
    Friend WithEvents PrintDialogSetup As System.Windows.Forms.PrintDialog
End Class

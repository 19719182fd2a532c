<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayRolls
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PayRolls))
        Me.btnExportToExcel = New System.Windows.Forms.Button()
        Me.btnCopyData = New System.Windows.Forms.Button()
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
        Me.lblTotalRows = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnPrintOut = New System.Windows.Forms.Button()
        Me.ComboBoxPrinterList = New System.Windows.Forms.ComboBox()
        Me.btnRetreive = New System.Windows.Forms.Button()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.ComboBoxPaidBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.dgvSlipShow = New System.Windows.Forms.DataGridView()
        Me.Serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Img = New System.Windows.Forms.DataGridViewImageColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WorkOf = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.TimerBgWork = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerDoc = New System.ComponentModel.BackgroundWorker()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrintPreviewDialogDetails = New System.Windows.Forms.PrintPreviewDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvSlipShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExportToExcel
        '
        Me.btnExportToExcel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnExportToExcel.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnExportToExcel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExportToExcel.ForeColor = System.Drawing.Color.Yellow
        Me.btnExportToExcel.Location = New System.Drawing.Point(135, 16)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        Me.btnExportToExcel.Size = New System.Drawing.Size(98, 23)
        Me.btnExportToExcel.TabIndex = 37
        Me.btnExportToExcel.Text = "Export"
        Me.btnExportToExcel.UseVisualStyleBackColor = False
        '
        'btnCopyData
        '
        Me.btnCopyData.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCopyData.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnCopyData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCopyData.ForeColor = System.Drawing.Color.Yellow
        Me.btnCopyData.Location = New System.Drawing.Point(31, 16)
        Me.btnCopyData.Name = "btnCopyData"
        Me.btnCopyData.Size = New System.Drawing.Size(98, 23)
        Me.btnCopyData.TabIndex = 37
        Me.btnCopyData.Text = "Copy Data"
        Me.btnCopyData.UseVisualStyleBackColor = False
        '
        'lblOthChrCutAmt
        '
        Me.lblOthChrCutAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblOthChrCutAmt.AutoSize = True
        Me.lblOthChrCutAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblOthChrCutAmt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblOthChrCutAmt.Location = New System.Drawing.Point(1073, 18)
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
        Me.lblAdvCutAmt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblAdvCutAmt.Location = New System.Drawing.Point(892, 18)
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
        Me.lblSubTotalAmt.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblSubTotalAmt.Location = New System.Drawing.Point(717, 18)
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
        Me.lblCardPaid.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblCardPaid.Location = New System.Drawing.Point(570, 18)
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
        Me.lblCashPaid.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblCashPaid.Location = New System.Drawing.Point(440, 18)
        Me.lblCashPaid.Name = "lblCashPaid"
        Me.lblCashPaid.Size = New System.Drawing.Size(43, 15)
        Me.lblCashPaid.TabIndex = 2
        Me.lblCashPaid.Text = "0.000"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(950, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "OtherCharge Deducted :"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(788, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Advance Deducted :"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(643, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Total Amount :"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(512, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Card Paid :"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(381, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Cash Paid :"
        '
        'lblTotalRows
        '
        Me.lblTotalRows.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalRows.AutoSize = True
        Me.lblTotalRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblTotalRows.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblTotalRows.Location = New System.Drawing.Point(317, 19)
        Me.lblTotalRows.Name = "lblTotalRows"
        Me.lblTotalRows.Size = New System.Drawing.Size(15, 15)
        Me.lblTotalRows.TabIndex = 2
        Me.lblTotalRows.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(274, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Rows :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnPrintOut)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrinterList)
        Me.GroupBox1.Controls.Add(Me.btnRetreive)
        Me.GroupBox1.Controls.Add(Me.dtpMonthYear)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPaidBy)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGroup)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIdCard)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1234, 123)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Algerian", 20.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label8.Location = New System.Drawing.Point(3, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1228, 30)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Payroll"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(938, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Printer :"
        '
        'btnPrintOut
        '
        Me.btnPrintOut.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrintOut.Location = New System.Drawing.Point(1153, 47)
        Me.btnPrintOut.Name = "btnPrintOut"
        Me.btnPrintOut.Size = New System.Drawing.Size(55, 23)
        Me.btnPrintOut.TabIndex = 35
        Me.btnPrintOut.Text = "Print"
        Me.btnPrintOut.UseVisualStyleBackColor = True
        '
        'ComboBoxPrinterList
        '
        Me.ComboBoxPrinterList.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ComboBoxPrinterList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinterList.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.ComboBoxPrinterList.FormattingEnabled = True
        Me.ComboBoxPrinterList.Location = New System.Drawing.Point(982, 48)
        Me.ComboBoxPrinterList.Name = "ComboBoxPrinterList"
        Me.ComboBoxPrinterList.Size = New System.Drawing.Size(170, 23)
        Me.ComboBoxPrinterList.TabIndex = 34
        '
        'btnRetreive
        '
        Me.btnRetreive.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRetreive.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnRetreive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRetreive.Location = New System.Drawing.Point(1076, 81)
        Me.btnRetreive.Name = "btnRetreive"
        Me.btnRetreive.Size = New System.Drawing.Size(132, 35)
        Me.btnRetreive.TabIndex = 33
        Me.btnRetreive.Text = "Retrieve"
        Me.btnRetreive.UseVisualStyleBackColor = False
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(337, 55)
        Me.dtpMonthYear.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(283, 55)
        Me.dtpMonthYear.TabIndex = 28
        '
        'btnClear
        '
        Me.btnClear.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClear.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Location = New System.Drawing.Point(941, 81)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(132, 35)
        Me.btnClear.TabIndex = 31
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'ComboBoxPaidBy
        '
        Me.ComboBoxPaidBy.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ComboBoxPaidBy.DropDownHeight = 50
        Me.ComboBoxPaidBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaidBy.DropDownWidth = 108
        Me.ComboBoxPaidBy.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPaidBy.FormattingEnabled = True
        Me.ComboBoxPaidBy.IntegralHeight = False
        Me.ComboBoxPaidBy.Items.AddRange(New Object() {"CASH", "ACCOUNT"})
        Me.ComboBoxPaidBy.Location = New System.Drawing.Point(12, 93)
        Me.ComboBoxPaidBy.Name = "ComboBoxPaidBy"
        Me.ComboBoxPaidBy.Size = New System.Drawing.Size(108, 23)
        Me.ComboBoxPaidBy.TabIndex = 29
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ComboBoxCountry.DropDownHeight = 250
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.DropDownWidth = 250
        Me.ComboBoxCountry.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.IntegralHeight = False
        Me.ComboBoxCountry.Location = New System.Drawing.Point(93, 49)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxCountry.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label5.Location = New System.Drawing.Point(41, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 15)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Paid By"
        '
        'ComboBoxGroup
        '
        Me.ComboBoxGroup.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ComboBoxGroup.DropDownHeight = 250
        Me.ComboBoxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGroup.DropDownWidth = 250
        Me.ComboBoxGroup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGroup.FormattingEnabled = True
        Me.ComboBoxGroup.IntegralHeight = False
        Me.ComboBoxGroup.Location = New System.Drawing.Point(124, 93)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.ComboBoxGroup.Size = New System.Drawing.Size(208, 23)
        Me.ComboBoxGroup.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label4.Location = New System.Drawing.Point(19, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Nationality :"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Label7.Location = New System.Drawing.Point(204, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Section"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(638, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id Card Number :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(635, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Employee Name :"
        '
        'txtIdCard
        '
        Me.txtIdCard.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtIdCard.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtIdCard.Location = New System.Drawing.Point(731, 87)
        Me.txtIdCard.MaxLength = 15
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(183, 23)
        Me.txtIdCard.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtName.Location = New System.Drawing.Point(731, 49)
        Me.txtName.MaxLength = 150
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(183, 23)
        Me.txtName.TabIndex = 0
        '
        'dgvSlipShow
        '
        Me.dgvSlipShow.AllowUserToAddRows = False
        Me.dgvSlipShow.AllowUserToDeleteRows = False
        Me.dgvSlipShow.AllowUserToResizeColumns = False
        Me.dgvSlipShow.AllowUserToResizeRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        Me.dgvSlipShow.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvSlipShow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSlipShow.BackgroundColor = System.Drawing.Color.Black
        Me.dgvSlipShow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSlipShow.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSlipShow.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSlipShow.ColumnHeadersHeight = 50
        Me.dgvSlipShow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSlipShow.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Serial, Me.IdCard, Me.Img, Me.EmployeeName, Me.Nationality, Me.WorkOf, Me.BankName, Me.AccountNumber, Me.PaidBy, Me.BasicSalary, Me.Increment, Me.IncrAproved, Me.WorkDays, Me.AttSalary, Me.OverTime, Me.OverTimeRate, Me.HouseRent, Me.Transport, Me.FlexibleBenefitPlan, Me.StatutoryBonus, Me.ProvidentFunds, Me.IncomeTax, Me.InsGovernment, Me.InsEmployee, Me.TotalSalary, Me.Advance, Me.LessAdvance, Me.LessAdvBy, Me.HoldAdvance, Me.TotalOtherCharge, Me.LessOtherCharge, Me.LessOthChBy, Me.HoldOtherCharge, Me.PaidSalary})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSlipShow.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvSlipShow.GridColor = System.Drawing.Color.Green
        Me.dgvSlipShow.Location = New System.Drawing.Point(6, 16)
        Me.dgvSlipShow.MultiSelect = False
        Me.dgvSlipShow.Name = "dgvSlipShow"
        Me.dgvSlipShow.ReadOnly = True
        Me.dgvSlipShow.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvSlipShow.RowHeadersVisible = False
        Me.dgvSlipShow.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvSlipShow.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSlipShow.Size = New System.Drawing.Size(1218, 353)
        Me.dgvSlipShow.TabIndex = 0
        '
        'Serial
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = "0"
        Me.Serial.DefaultCellStyle = DataGridViewCellStyle15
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
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.NullValue = "0"
        Me.IdCard.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.NullValue = "0"
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle19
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
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.NullValue = "0"
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Nationality.DefaultCellStyle = DataGridViewCellStyle20
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.MaxInputLength = 30
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        Me.Nationality.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Nationality.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'WorkOf
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.NullValue = "0"
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WorkOf.DefaultCellStyle = DataGridViewCellStyle21
        Me.WorkOf.FillWeight = 125.0!
        Me.WorkOf.HeaderText = "WorkOf"
        Me.WorkOf.MaxInputLength = 150
        Me.WorkOf.MinimumWidth = 125
        Me.WorkOf.Name = "WorkOf"
        Me.WorkOf.ReadOnly = True
        Me.WorkOf.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WorkOf.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WorkOf.Width = 125
        '
        'BankName
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.NullValue = "0"
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BankName.DefaultCellStyle = DataGridViewCellStyle22
        Me.BankName.HeaderText = "Bank Name"
        Me.BankName.MaxInputLength = 30
        Me.BankName.Name = "BankName"
        Me.BankName.ReadOnly = True
        Me.BankName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BankName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccountNumber
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.NullValue = "0"
        Me.AccountNumber.DefaultCellStyle = DataGridViewCellStyle23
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "0"
        Me.PaidBy.DefaultCellStyle = DataGridViewCellStyle2
        Me.PaidBy.HeaderText = "Paid By"
        Me.PaidBy.MaxInputLength = 15
        Me.PaidBy.Name = "PaidBy"
        Me.PaidBy.ReadOnly = True
        Me.PaidBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PaidBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BasicSalary
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.000"
        DataGridViewCellStyle3.NullValue = "0.000"
        Me.BasicSalary.DefaultCellStyle = DataGridViewCellStyle3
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
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "0.000"
        DataGridViewCellStyle25.NullValue = "0.000"
        Me.Increment.DefaultCellStyle = DataGridViewCellStyle25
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = "0"
        Me.IncrAproved.DefaultCellStyle = DataGridViewCellStyle4
        Me.IncrAproved.HeaderText = "IncrAproved"
        Me.IncrAproved.MaxInputLength = 150
        Me.IncrAproved.Name = "IncrAproved"
        Me.IncrAproved.ReadOnly = True
        Me.IncrAproved.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IncrAproved.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'WorkDays
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "0"
        Me.WorkDays.DefaultCellStyle = DataGridViewCellStyle5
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
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0.000"
        DataGridViewCellStyle6.NullValue = "0"
        Me.AttSalary.DefaultCellStyle = DataGridViewCellStyle6
        Me.AttSalary.HeaderText = "Attendance Pay"
        Me.AttSalary.Name = "AttSalary"
        Me.AttSalary.ReadOnly = True
        Me.AttSalary.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AttSalary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OverTime
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "0"
        DataGridViewCellStyle7.NullValue = "0"
        Me.OverTime.DefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "0.000"
        DataGridViewCellStyle11.NullValue = "0.000"
        Me.OverTimeRate.DefaultCellStyle = DataGridViewCellStyle11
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "0"
        Me.HouseRent.DefaultCellStyle = DataGridViewCellStyle8
        Me.HouseRent.HeaderText = "House Rent"
        Me.HouseRent.MaxInputLength = 20
        Me.HouseRent.Name = "HouseRent"
        Me.HouseRent.ReadOnly = True
        Me.HouseRent.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HouseRent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Transport
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "0"
        Me.Transport.DefaultCellStyle = DataGridViewCellStyle9
        Me.Transport.HeaderText = "Transport"
        Me.Transport.MaxInputLength = 20
        Me.Transport.Name = "Transport"
        Me.Transport.ReadOnly = True
        Me.Transport.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Transport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FlexibleBenefitPlan
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.NullValue = "0"
        Me.FlexibleBenefitPlan.DefaultCellStyle = DataGridViewCellStyle24
        Me.FlexibleBenefitPlan.HeaderText = "Flexible BenefitPlan"
        Me.FlexibleBenefitPlan.MaxInputLength = 20
        Me.FlexibleBenefitPlan.Name = "FlexibleBenefitPlan"
        Me.FlexibleBenefitPlan.ReadOnly = True
        Me.FlexibleBenefitPlan.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FlexibleBenefitPlan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'StatutoryBonus
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.NullValue = "0"
        Me.StatutoryBonus.DefaultCellStyle = DataGridViewCellStyle16
        Me.StatutoryBonus.HeaderText = "Statutory Bonus"
        Me.StatutoryBonus.MaxInputLength = 20
        Me.StatutoryBonus.Name = "StatutoryBonus"
        Me.StatutoryBonus.ReadOnly = True
        Me.StatutoryBonus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatutoryBonus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ProvidentFunds
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.NullValue = "0"
        Me.ProvidentFunds.DefaultCellStyle = DataGridViewCellStyle26
        Me.ProvidentFunds.HeaderText = "Provident Funds"
        Me.ProvidentFunds.MaxInputLength = 20
        Me.ProvidentFunds.Name = "ProvidentFunds"
        Me.ProvidentFunds.ReadOnly = True
        Me.ProvidentFunds.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProvidentFunds.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'IncomeTax
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.NullValue = "0"
        Me.IncomeTax.DefaultCellStyle = DataGridViewCellStyle17
        Me.IncomeTax.HeaderText = "Income Tax"
        Me.IncomeTax.MaxInputLength = 20
        Me.IncomeTax.Name = "IncomeTax"
        Me.IncomeTax.ReadOnly = True
        Me.IncomeTax.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IncomeTax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InsGovernment
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.NullValue = "0"
        Me.InsGovernment.DefaultCellStyle = DataGridViewCellStyle12
        Me.InsGovernment.HeaderText = "Insurance Government"
        Me.InsGovernment.MaxInputLength = 20
        Me.InsGovernment.Name = "InsGovernment"
        Me.InsGovernment.ReadOnly = True
        Me.InsGovernment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InsGovernment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InsEmployee
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.NullValue = "0"
        Me.InsEmployee.DefaultCellStyle = DataGridViewCellStyle13
        Me.InsEmployee.HeaderText = "Insurance Employee"
        Me.InsEmployee.MaxInputLength = 20
        Me.InsEmployee.Name = "InsEmployee"
        Me.InsEmployee.ReadOnly = True
        Me.InsEmployee.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InsEmployee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TotalSalary
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "0.000"
        DataGridViewCellStyle27.NullValue = "0.000"
        Me.TotalSalary.DefaultCellStyle = DataGridViewCellStyle27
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
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "0.000"
        DataGridViewCellStyle28.NullValue = "0.000"
        Me.Advance.DefaultCellStyle = DataGridViewCellStyle28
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
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "0.000"
        DataGridViewCellStyle29.NullValue = "0.000"
        Me.LessAdvance.DefaultCellStyle = DataGridViewCellStyle29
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
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.NullValue = "0"
        Me.LessAdvBy.DefaultCellStyle = DataGridViewCellStyle30
        Me.LessAdvBy.HeaderText = "LessAdvBy"
        Me.LessAdvBy.MaxInputLength = 10
        Me.LessAdvBy.Name = "LessAdvBy"
        Me.LessAdvBy.ReadOnly = True
        Me.LessAdvBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessAdvBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HoldAdvance
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "0.000"
        DataGridViewCellStyle31.NullValue = "0.000"
        Me.HoldAdvance.DefaultCellStyle = DataGridViewCellStyle31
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
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "0.000"
        DataGridViewCellStyle32.NullValue = "0.000"
        Me.TotalOtherCharge.DefaultCellStyle = DataGridViewCellStyle32
        Me.TotalOtherCharge.HeaderText = "Total Other Charge"
        Me.TotalOtherCharge.MaxInputLength = 10
        Me.TotalOtherCharge.Name = "TotalOtherCharge"
        Me.TotalOtherCharge.ReadOnly = True
        Me.TotalOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TotalOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LessOtherCharge
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "0.000"
        DataGridViewCellStyle33.NullValue = "0.000"
        Me.LessOtherCharge.DefaultCellStyle = DataGridViewCellStyle33
        Me.LessOtherCharge.HeaderText = "Less Other Charge"
        Me.LessOtherCharge.MaxInputLength = 10
        Me.LessOtherCharge.Name = "LessOtherCharge"
        Me.LessOtherCharge.ReadOnly = True
        Me.LessOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LessOthChBy
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.NullValue = "0"
        Me.LessOthChBy.DefaultCellStyle = DataGridViewCellStyle34
        Me.LessOthChBy.HeaderText = "LessOthChBy"
        Me.LessOthChBy.MaxInputLength = 10
        Me.LessOthChBy.Name = "LessOthChBy"
        Me.LessOthChBy.ReadOnly = True
        Me.LessOthChBy.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LessOthChBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HoldOtherCharge
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "0.000"
        DataGridViewCellStyle35.NullValue = "0.000"
        Me.HoldOtherCharge.DefaultCellStyle = DataGridViewCellStyle35
        Me.HoldOtherCharge.HeaderText = "Hold Other Charge"
        Me.HoldOtherCharge.MaxInputLength = 10
        Me.HoldOtherCharge.Name = "HoldOtherCharge"
        Me.HoldOtherCharge.ReadOnly = True
        Me.HoldOtherCharge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HoldOtherCharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PaidSalary
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "0.000"
        DataGridViewCellStyle36.NullValue = "0.000"
        Me.PaidSalary.DefaultCellStyle = DataGridViewCellStyle36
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
        Me.GroupBox3.Controls.Add(Me.btnExportToExcel)
        Me.GroupBox3.Controls.Add(Me.btnCopyData)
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
        Me.GroupBox3.Controls.Add(Me.lblTotalRows)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 488)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1234, 124)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'TimerBgWork
        '
        '
        'BackgroundWorkerDoc
        '
        '
        'TimerLoadForm
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.dgvSlipShow)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1234, 372)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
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
        'PayRolls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(1234, 612)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.MinimumSize = New System.Drawing.Size(1250, 650)
        Me.Name = "PayRolls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PayRolls"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvSlipShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExportToExcel As Button
    Friend WithEvents btnCopyData As Button
    Friend WithEvents lblOthChrCutAmt As Label
    Friend WithEvents lblAdvCutAmt As Label
    Friend WithEvents lblSubTotalAmt As Label
    Friend WithEvents lblCardPaid As Label
    Friend WithEvents lblCashPaid As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblTotalRows As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnRetreive As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents ComboBoxCountry As ComboBox
    Friend WithEvents ComboBoxGroup As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtIdCard As TextBox
    Friend WithEvents txtName As TextBox
    Friend WithEvents dgvSlipShow As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TimerBgWork As Timer
    Friend WithEvents BackgroundWorkerDoc As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dtpMonthYear As DateTimePicker
    Friend WithEvents Serial As DataGridViewTextBoxColumn
    Friend WithEvents IdCard As DataGridViewTextBoxColumn
    Friend WithEvents Img As DataGridViewImageColumn
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents Nationality As DataGridViewTextBoxColumn
    Friend WithEvents WorkOf As DataGridViewTextBoxColumn
    Friend WithEvents BankName As DataGridViewTextBoxColumn
    Friend WithEvents AccountNumber As DataGridViewTextBoxColumn
    Friend WithEvents PaidBy As DataGridViewTextBoxColumn
    Friend WithEvents BasicSalary As DataGridViewTextBoxColumn
    Friend WithEvents Increment As DataGridViewTextBoxColumn
    Friend WithEvents IncrAproved As DataGridViewTextBoxColumn
    Friend WithEvents WorkDays As DataGridViewTextBoxColumn
    Friend WithEvents AttSalary As DataGridViewTextBoxColumn
    Friend WithEvents OverTime As DataGridViewTextBoxColumn
    Friend WithEvents OverTimeRate As DataGridViewTextBoxColumn
    Friend WithEvents HouseRent As DataGridViewTextBoxColumn
    Friend WithEvents Transport As DataGridViewTextBoxColumn
    Friend WithEvents FlexibleBenefitPlan As DataGridViewTextBoxColumn
    Friend WithEvents StatutoryBonus As DataGridViewTextBoxColumn
    Friend WithEvents ProvidentFunds As DataGridViewTextBoxColumn
    Friend WithEvents IncomeTax As DataGridViewTextBoxColumn
    Friend WithEvents InsGovernment As DataGridViewTextBoxColumn
    Friend WithEvents InsEmployee As DataGridViewTextBoxColumn
    Friend WithEvents TotalSalary As DataGridViewTextBoxColumn
    Friend WithEvents Advance As DataGridViewTextBoxColumn
    Friend WithEvents LessAdvance As DataGridViewTextBoxColumn
    Friend WithEvents LessAdvBy As DataGridViewTextBoxColumn
    Friend WithEvents HoldAdvance As DataGridViewTextBoxColumn
    Friend WithEvents TotalOtherCharge As DataGridViewTextBoxColumn
    Friend WithEvents LessOtherCharge As DataGridViewTextBoxColumn
    Friend WithEvents LessOthChBy As DataGridViewTextBoxColumn
    Friend WithEvents HoldOtherCharge As DataGridViewTextBoxColumn
    Friend WithEvents PaidSalary As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPaidBy As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnPrintOut As Button
    Friend WithEvents ComboBoxPrinterList As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PrintPreviewDialogDetails As PrintPreviewDialog
End Class

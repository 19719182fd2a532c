<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Home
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
        Me.MenuStripHome = New System.Windows.Forms.MenuStrip()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupConnectionManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StaffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagesRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllImagesRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StaffMoreInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubGroupManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NationalityManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BioStaffDetailsPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintIdCardImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPassportImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintStickerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarcodePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NearExpiryListFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayRollsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BasicSalaryManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalaryIncrementFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvanceApprovalFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvanceDeductionFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvanceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherChargeEntryFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherChargeDeductionFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherExpenseListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtmCardsManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtmListFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankListManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSearch = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabelIdCard = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStriptxtIdCard = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabelPassport = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStriptxtPassport = New System.Windows.Forms.ToolStripTextBox()
        Me.GroupBox7DaysIdExpiry = New System.Windows.Forms.GroupBox()
        Me.dgv7DaysIdExpiry = New System.Windows.Forms.DataGridView()
        Me.MenuStripHome.SuspendLayout()
        Me.ToolStripSearch.SuspendLayout()
        Me.GroupBox7DaysIdExpiry.SuspendLayout()
        CType(Me.dgv7DaysIdExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStripHome
        '
        Me.MenuStripHome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.StaffToolStripMenuItem, Me.AttendanceToolStripMenuItem, Me.PayrollToolStripMenuItem})
        Me.MenuStripHome.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripHome.Name = "MenuStripHome"
        Me.MenuStripHome.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStripHome.TabIndex = 0
        Me.MenuStripHome.Text = "MenuStripHome"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ProductDetailsToolStripMenuItem, Me.BackupConnectionManagerToolStripMenuItem})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Text = "&Setup"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ProductDetailsToolStripMenuItem
        '
        Me.ProductDetailsToolStripMenuItem.Name = "ProductDetailsToolStripMenuItem"
        Me.ProductDetailsToolStripMenuItem.Text = "Product Details"
        '
        'BackupConnectionManagerToolStripMenuItem
        '
        Me.BackupConnectionManagerToolStripMenuItem.Name = "BackupConnectionManagerToolStripMenuItem"
        Me.BackupConnectionManagerToolStripMenuItem.Text = "Database Connection"
        '
        'StaffToolStripMenuItem
        '
        Me.StaffToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecordManagerToolStripMenuItem, Me.AllRecordsToolStripMenuItem, Me.ImagesRecordsToolStripMenuItem, Me.AllImagesRecordsToolStripMenuItem, Me.StaffMoreInfoToolStripMenuItem, Me.GroupManagerToolStripMenuItem, Me.SubGroupManagerToolStripMenuItem, Me.NationalityManagerToolStripMenuItem, Me.BioStaffDetailsPrintToolStripMenuItem, Me.PrintIdCardImagesToolStripMenuItem, Me.PrintPassportImagesToolStripMenuItem, Me.PrintStickerToolStripMenuItem, Me.BarcodePrintToolStripMenuItem})
        Me.StaffToolStripMenuItem.Name = "StaffToolStripMenuItem"
        Me.StaffToolStripMenuItem.Text = "S&taff"
        '
        'RecordManagerToolStripMenuItem
        '
        Me.RecordManagerToolStripMenuItem.Name = "RecordManagerToolStripMenuItem"
        Me.RecordManagerToolStripMenuItem.Text = "Staff Records"
        '
        'AllRecordsToolStripMenuItem
        '
        Me.AllRecordsToolStripMenuItem.Name = "AllRecordsToolStripMenuItem"
        Me.AllRecordsToolStripMenuItem.Text = "All Records"
        '
        'ImagesRecordsToolStripMenuItem
        '
        Me.ImagesRecordsToolStripMenuItem.Name = "ImagesRecordsToolStripMenuItem"
        Me.ImagesRecordsToolStripMenuItem.Text = "Images by ID Card"
        '
        'AllImagesRecordsToolStripMenuItem
        '
        Me.AllImagesRecordsToolStripMenuItem.Name = "AllImagesRecordsToolStripMenuItem"
        Me.AllImagesRecordsToolStripMenuItem.Text = "All Images"
        '
        'StaffMoreInfoToolStripMenuItem
        '
        Me.StaffMoreInfoToolStripMenuItem.Name = "StaffMoreInfoToolStripMenuItem"
        Me.StaffMoreInfoToolStripMenuItem.Text = "Staff More Info"
        '
        'GroupManagerToolStripMenuItem
        '
        Me.GroupManagerToolStripMenuItem.Name = "GroupManagerToolStripMenuItem"
        Me.GroupManagerToolStripMenuItem.Text = "Groups"
        '
        'SubGroupManagerToolStripMenuItem
        '
        Me.SubGroupManagerToolStripMenuItem.Name = "SubGroupManagerToolStripMenuItem"
        Me.SubGroupManagerToolStripMenuItem.Text = "Sub Groups"
        '
        'NationalityManagerToolStripMenuItem
        '
        Me.NationalityManagerToolStripMenuItem.Name = "NationalityManagerToolStripMenuItem"
        Me.NationalityManagerToolStripMenuItem.Text = "Nationalities"
        '
        'BioStaffDetailsPrintToolStripMenuItem
        '
        Me.BioStaffDetailsPrintToolStripMenuItem.Name = "BioStaffDetailsPrintToolStripMenuItem"
        Me.BioStaffDetailsPrintToolStripMenuItem.Text = "Staff Details Print"
        '
        'PrintIdCardImagesToolStripMenuItem
        '
        Me.PrintIdCardImagesToolStripMenuItem.Name = "PrintIdCardImagesToolStripMenuItem"
        Me.PrintIdCardImagesToolStripMenuItem.Text = "ID Card Images Print"
        '
        'PrintPassportImagesToolStripMenuItem
        '
        Me.PrintPassportImagesToolStripMenuItem.Name = "PrintPassportImagesToolStripMenuItem"
        Me.PrintPassportImagesToolStripMenuItem.Text = "Passport Images Print"
        '
        'PrintStickerToolStripMenuItem
        '
        Me.PrintStickerToolStripMenuItem.Name = "PrintStickerToolStripMenuItem"
        Me.PrintStickerToolStripMenuItem.Text = "Barcode Stickers"
        '
        'BarcodePrintToolStripMenuItem
        '
        Me.BarcodePrintToolStripMenuItem.Name = "BarcodePrintToolStripMenuItem"
        Me.BarcodePrintToolStripMenuItem.Text = "Barcode Label"
        '
        'AttendanceToolStripMenuItem
        '
        Me.AttendanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttendanceFormToolStripMenuItem, Me.SecondAttendanceToolStripMenuItem, Me.PrintAttendanceToolStripMenuItem, Me.NearExpiryListFormToolStripMenuItem})
        Me.AttendanceToolStripMenuItem.Name = "AttendanceToolStripMenuItem"
        Me.AttendanceToolStripMenuItem.Text = "&Attendance"
        '
        'AttendanceFormToolStripMenuItem
        '
        Me.AttendanceFormToolStripMenuItem.Name = "AttendanceFormToolStripMenuItem"
        Me.AttendanceFormToolStripMenuItem.Text = "Monthly Attendance"
        '
        'SecondAttendanceToolStripMenuItem
        '
        Me.SecondAttendanceToolStripMenuItem.Name = "SecondAttendanceToolStripMenuItem"
        Me.SecondAttendanceToolStripMenuItem.Text = "Attendance Sheet"
        '
        'PrintAttendanceToolStripMenuItem
        '
        Me.PrintAttendanceToolStripMenuItem.Name = "PrintAttendanceToolStripMenuItem"
        Me.PrintAttendanceToolStripMenuItem.Text = "Attendance Register"
        '
        'NearExpiryListFormToolStripMenuItem
        '
        Me.NearExpiryListFormToolStripMenuItem.Name = "NearExpiryListFormToolStripMenuItem"
        Me.NearExpiryListFormToolStripMenuItem.Text = "Near Expiry List"
        '
        'PayrollToolStripMenuItem
        '
        Me.PayrollToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PayrollPreviewToolStripMenuItem, Me.PayRollsToolStripMenuItem, Me.BasicSalaryManagerToolStripMenuItem, Me.SalaryIncrementFormToolStripMenuItem, Me.AdvanceApprovalFormToolStripMenuItem, Me.AdvanceDeductionFormToolStripMenuItem, Me.AdvanceListToolStripMenuItem, Me.OtherChargeEntryFormToolStripMenuItem, Me.OtherChargeDeductionFormToolStripMenuItem, Me.OtherExpenseListToolStripMenuItem, Me.AtmCardsManagerToolStripMenuItem, Me.AtmListFormToolStripMenuItem, Me.BankListManagerToolStripMenuItem})
        Me.PayrollToolStripMenuItem.Name = "PayrollToolStripMenuItem"
        Me.PayrollToolStripMenuItem.Text = "&Payroll"
        '
        'PayrollPreviewToolStripMenuItem
        '
        Me.PayrollPreviewToolStripMenuItem.Name = "PayrollPreviewToolStripMenuItem"
        Me.PayrollPreviewToolStripMenuItem.Text = "Payroll Preview"
        '
        'PayRollsToolStripMenuItem
        '
        Me.PayRollsToolStripMenuItem.Name = "PayRollsToolStripMenuItem"
        Me.PayRollsToolStripMenuItem.Text = "Saved Payrolls"
        '
        'BasicSalaryManagerToolStripMenuItem
        '
        Me.BasicSalaryManagerToolStripMenuItem.Name = "BasicSalaryManagerToolStripMenuItem"
        Me.BasicSalaryManagerToolStripMenuItem.Text = "Basic Salary"
        '
        'SalaryIncrementFormToolStripMenuItem
        '
        Me.SalaryIncrementFormToolStripMenuItem.Name = "SalaryIncrementFormToolStripMenuItem"
        Me.SalaryIncrementFormToolStripMenuItem.Text = "Salary Increment"
        '
        'AdvanceApprovalFormToolStripMenuItem
        '
        Me.AdvanceApprovalFormToolStripMenuItem.Name = "AdvanceApprovalFormToolStripMenuItem"
        Me.AdvanceApprovalFormToolStripMenuItem.Text = "Advance Approval"
        '
        'AdvanceDeductionFormToolStripMenuItem
        '
        Me.AdvanceDeductionFormToolStripMenuItem.Name = "AdvanceDeductionFormToolStripMenuItem"
        Me.AdvanceDeductionFormToolStripMenuItem.Text = "Advance Deduction"
        '
        'AdvanceListToolStripMenuItem
        '
        Me.AdvanceListToolStripMenuItem.Name = "AdvanceListToolStripMenuItem"
        Me.AdvanceListToolStripMenuItem.Text = "Advance List"
        '
        'OtherChargeEntryFormToolStripMenuItem
        '
        Me.OtherChargeEntryFormToolStripMenuItem.Name = "OtherChargeEntryFormToolStripMenuItem"
        Me.OtherChargeEntryFormToolStripMenuItem.Text = "Other Charge Entry"
        '
        'OtherChargeDeductionFormToolStripMenuItem
        '
        Me.OtherChargeDeductionFormToolStripMenuItem.Name = "OtherChargeDeductionFormToolStripMenuItem"
        Me.OtherChargeDeductionFormToolStripMenuItem.Text = "Other Charge Deduction"
        '
        'OtherExpenseListToolStripMenuItem
        '
        Me.OtherExpenseListToolStripMenuItem.Name = "OtherExpenseListToolStripMenuItem"
        Me.OtherExpenseListToolStripMenuItem.Text = "Other Charge List"
        '
        'AtmCardsManagerToolStripMenuItem
        '
        Me.AtmCardsManagerToolStripMenuItem.Name = "AtmCardsManagerToolStripMenuItem"
        Me.AtmCardsManagerToolStripMenuItem.Text = "ATM Cards"
        '
        'AtmListFormToolStripMenuItem
        '
        Me.AtmListFormToolStripMenuItem.Name = "AtmListFormToolStripMenuItem"
        Me.AtmListFormToolStripMenuItem.Text = "ATM Card List"
        '
        'BankListManagerToolStripMenuItem
        '
        Me.BankListManagerToolStripMenuItem.Name = "BankListManagerToolStripMenuItem"
        Me.BankListManagerToolStripMenuItem.Text = "Banks"
        '
        'ToolStripSearch
        '
        Me.ToolStripSearch.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabelIdCard, Me.ToolStriptxtIdCard, Me.ToolStripLabelPassport, Me.ToolStriptxtPassport})
        Me.ToolStripSearch.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripSearch.Name = "ToolStripSearch"
        Me.ToolStripSearch.Size = New System.Drawing.Size(1184, 25)
        Me.ToolStripSearch.TabIndex = 1
        Me.ToolStripSearch.Text = "ToolStripSearch"
        '
        'ToolStripLabelIdCard
        '
        Me.ToolStripLabelIdCard.Name = "ToolStripLabelIdCard"
        Me.ToolStripLabelIdCard.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripLabelIdCard.Text = "ID Card No :"
        '
        'ToolStriptxtIdCard
        '
        Me.ToolStriptxtIdCard.MaxLength = 15
        Me.ToolStriptxtIdCard.Name = "ToolStriptxtIdCard"
        Me.ToolStriptxtIdCard.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripLabelPassport
        '
        Me.ToolStripLabelPassport.Name = "ToolStripLabelPassport"
        Me.ToolStripLabelPassport.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripLabelPassport.Text = "Passport No :"
        '
        'ToolStriptxtPassport
        '
        Me.ToolStriptxtPassport.MaxLength = 15
        Me.ToolStriptxtPassport.Name = "ToolStriptxtPassport"
        Me.ToolStriptxtPassport.Size = New System.Drawing.Size(150, 25)
        '
        'GroupBox7DaysIdExpiry
        '
        Me.GroupBox7DaysIdExpiry.Controls.Add(Me.dgv7DaysIdExpiry)
        Me.GroupBox7DaysIdExpiry.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox7DaysIdExpiry.Location = New System.Drawing.Point(824, 49)
        Me.GroupBox7DaysIdExpiry.Name = "GroupBox7DaysIdExpiry"
        Me.GroupBox7DaysIdExpiry.Size = New System.Drawing.Size(360, 612)
        Me.GroupBox7DaysIdExpiry.TabIndex = 2
        Me.GroupBox7DaysIdExpiry.TabStop = False
        Me.GroupBox7DaysIdExpiry.Text = "ID Cards Expiring Within 7 Days"
        '
        'dgv7DaysIdExpiry
        '
        Me.dgv7DaysIdExpiry.AllowUserToAddRows = False
        Me.dgv7DaysIdExpiry.AllowUserToDeleteRows = False
        Me.dgv7DaysIdExpiry.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv7DaysIdExpiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv7DaysIdExpiry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv7DaysIdExpiry.Location = New System.Drawing.Point(3, 16)
        Me.dgv7DaysIdExpiry.MultiSelect = False
        Me.dgv7DaysIdExpiry.Name = "dgv7DaysIdExpiry"
        Me.dgv7DaysIdExpiry.ReadOnly = True
        Me.dgv7DaysIdExpiry.RowHeadersVisible = False
        Me.dgv7DaysIdExpiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv7DaysIdExpiry.Size = New System.Drawing.Size(354, 593)
        Me.dgv7DaysIdExpiry.TabIndex = 0
        '
        'Home
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.GroupBox7DaysIdExpiry)
        Me.Controls.Add(Me.ToolStripSearch)
        Me.Controls.Add(Me.MenuStripHome)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStripHome
        Me.Name = "Home"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Home"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStripHome.ResumeLayout(False)
        Me.MenuStripHome.PerformLayout()
        Me.ToolStripSearch.ResumeLayout(False)
        Me.ToolStripSearch.PerformLayout()
        Me.GroupBox7DaysIdExpiry.ResumeLayout(False)
        CType(Me.dgv7DaysIdExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStripHome As System.Windows.Forms.MenuStrip
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupConnectionManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StaffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecordManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImagesRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllImagesRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StaffMoreInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubGroupManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NationalityManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BioStaffDetailsPrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintIdCardImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPassportImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintStickerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarcodePrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondAttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintAttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NearExpiryListFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayRollsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasicSalaryManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalaryIncrementFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvanceApprovalFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvanceDeductionFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvanceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherChargeEntryFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherChargeDeductionFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherExpenseListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtmCardsManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtmListFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankListManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSearch As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabelIdCard As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStriptxtIdCard As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabelPassport As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStriptxtPassport As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents GroupBox7DaysIdExpiry As System.Windows.Forms.GroupBox
    Friend WithEvents dgv7DaysIdExpiry As System.Windows.Forms.DataGridView
End Class

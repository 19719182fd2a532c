<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordListForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordListForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewRecords = New System.Windows.Forms.DataGridView()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonEmployee = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPassport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonIDCard = New System.Windows.Forms.ToolStripButton()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridViewRecords)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 370)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'DataGridViewRecords
        '
        Me.DataGridViewRecords.AllowUserToAddRows = False
        Me.DataGridViewRecords.AllowUserToDeleteRows = False
        Me.DataGridViewRecords.AllowUserToOrderColumns = True
        Me.DataGridViewRecords.AllowUserToResizeColumns = False
        Me.DataGridViewRecords.AllowUserToResizeRows = False
        Me.DataGridViewRecords.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewRecords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeName, Me.PassportNumber, Me.IDCardNumber})
        Me.DataGridViewRecords.EnableHeadersVisualStyles = False
        Me.DataGridViewRecords.Location = New System.Drawing.Point(9, 15)
        Me.DataGridViewRecords.MultiSelect = False
        Me.DataGridViewRecords.Name = "DataGridViewRecords"
        Me.DataGridViewRecords.ReadOnly = True
        Me.DataGridViewRecords.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridViewRecords.RowHeadersVisible = False
        Me.DataGridViewRecords.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewRecords.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewRecords.Size = New System.Drawing.Size(403, 347)
        Me.DataGridViewRecords.TabIndex = 0
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.MinimumWidth = 150
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'PassportNumber
        '
        Me.PassportNumber.HeaderText = "Passport Number"
        Me.PassportNumber.MinimumWidth = 80
        Me.PassportNumber.Name = "PassportNumber"
        Me.PassportNumber.ReadOnly = True
        '
        'IDCardNumber
        '
        Me.IDCardNumber.HeaderText = "ID Card Number"
        Me.IDCardNumber.MinimumWidth = 80
        Me.IDCardNumber.Name = "IDCardNumber"
        Me.IDCardNumber.ReadOnly = True
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.BackColor = System.Drawing.Color.Green
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(388, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(28, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Green
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.2!)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonEmployee, Me.ToolStripButtonPassport, Me.ToolStripButtonIDCard})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(23, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(360, 26)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonEmployee
        '
        Me.ToolStripButtonEmployee.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonEmployee.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonEmployee.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEmployee.Name = "ToolStripButtonEmployee"
        Me.ToolStripButtonEmployee.Size = New System.Drawing.Size(108, 21)
        Me.ToolStripButtonEmployee.Text = "Employee Name"
        '
        'ToolStripButtonPassport
        '
        Me.ToolStripButtonPassport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonPassport.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonPassport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPassport.Name = "ToolStripButtonPassport"
        Me.ToolStripButtonPassport.Size = New System.Drawing.Size(115, 21)
        Me.ToolStripButtonPassport.Text = "Passport Number"
        '
        'ToolStripButtonIDCard
        '
        Me.ToolStripButtonIDCard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonIDCard.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonIDCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonIDCard.Name = "ToolStripButtonIDCard"
        Me.ToolStripButtonIDCard.Size = New System.Drawing.Size(108, 21)
        Me.ToolStripButtonIDCard.Text = "ID Card Number"
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!)
        Me.txtSearch.Location = New System.Drawing.Point(12, 31)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(301, 38)
        Me.txtSearch.TabIndex = 3
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefresh.ForeColor = System.Drawing.Color.Yellow
        Me.btnRefresh.Location = New System.Drawing.Point(319, 35)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(89, 31)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Search Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'RecordListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(420, 434)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(420, 434)
        Me.MinimumSize = New System.Drawing.Size(420, 434)
        Me.Name = "RecordListForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RecordListForm"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridViewRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonEmployee As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPassport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonIDCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents DataGridViewRecords As System.Windows.Forms.DataGridView
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PassportNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

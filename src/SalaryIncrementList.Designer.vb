<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalaryIncrementList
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.DTPFromDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxRowsQty = New System.Windows.Forms.GroupBox()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.dgvIList = New System.Windows.Forms.DataGridView()
        Me.Serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StaffName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncrementDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtAutoSet = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxRowsQty.SuspendLayout()
        CType(Me.dgvIList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerLoadForm
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dtpToDate)
        Me.GroupBox1.Controls.Add(Me.DTPFromDate)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIdCard)
        Me.GroupBox1.Controls.Add(Me.DtAutoSet)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Location = New System.Drawing.Point(594, 32)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(75, 23)
        Me.btnRetrieve.TabIndex = 4
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(244, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(95, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "From :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(390, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Id Card :"
        '
        'txtIdCard
        '
        Me.txtIdCard.Location = New System.Drawing.Point(438, 32)
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(127, 20)
        Me.txtIdCard.TabIndex = 2
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(269, 32)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(107, 20)
        Me.dtpToDate.TabIndex = 1
        '
        'DTPFromDate
        '
        Me.DTPFromDate.CustomFormat = "dd/MM/yyyy"
        Me.DTPFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFromDate.Location = New System.Drawing.Point(133, 32)
        Me.DTPFromDate.Name = "DTPFromDate"
        Me.DTPFromDate.Size = New System.Drawing.Size(107, 20)
        Me.DTPFromDate.TabIndex = 1
        '
        'GroupBoxRowsQty
        '
        Me.GroupBoxRowsQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRowsQty.Controls.Add(Me.lblCopy)
        Me.GroupBoxRowsQty.Controls.Add(Me.dgvIList)
        Me.GroupBoxRowsQty.Location = New System.Drawing.Point(12, 94)
        Me.GroupBoxRowsQty.Name = "GroupBoxRowsQty"
        Me.GroupBoxRowsQty.Size = New System.Drawing.Size(760, 306)
        Me.GroupBoxRowsQty.TabIndex = 0
        Me.GroupBoxRowsQty.TabStop = False
        Me.GroupBoxRowsQty.Text = "Rows : 0"
        '
        'lblCopy
        '
        Me.lblCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopy.AutoSize = True
        Me.lblCopy.Location = New System.Drawing.Point(692, 1)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(57, 13)
        Me.lblCopy.TabIndex = 1
        Me.lblCopy.Text = "Copy Data"
        '
        'dgvIList
        '
        Me.dgvIList.AllowUserToAddRows = False
        Me.dgvIList.AllowUserToDeleteRows = False
        Me.dgvIList.AllowUserToResizeColumns = False
        Me.dgvIList.AllowUserToResizeRows = False
        Me.dgvIList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvIList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvIList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Serial, Me.IdCard, Me.StaffName, Me.IncrementDate, Me.Amounts, Me.Remark})
        Me.dgvIList.Location = New System.Drawing.Point(6, 19)
        Me.dgvIList.MultiSelect = False
        Me.dgvIList.Name = "dgvIList"
        Me.dgvIList.ReadOnly = True
        Me.dgvIList.RowHeadersVisible = False
        Me.dgvIList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvIList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIList.Size = New System.Drawing.Size(748, 281)
        Me.dgvIList.TabIndex = 0
        '
        'Serial
        '
        Me.Serial.FillWeight = 80.0!
        Me.Serial.HeaderText = "Serial"
        Me.Serial.MaxInputLength = 10
        Me.Serial.MinimumWidth = 80
        Me.Serial.Name = "Serial"
        Me.Serial.ReadOnly = True
        Me.Serial.Width = 80
        '
        'IdCard
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCard.DefaultCellStyle = DataGridViewCellStyle23
        Me.IdCard.HeaderText = "Id Card"
        Me.IdCard.MaxInputLength = 15
        Me.IdCard.MinimumWidth = 100
        Me.IdCard.Name = "IdCard"
        Me.IdCard.ReadOnly = True
        '
        'StaffName
        '
        Me.StaffName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.StaffName.FillWeight = 150.0!
        Me.StaffName.HeaderText = "Staff Name"
        Me.StaffName.MaxInputLength = 35
        Me.StaffName.MinimumWidth = 150
        Me.StaffName.Name = "StaffName"
        Me.StaffName.ReadOnly = True
        '
        'IncrementDate
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Format = "d"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.IncrementDate.DefaultCellStyle = DataGridViewCellStyle24
        Me.IncrementDate.HeaderText = "Date"
        Me.IncrementDate.MaxInputLength = 15
        Me.IncrementDate.MinimumWidth = 100
        Me.IncrementDate.Name = "IncrementDate"
        Me.IncrementDate.ReadOnly = True
        '
        'Amounts
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "0.000"
        DataGridViewCellStyle25.NullValue = "0"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle25
        Me.Amounts.HeaderText = "Amounts"
        Me.Amounts.MinimumWidth = 100
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        '
        'Remark
        '
        Me.Remark.FillWeight = 150.0!
        Me.Remark.HeaderText = "Remark"
        Me.Remark.MaxInputLength = 150
        Me.Remark.MinimumWidth = 150
        Me.Remark.Name = "Remark"
        Me.Remark.ReadOnly = True
        Me.Remark.Width = 150
        '
        'DtAutoSet
        '
        Me.DtAutoSet.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DtAutoSet.AutoSize = True
        Me.DtAutoSet.Location = New System.Drawing.Point(222, 15)
        Me.DtAutoSet.Name = "DtAutoSet"
        Me.DtAutoSet.Size = New System.Drawing.Size(67, 17)
        Me.DtAutoSet.TabIndex = 13
        Me.DtAutoSet.Text = "Auto Set"
        Me.DtAutoSet.UseVisualStyleBackColor = True
        '
        'SalaryIncrementList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 412)
        Me.Controls.Add(Me.GroupBoxRowsQty)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 450)
        Me.Name = "SalaryIncrementList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salary Increment List"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBoxRowsQty.ResumeLayout(false)
        Me.GroupBoxRowsQty.PerformLayout
        CType(Me.dgvIList,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRowsQty As System.Windows.Forms.GroupBox
    Friend WithEvents dgvIList As System.Windows.Forms.DataGridView
    Friend WithEvents DTPFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdCard As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StaffName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncrementDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCopy As System.Windows.Forms.Label
    Friend WithEvents DtAutoSet As System.Windows.Forms.CheckBox


End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BioOtherCharge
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvRecords = New System.Windows.Forms.DataGridView()
        Me.AdvDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblStaffName = New System.Windows.Forms.Label()
        Me.lblStaffIdCardNo = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblAccessAmt = New System.Windows.Forms.Label()
        Me.lblAccsessinfo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.btnCopy = New System.Windows.Forms.Button()
        CType(Me.dgvRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvRecords
        '
        Me.dgvRecords.AllowUserToAddRows = False
        Me.dgvRecords.AllowUserToDeleteRows = False
        Me.dgvRecords.AllowUserToResizeColumns = False
        Me.dgvRecords.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvRecords.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvRecords.BackgroundColor = System.Drawing.SystemColors.InfoText
        Me.dgvRecords.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRecords.CausesValidation = False
        Me.dgvRecords.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AdvDate, Me.Amounts, Me.PaymentType, Me.Remark})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRecords.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvRecords.EnableHeadersVisualStyles = False
        Me.dgvRecords.Location = New System.Drawing.Point(12, 101)
        Me.dgvRecords.MultiSelect = False
        Me.dgvRecords.Name = "dgvRecords"
        Me.dgvRecords.ReadOnly = True
        Me.dgvRecords.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRecords.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvRecords.RowHeadersVisible = False
        Me.dgvRecords.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvRecords.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvRecords.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRecords.Size = New System.Drawing.Size(378, 269)
        Me.dgvRecords.TabIndex = 8
        '
        'AdvDate
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "dd/MM/yyyy"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.AdvDate.DefaultCellStyle = DataGridViewCellStyle9
        Me.AdvDate.FillWeight = 80.0!
        Me.AdvDate.HeaderText = "DATE"
        Me.AdvDate.MinimumWidth = 80
        Me.AdvDate.Name = "AdvDate"
        Me.AdvDate.ReadOnly = True
        Me.AdvDate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AdvDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AdvDate.Width = 80
        '
        'Amounts
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "0.000"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle12
        Me.Amounts.FillWeight = 80.0!
        Me.Amounts.HeaderText = "AMOUNTS"
        Me.Amounts.MaxInputLength = 10
        Me.Amounts.MinimumWidth = 80
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        Me.Amounts.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Amounts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Amounts.Width = 80
        '
        'PaymentType
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PaymentType.DefaultCellStyle = DataGridViewCellStyle14
        Me.PaymentType.FillWeight = 80.0!
        Me.PaymentType.HeaderText = "PAID TYPE"
        Me.PaymentType.MinimumWidth = 80
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        Me.PaymentType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PaymentType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PaymentType.Width = 80
        '
        'Remark
        '
        Me.Remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Remark.DefaultCellStyle = DataGridViewCellStyle17
        Me.Remark.HeaderText = "REMARK"
        Me.Remark.MaxInputLength = 150
        Me.Remark.Name = "Remark"
        Me.Remark.ReadOnly = True
        Me.Remark.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Remark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblStaffName
        '
        Me.lblStaffName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Underline)
        Me.lblStaffName.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffName.Location = New System.Drawing.Point(15, 68)
        Me.lblStaffName.Name = "lblStaffName"
        Me.lblStaffName.Size = New System.Drawing.Size(373, 28)
        Me.lblStaffName.TabIndex = 7
        Me.lblStaffName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStaffIdCardNo
        '
        Me.lblStaffIdCardNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblStaffIdCardNo.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffIdCardNo.Location = New System.Drawing.Point(12, 44)
        Me.lblStaffIdCardNo.Name = "lblStaffIdCardNo"
        Me.lblStaffIdCardNo.Size = New System.Drawing.Size(378, 28)
        Me.lblStaffIdCardNo.TabIndex = 6
        Me.lblStaffIdCardNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.MintCream
        Me.btnClose.Location = New System.Drawing.Point(367, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 23)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblAccessAmt
        '
        Me.lblAccessAmt.AutoSize = True
        Me.lblAccessAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblAccessAmt.ForeColor = System.Drawing.Color.MintCream
        Me.lblAccessAmt.Location = New System.Drawing.Point(199, 375)
        Me.lblAccessAmt.Name = "lblAccessAmt"
        Me.lblAccessAmt.Size = New System.Drawing.Size(80, 17)
        Me.lblAccessAmt.TabIndex = 9
        Me.lblAccessAmt.Text = "0.000 OMR"
        '
        'lblAccsessinfo
        '
        Me.lblAccsessinfo.AutoSize = True
        Me.lblAccsessinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblAccsessinfo.ForeColor = System.Drawing.Color.MintCream
        Me.lblAccsessinfo.Location = New System.Drawing.Point(80, 373)
        Me.lblAccsessinfo.Name = "lblAccsessinfo"
        Me.lblAccsessinfo.Size = New System.Drawing.Size(120, 17)
        Me.lblAccsessinfo.TabIndex = 10
        Me.lblAccsessinfo.Text = "Access Amounts :"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Algerian", 18.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 36)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "OTHER CHARGES DETAILS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerLoadForm
        '
        Me.TimerLoadForm.Enabled = True
        Me.TimerLoadForm.Interval = 200
        '
        'btnCopy
        '
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(12, 372)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(53, 26)
        Me.btnCopy.TabIndex = 13
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'BioOtherCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.dgvRecords)
        Me.Controls.Add(Me.lblStaffName)
        Me.Controls.Add(Me.lblStaffIdCardNo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblAccessAmt)
        Me.Controls.Add(Me.lblAccsessinfo)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(400, 400)
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "BioOtherCharge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BioOtherCharge"
        CType(Me.dgvRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvRecords As System.Windows.Forms.DataGridView
    Friend WithEvents lblStaffName As System.Windows.Forms.Label
    Friend WithEvents lblStaffIdCardNo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblAccessAmt As System.Windows.Forms.Label
    Friend WithEvents lblAccsessinfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents AdvDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCopy As System.Windows.Forms.Button
End Class

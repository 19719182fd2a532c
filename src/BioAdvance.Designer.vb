<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BioAdvance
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblStaffIdCardNo = New System.Windows.Forms.Label()
        Me.lblStaffName = New System.Windows.Forms.Label()
        Me.dgvRecords = New System.Windows.Forms.DataGridView()
        Me.AdvDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblAccsessinfo = New System.Windows.Forms.Label()
        Me.lblAccessAmt = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.btnCopy = New System.Windows.Forms.Button()
        CType(Me.dgvRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStaffIdCardNo
        '
        Me.lblStaffIdCardNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblStaffIdCardNo.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffIdCardNo.Location = New System.Drawing.Point(12, 36)
        Me.lblStaffIdCardNo.Name = "lblStaffIdCardNo"
        Me.lblStaffIdCardNo.Size = New System.Drawing.Size(378, 28)
        Me.lblStaffIdCardNo.TabIndex = 0
        Me.lblStaffIdCardNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStaffName
        '
        Me.lblStaffName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Underline)
        Me.lblStaffName.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffName.Location = New System.Drawing.Point(15, 60)
        Me.lblStaffName.Name = "lblStaffName"
        Me.lblStaffName.Size = New System.Drawing.Size(373, 28)
        Me.lblStaffName.TabIndex = 1
        Me.lblStaffName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvRecords
        '
        Me.dgvRecords.AllowUserToAddRows = False
        Me.dgvRecords.AllowUserToDeleteRows = False
        Me.dgvRecords.AllowUserToResizeColumns = False
        Me.dgvRecords.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvRecords.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRecords.BackgroundColor = System.Drawing.SystemColors.InfoText
        Me.dgvRecords.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRecords.CausesValidation = False
        Me.dgvRecords.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AdvDate, Me.Amounts, Me.PaymentType})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Lime
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRecords.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRecords.EnableHeadersVisualStyles = False
        Me.dgvRecords.Location = New System.Drawing.Point(12, 93)
        Me.dgvRecords.MultiSelect = False
        Me.dgvRecords.Name = "dgvRecords"
        Me.dgvRecords.ReadOnly = True
        Me.dgvRecords.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRecords.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRecords.RowHeadersVisible = False
        Me.dgvRecords.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvRecords.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvRecords.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRecords.Size = New System.Drawing.Size(378, 269)
        Me.dgvRecords.TabIndex = 2
        '
        'AdvDate
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "dd/MM/yyyy"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.AdvDate.DefaultCellStyle = DataGridViewCellStyle6
        Me.AdvDate.FillWeight = 120.0!
        Me.AdvDate.HeaderText = "DATE"
        Me.AdvDate.MinimumWidth = 120
        Me.AdvDate.Name = "AdvDate"
        Me.AdvDate.ReadOnly = True
        Me.AdvDate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AdvDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AdvDate.Width = 120
        '
        'Amounts
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "0.000"
        Me.Amounts.DefaultCellStyle = DataGridViewCellStyle7
        Me.Amounts.FillWeight = 120.0!
        Me.Amounts.HeaderText = "AMOUNTS"
        Me.Amounts.MaxInputLength = 10
        Me.Amounts.MinimumWidth = 120
        Me.Amounts.Name = "Amounts"
        Me.Amounts.ReadOnly = True
        Me.Amounts.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Amounts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Amounts.Width = 120
        '
        'PaymentType
        '
        Me.PaymentType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PaymentType.DefaultCellStyle = DataGridViewCellStyle8
        Me.PaymentType.FillWeight = 120.0!
        Me.PaymentType.HeaderText = "PaymentType"
        Me.PaymentType.MinimumWidth = 120
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        Me.PaymentType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PaymentType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblAccsessinfo
        '
        Me.lblAccsessinfo.AutoSize = True
        Me.lblAccsessinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblAccsessinfo.ForeColor = System.Drawing.Color.MintCream
        Me.lblAccsessinfo.Location = New System.Drawing.Point(80, 365)
        Me.lblAccsessinfo.Name = "lblAccsessinfo"
        Me.lblAccsessinfo.Size = New System.Drawing.Size(120, 17)
        Me.lblAccsessinfo.TabIndex = 3
        Me.lblAccsessinfo.Text = "Access Amounts :"
        '
        'lblAccessAmt
        '
        Me.lblAccessAmt.AutoSize = True
        Me.lblAccessAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblAccessAmt.ForeColor = System.Drawing.Color.MintCream
        Me.lblAccessAmt.Location = New System.Drawing.Point(199, 367)
        Me.lblAccessAmt.Name = "lblAccessAmt"
        Me.lblAccessAmt.Size = New System.Drawing.Size(80, 17)
        Me.lblAccessAmt.TabIndex = 3
        Me.lblAccessAmt.Text = "0.000 OMR"
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.MintCream
        Me.btnClose.Location = New System.Drawing.Point(367, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Algerian", 18.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 36)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ADVANCE DETAILS"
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
        Me.btnCopy.Location = New System.Drawing.Point(12, 368)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(53, 26)
        Me.btnCopy.TabIndex = 14
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'BioAdvance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblAccessAmt)
        Me.Controls.Add(Me.lblAccsessinfo)
        Me.Controls.Add(Me.dgvRecords)
        Me.Controls.Add(Me.lblStaffName)
        Me.Controls.Add(Me.lblStaffIdCardNo)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Lime
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "BioAdvance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BioAdvance"
        CType(Me.dgvRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStaffIdCardNo As Label
    Friend WithEvents lblStaffName As Label
    Friend WithEvents lblAccsessinfo As Label
    Friend WithEvents lblAccessAmt As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents dgvRecords As DataGridView
    Friend WithEvents AdvDate As DataGridViewTextBoxColumn
    Friend WithEvents Amounts As DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents btnCopy As Button
End Class

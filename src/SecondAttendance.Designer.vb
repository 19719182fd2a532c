<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecondAttendance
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
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnPreviousMonth = New System.Windows.Forms.Button()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.GroupBoxRowsNo = New System.Windows.Forms.GroupBox()
        Me.PrintPreviewPage = New System.Windows.Forms.PrintPreviewControl()
        Me.DgvList = New System.Windows.Forms.DataGridView()
        Me.PrintOut = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SerialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StaffName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FingerNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFilter = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxRowsNo.SuspendLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGroup)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnNextMonth)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.btnPreviousMonth)
        Me.GroupBox1.Controls.Add(Me.dtpStartDate)
        Me.GroupBox1.Controls.Add(Me.btnPreview)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtEmployeeName)
        Me.GroupBox1.Controls.Add(Me.btnClearFilter)
        Me.GroupBox1.Controls.Add(Me.btnFilter)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(960, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'ComboBoxGroup
        '
        Me.ComboBoxGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxGroup.DropDownHeight = 250
        Me.ComboBoxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGroup.DropDownWidth = 250
        Me.ComboBoxGroup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGroup.FormattingEnabled = True
        Me.ComboBoxGroup.IntegralHeight = False
        Me.ComboBoxGroup.Location = New System.Drawing.Point(112, 16)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.ComboBoxGroup.Size = New System.Drawing.Size(239, 23)
        Me.ComboBoxGroup.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(70, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Group :"
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNextMonth.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnNextMonth.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnNextMonth.ForeColor = System.Drawing.Color.Cornsilk
        Me.btnNextMonth.Location = New System.Drawing.Point(550, 46)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(35, 26)
        Me.btnNextMonth.TabIndex = 3
        Me.btnNextMonth.Text = "↓"
        Me.btnNextMonth.UseVisualStyleBackColor = False
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpEndDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(591, 47)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(110, 23)
        Me.dtpEndDate.TabIndex = 11
        '
        'btnPreviousMonth
        '
        Me.btnPreviousMonth.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPreviousMonth.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnPreviousMonth.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPreviousMonth.ForeColor = System.Drawing.Color.Cornsilk
        Me.btnPreviousMonth.Location = New System.Drawing.Point(550, 18)
        Me.btnPreviousMonth.Name = "btnPreviousMonth"
        Me.btnPreviousMonth.Size = New System.Drawing.Size(35, 26)
        Me.btnPreviousMonth.TabIndex = 4
        Me.btnPreviousMonth.Text = "↑"
        Me.btnPreviousMonth.UseVisualStyleBackColor = False
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpStartDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpStartDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpStartDate.Enabled = False
        Me.dtpStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(591, 18)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(110, 23)
        Me.dtpStartDate.TabIndex = 10
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPreview.BackColor = System.Drawing.Color.White
        Me.btnPreview.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(707, 18)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(110, 52)
        Me.btnPreview.TabIndex = 14
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(823, 18)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(110, 52)
        Me.btnPrint.TabIndex = 14
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Employee Name :"
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtEmployeeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmployeeName.Font = New System.Drawing.Font("Arial", 12.75!)
        Me.txtEmployeeName.Location = New System.Drawing.Point(112, 45)
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.Size = New System.Drawing.Size(239, 27)
        Me.txtEmployeeName.TabIndex = 12
        '
        'btnClearFilter
        '
        Me.btnClearFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnClearFilter.BackColor = System.Drawing.Color.White
        Me.btnClearFilter.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearFilter.Location = New System.Drawing.Point(358, 18)
        Me.btnClearFilter.Name = "btnClearFilter"
        Me.btnClearFilter.Size = New System.Drawing.Size(90, 52)
        Me.btnClearFilter.TabIndex = 10
        Me.btnClearFilter.Text = "Clear"
        Me.btnClearFilter.UseVisualStyleBackColor = False
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnFilter.BackColor = System.Drawing.Color.White
        Me.btnFilter.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.Location = New System.Drawing.Point(451, 18)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(90, 52)
        Me.btnFilter.TabIndex = 11
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'GroupBoxRowsNo
        '
        Me.GroupBoxRowsNo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRowsNo.Controls.Add(Me.PrintPreviewPage)
        Me.GroupBoxRowsNo.Controls.Add(Me.DgvList)
        Me.GroupBoxRowsNo.Location = New System.Drawing.Point(12, 114)
        Me.GroupBoxRowsNo.Name = "GroupBoxRowsNo"
        Me.GroupBoxRowsNo.Size = New System.Drawing.Size(960, 303)
        Me.GroupBoxRowsNo.TabIndex = 0
        Me.GroupBoxRowsNo.TabStop = False
        Me.GroupBoxRowsNo.Text = "0 Rows"
        '
        'PrintPreviewPage
        '
        Me.PrintPreviewPage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewPage.Location = New System.Drawing.Point(725, 19)
        Me.PrintPreviewPage.Name = "PrintPreviewPage"
        Me.PrintPreviewPage.Size = New System.Drawing.Size(229, 278)
        Me.PrintPreviewPage.TabIndex = 1
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        Me.DgvList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DgvList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PrintOut, Me.SerialNumber, Me.IdCardNumber, Me.StaffName, Me.FingerNumber})
        Me.DgvList.Location = New System.Drawing.Point(6, 19)
        Me.DgvList.MultiSelect = False
        Me.DgvList.Name = "DgvList"
        Me.DgvList.ReadOnly = True
        Me.DgvList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DgvList.RowHeadersVisible = False
        Me.DgvList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvList.Size = New System.Drawing.Size(713, 278)
        Me.DgvList.TabIndex = 0
        '
        'PrintOut
        '
        Me.PrintOut.FillWeight = 70.0!
        Me.PrintOut.HeaderText = "PrintOut"
        Me.PrintOut.MinimumWidth = 70
        Me.PrintOut.Name = "PrintOut"
        Me.PrintOut.ReadOnly = True
        Me.PrintOut.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PrintOut.Width = 70
        '
        'SerialNumber
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SerialNumber.DefaultCellStyle = DataGridViewCellStyle2
        Me.SerialNumber.FillWeight = 80.0!
        Me.SerialNumber.HeaderText = "Serial"
        Me.SerialNumber.MinimumWidth = 80
        Me.SerialNumber.Name = "SerialNumber"
        Me.SerialNumber.ReadOnly = True
        Me.SerialNumber.Width = 80
        '
        'IdCardNumber
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle3
        Me.IdCardNumber.FillWeight = 120.0!
        Me.IdCardNumber.HeaderText = "Id Card Number"
        Me.IdCardNumber.MinimumWidth = 120
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        Me.IdCardNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdCardNumber.Width = 120
        '
        'StaffName
        '
        Me.StaffName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.StaffName.DefaultCellStyle = DataGridViewCellStyle4
        Me.StaffName.FillWeight = 250.0!
        Me.StaffName.HeaderText = "Employee Name"
        Me.StaffName.MinimumWidth = 250
        Me.StaffName.Name = "StaffName"
        Me.StaffName.ReadOnly = True
        '
        'FingerNumber
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FingerNumber.DefaultCellStyle = DataGridViewCellStyle5
        Me.FingerNumber.HeaderText = "Finger Print No."
        Me.FingerNumber.MinimumWidth = 100
        Me.FingerNumber.Name = "FingerNumber"
        Me.FingerNumber.ReadOnly = True
        Me.FingerNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TimerFilter
        '
        Me.TimerFilter.Interval = 50
        '
        'SecondAttendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(984, 462)
        Me.Controls.Add(Me.GroupBoxRowsNo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(1000, 500)
        Me.Name = "SecondAttendance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Print"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxRowsNo.ResumeLayout(False)
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRowsNo As Windows.Forms.GroupBox
    Friend WithEvents btnClearFilter As Windows.Forms.Button
    Friend WithEvents btnFilter As Windows.Forms.Button
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents txtEmployeeName As Windows.Forms.TextBox
    Friend WithEvents btnPrint As Windows.Forms.Button
    Friend WithEvents btnPreview As Windows.Forms.Button
    Friend WithEvents DgvList As Windows.Forms.DataGridView
    Friend WithEvents PrintPreviewPage As Windows.Forms.PrintPreviewControl
    Friend WithEvents dtpEndDate As Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartDate As Windows.Forms.DateTimePicker
    Friend WithEvents PrintOut As Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SerialNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCardNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StaffName As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FingerNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNextMonth As Windows.Forms.Button
    Friend WithEvents btnPreviousMonth As Windows.Forms.Button
    Friend WithEvents ComboBoxGroup As Windows.Forms.ComboBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents TimerLoadForm As Windows.Forms.Timer
    Friend WithEvents TimerFilter As Windows.Forms.Timer
End Class

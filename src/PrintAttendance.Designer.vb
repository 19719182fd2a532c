<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintAttendance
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
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDuplicateIdRemove = New System.Windows.Forms.Button()
        Me.btnSwithPage = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnRoundDays = New System.Windows.Forms.Button()
        Me.ComboBoxSection = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvSetupSerial = New System.Windows.Forms.DataGridView()
        Me.IdNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Finger = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Positions = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RowSpace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Print = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSaveDesign = New System.Windows.Forms.Button()
        Me.btnEditDesign = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnPreviousMonth = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrintPreviewPage = New System.Windows.Forms.PrintPreviewControl()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvSetupSerial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnDuplicateIdRemove)
        Me.GroupBox1.Controls.Add(Me.btnSwithPage)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnRoundDays)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSection)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dgvSetupSerial)
        Me.GroupBox1.Controls.Add(Me.btnPreview)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.btnCheck)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnSaveDesign)
        Me.GroupBox1.Controls.Add(Me.btnEditDesign)
        Me.GroupBox1.Controls.Add(Me.btnNextMonth)
        Me.GroupBox1.Controls.Add(Me.btnPreviousMonth)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.dtpStartDate)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(572, 538)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Option"
        '
        'btnDuplicateIdRemove
        '
        Me.btnDuplicateIdRemove.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDuplicateIdRemove.Location = New System.Drawing.Point(3, 512)
        Me.btnDuplicateIdRemove.Name = "btnDuplicateIdRemove"
        Me.btnDuplicateIdRemove.Size = New System.Drawing.Size(566, 23)
        Me.btnDuplicateIdRemove.TabIndex = 10
        Me.btnDuplicateIdRemove.Text = "Delete Match Ids For Attendance"
        Me.btnDuplicateIdRemove.UseVisualStyleBackColor = True
        '
        'btnSwithPage
        '
        Me.btnSwithPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSwithPage.BackColor = System.Drawing.Color.Green
        Me.btnSwithPage.ForeColor = System.Drawing.Color.White
        Me.btnSwithPage.Location = New System.Drawing.Point(516, 452)
        Me.btnSwithPage.Name = "btnSwithPage"
        Me.btnSwithPage.Size = New System.Drawing.Size(50, 42)
        Me.btnSwithPage.TabIndex = 9
        Me.btnSwithPage.Text = "Swith"
        Me.btnSwithPage.UseVisualStyleBackColor = False
        Me.btnSwithPage.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(448, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Month Change"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(309, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Days 11/26"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(103, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Attendance Date"
        '
        'btnRoundDays
        '
        Me.btnRoundDays.BackColor = System.Drawing.Color.Green
        Me.btnRoundDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnRoundDays.ForeColor = System.Drawing.Color.White
        Me.btnRoundDays.Location = New System.Drawing.Point(304, 39)
        Me.btnRoundDays.Name = "btnRoundDays"
        Me.btnRoundDays.Size = New System.Drawing.Size(76, 26)
        Me.btnRoundDays.TabIndex = 7
        Me.btnRoundDays.Text = "@"
        Me.btnRoundDays.UseVisualStyleBackColor = False
        '
        'ComboBoxSection
        '
        Me.ComboBoxSection.DropDownHeight = 200
        Me.ComboBoxSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSection.DropDownWidth = 200
        Me.ComboBoxSection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ComboBoxSection.FormattingEnabled = True
        Me.ComboBoxSection.IntegralHeight = False
        Me.ComboBoxSection.Location = New System.Drawing.Point(6, 90)
        Me.ComboBoxSection.Name = "ComboBoxSection"
        Me.ComboBoxSection.Size = New System.Drawing.Size(560, 28)
        Me.ComboBoxSection.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(250, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Section"
        '
        'dgvSetupSerial
        '
        Me.dgvSetupSerial.AllowUserToAddRows = False
        Me.dgvSetupSerial.AllowUserToDeleteRows = False
        Me.dgvSetupSerial.AllowUserToResizeColumns = False
        Me.dgvSetupSerial.AllowUserToResizeRows = False
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.dgvSetupSerial.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvSetupSerial.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSetupSerial.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSetupSerial.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvSetupSerial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetupSerial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdNumber, Me.EmployeeName, Me.Finger, Me.SubGroup, Me.Positions, Me.RowSpace, Me.Print})
        Me.dgvSetupSerial.Location = New System.Drawing.Point(6, 124)
        Me.dgvSetupSerial.MultiSelect = False
        Me.dgvSetupSerial.Name = "dgvSetupSerial"
        Me.dgvSetupSerial.ReadOnly = True
        Me.dgvSetupSerial.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvSetupSerial.RowHeadersVisible = False
        Me.dgvSetupSerial.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.dgvSetupSerial.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvSetupSerial.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetupSerial.Size = New System.Drawing.Size(560, 324)
        Me.dgvSetupSerial.TabIndex = 4
        '
        'IdNumber
        '
        Me.IdNumber.FillWeight = 80.0!
        Me.IdNumber.HeaderText = "IdNumber"
        Me.IdNumber.MinimumWidth = 80
        Me.IdNumber.Name = "IdNumber"
        Me.IdNumber.ReadOnly = True
        Me.IdNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdNumber.Width = 80
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.FillWeight = 140.0!
        Me.EmployeeName.HeaderText = "EmployeeName"
        Me.EmployeeName.MinimumWidth = 140
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Finger
        '
        Me.Finger.FillWeight = 50.0!
        Me.Finger.HeaderText = "Finger"
        Me.Finger.MinimumWidth = 50
        Me.Finger.Name = "Finger"
        Me.Finger.ReadOnly = True
        Me.Finger.Width = 50
        '
        'SubGroup
        '
        Me.SubGroup.HeaderText = "SubGroup"
        Me.SubGroup.MinimumWidth = 110
        Me.SubGroup.Name = "SubGroup"
        Me.SubGroup.ReadOnly = True
        Me.SubGroup.Width = 110
        '
        'Positions
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Positions.DefaultCellStyle = DataGridViewCellStyle26
        Me.Positions.FillWeight = 45.0!
        Me.Positions.HeaderText = "Position"
        Me.Positions.MinimumWidth = 45
        Me.Positions.Name = "Positions"
        Me.Positions.ReadOnly = True
        Me.Positions.Width = 45
        '
        'RowSpace
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RowSpace.DefaultCellStyle = DataGridViewCellStyle27
        Me.RowSpace.FillWeight = 60.0!
        Me.RowSpace.HeaderText = "RowSpace"
        Me.RowSpace.MinimumWidth = 60
        Me.RowSpace.Name = "RowSpace"
        Me.RowSpace.ReadOnly = True
        Me.RowSpace.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RowSpace.Width = 60
        '
        'Print
        '
        Me.Print.FillWeight = 40.0!
        Me.Print.HeaderText = "Print"
        Me.Print.MinimumWidth = 40
        Me.Print.Name = "Print"
        Me.Print.ReadOnly = True
        Me.Print.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Print.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Print.Width = 40
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.BackColor = System.Drawing.Color.GreenYellow
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btnPreview.Location = New System.Drawing.Point(176, 452)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(157, 42)
        Me.btnPreview.TabIndex = 3
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.Color.Honeydew
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btnPrint.ForeColor = System.Drawing.Color.Crimson
        Me.btnPrint.Location = New System.Drawing.Point(353, 452)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(157, 42)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print Page"
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'btnCheck
        '
        Me.btnCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCheck.BackColor = System.Drawing.SystemColors.InfoText
        Me.btnCheck.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.btnCheck.Location = New System.Drawing.Point(95, 477)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(75, 23)
        Me.btnCheck.TabIndex = 3
        Me.btnCheck.Text = "Check All"
        Me.btnCheck.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.SystemColors.InfoText
        Me.btnDelete.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.btnDelete.Location = New System.Drawing.Point(14, 477)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnSaveDesign
        '
        Me.btnSaveDesign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDesign.BackColor = System.Drawing.SystemColors.InfoText
        Me.btnSaveDesign.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.btnSaveDesign.Location = New System.Drawing.Point(95, 452)
        Me.btnSaveDesign.Name = "btnSaveDesign"
        Me.btnSaveDesign.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveDesign.TabIndex = 3
        Me.btnSaveDesign.Text = "Save"
        Me.btnSaveDesign.UseVisualStyleBackColor = False
        '
        'btnEditDesign
        '
        Me.btnEditDesign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEditDesign.BackColor = System.Drawing.SystemColors.InfoText
        Me.btnEditDesign.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.btnEditDesign.Location = New System.Drawing.Point(14, 452)
        Me.btnEditDesign.Name = "btnEditDesign"
        Me.btnEditDesign.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDesign.TabIndex = 3
        Me.btnEditDesign.Text = "Edit"
        Me.btnEditDesign.UseVisualStyleBackColor = False
        '
        'btnNextMonth
        '
        Me.btnNextMonth.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnNextMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNextMonth.ForeColor = System.Drawing.Color.Cornsilk
        Me.btnNextMonth.Location = New System.Drawing.Point(490, 39)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(76, 26)
        Me.btnNextMonth.TabIndex = 2
        Me.btnNextMonth.Text = ">"
        Me.btnNextMonth.UseVisualStyleBackColor = False
        '
        'btnPreviousMonth
        '
        Me.btnPreviousMonth.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnPreviousMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnPreviousMonth.ForeColor = System.Drawing.Color.Cornsilk
        Me.btnPreviousMonth.Location = New System.Drawing.Point(409, 39)
        Me.btnPreviousMonth.Name = "btnPreviousMonth"
        Me.btnPreviousMonth.Size = New System.Drawing.Size(76, 26)
        Me.btnPreviousMonth.TabIndex = 2
        Me.btnPreviousMonth.Text = "<"
        Me.btnPreviousMonth.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(136, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "to"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MMM/yyyy"
        Me.dtpEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(161, 39)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(120, 23)
        Me.dtpEndDate.TabIndex = 0
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "dd/MMM/yyyy"
        Me.dtpStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(14, 39)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(120, 23)
        Me.dtpStartDate.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PrintPreviewPage)
        Me.GroupBox2.Location = New System.Drawing.Point(590, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(532, 538)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Print Page"
        '
        'PrintPreviewPage
        '
        Me.PrintPreviewPage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewPage.BackColor = System.Drawing.Color.White
        Me.PrintPreviewPage.Location = New System.Drawing.Point(6, 19)
        Me.PrintPreviewPage.Name = "PrintPreviewPage"
        Me.PrintPreviewPage.Size = New System.Drawing.Size(520, 481)
        Me.PrintPreviewPage.TabIndex = 0
        '
        'PrintAttendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(1134, 562)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(1150, 600)
        Me.Name = "PrintAttendance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Attendance"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvSetupSerial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnPreviousMonth As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSaveDesign As System.Windows.Forms.Button
    Friend WithEvents btnEditDesign As System.Windows.Forms.Button
    Friend WithEvents dgvSetupSerial As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBoxSection As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnRoundDays As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewPage As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSwithPage As System.Windows.Forms.Button
    Friend WithEvents IdNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Finger As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Positions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RowSpace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Print As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnDuplicateIdRemove As System.Windows.Forms.Button
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AttendanceList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblWorkDaysShow = New System.Windows.Forms.Label()
        Me.ComboBoxInfo = New System.Windows.Forms.ComboBox()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.lblEmployeeDetails = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxRecordsQty = New System.Windows.Forms.GroupBox()
        Me.dgvAttendanceList = New System.Windows.Forms.DataGridView()
        Me.TimerTextChange = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRecordsQty.SuspendLayout()
        CType(Me.dgvAttendanceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.btnCopy)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblWorkDaysShow)
        Me.GroupBox1.Controls.Add(Me.ComboBoxInfo)
        Me.GroupBox1.Controls.Add(Me.PictureBoxStaffImage)
        Me.GroupBox1.Controls.Add(Me.lblEmployeeDetails)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.dtpMonthYear)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1060, 113)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnCopy
        '
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(15, 47)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(53, 26)
        Me.btnCopy.TabIndex = 15
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(304, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Work Days :"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(614, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Directory List :"
        '
        'lblWorkDaysShow
        '
        Me.lblWorkDaysShow.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblWorkDaysShow.AutoSize = True
        Me.lblWorkDaysShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblWorkDaysShow.Location = New System.Drawing.Point(379, 13)
        Me.lblWorkDaysShow.Name = "lblWorkDaysShow"
        Me.lblWorkDaysShow.Size = New System.Drawing.Size(18, 20)
        Me.lblWorkDaysShow.TabIndex = 14
        Me.lblWorkDaysShow.Text = "0"
        '
        'ComboBoxInfo
        '
        Me.ComboBoxInfo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxInfo.BackColor = System.Drawing.Color.White
        Me.ComboBoxInfo.DropDownHeight = 250
        Me.ComboBoxInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInfo.DropDownWidth = 250
        Me.ComboBoxInfo.FormattingEnabled = True
        Me.ComboBoxInfo.IntegralHeight = False
        Me.ComboBoxInfo.Items.AddRange(New Object() {"1). Satus:>(Use only the values ​​below))", "            P = 100% Percent", "            U = 0% Percent", "            F = 25% Percent", "            H = 50% Percent", "            S = 75% Percent", "            C = 100% (Company)", "More Type : 0.01 to 0.99", "2). OverTime:>(Use only the values ​​below))", "             Y = YES", "             N = NO [Optional..]", "3). Comment:>(Use only the values ​​below))", "             Any Message [[Optional]..]"})
        Me.ComboBoxInfo.Location = New System.Drawing.Point(700, 19)
        Me.ComboBoxInfo.Name = "ComboBoxInfo"
        Me.ComboBoxInfo.Size = New System.Drawing.Size(300, 23)
        Me.ComboBoxInfo.TabIndex = 13
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(99, 22)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(65, 65)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 9
        Me.PictureBoxStaffImage.TabStop = False
        '
        'lblEmployeeDetails
        '
        Me.lblEmployeeDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblEmployeeDetails.Font = New System.Drawing.Font("Arial Rounded MT Bold", 10.0!)
        Me.lblEmployeeDetails.Location = New System.Drawing.Point(3, 89)
        Me.lblEmployeeDetails.Name = "lblEmployeeDetails"
        Me.lblEmployeeDetails.Size = New System.Drawing.Size(1054, 21)
        Me.lblEmployeeDetails.TabIndex = 6
        Me.lblEmployeeDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Britannic Bold", 14.0!)
        Me.Label2.Location = New System.Drawing.Point(539, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 21)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "ID Card Number :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Britannic Bold", 14.0!)
        Me.Label1.Location = New System.Drawing.Point(261, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Date :"
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIdCardNumber.Font = New System.Drawing.Font("Britannic Bold", 14.0!)
        Me.txtIdCardNumber.Location = New System.Drawing.Point(700, 49)
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.Size = New System.Drawing.Size(189, 28)
        Me.txtIdCardNumber.TabIndex = 4
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRetrieve.Font = New System.Drawing.Font("Britannic Bold", 14.0!)
        Me.btnRetrieve.Location = New System.Drawing.Point(895, 48)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(105, 28)
        Me.btnRetrieve.TabIndex = 3
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = True
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 14.0!)
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(325, 49)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(204, 28)
        Me.dtpMonthYear.TabIndex = 2
        '
        'GroupBoxRecordsQty
        '
        Me.GroupBoxRecordsQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRecordsQty.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxRecordsQty.Controls.Add(Me.dgvAttendanceList)
        Me.GroupBoxRecordsQty.Location = New System.Drawing.Point(12, 134)
        Me.GroupBoxRecordsQty.Name = "GroupBoxRecordsQty"
        Me.GroupBoxRecordsQty.Size = New System.Drawing.Size(1060, 344)
        Me.GroupBoxRecordsQty.TabIndex = 0
        Me.GroupBoxRecordsQty.TabStop = False
        Me.GroupBoxRecordsQty.Text = "0 Records"
        '
        'dgvAttendanceList
        '
        Me.dgvAttendanceList.AllowUserToAddRows = False
        Me.dgvAttendanceList.AllowUserToDeleteRows = False
        Me.dgvAttendanceList.AllowUserToResizeColumns = False
        Me.dgvAttendanceList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Lime
        Me.dgvAttendanceList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttendanceList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAttendanceList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvAttendanceList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.dgvAttendanceList.BackgroundColor = System.Drawing.Color.Black
        Me.dgvAttendanceList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttendanceList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvAttendanceList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Lime
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAttendanceList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAttendanceList.ColumnHeadersHeight = 50
        Me.dgvAttendanceList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Lime
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttendanceList.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAttendanceList.Location = New System.Drawing.Point(6, 20)
        Me.dgvAttendanceList.MultiSelect = False
        Me.dgvAttendanceList.Name = "dgvAttendanceList"
        Me.dgvAttendanceList.ReadOnly = True
        Me.dgvAttendanceList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Lime
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAttendanceList.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAttendanceList.RowHeadersVisible = False
        Me.dgvAttendanceList.RowHeadersWidth = 50
        Me.dgvAttendanceList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Lime
        Me.dgvAttendanceList.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAttendanceList.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvAttendanceList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttendanceList.Size = New System.Drawing.Size(1048, 307)
        Me.dgvAttendanceList.TabIndex = 1
        '
        'TimerTextChange
        '
        Me.TimerTextChange.Interval = 50
        '
        'TimerLoadForm
        '
        '
        'BackgroundWorkerStaffImage
        '
        '
        'AttendanceList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 512)
        Me.Controls.Add(Me.GroupBoxRecordsQty)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1100, 550)
        Me.Name = "AttendanceList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance List"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRecordsQty.ResumeLayout(False)
        CType(Me.dgvAttendanceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRecordsQty As System.Windows.Forms.GroupBox
    Friend WithEvents dtpMonthYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents dgvAttendanceList As System.Windows.Forms.DataGridView
    Friend WithEvents lblEmployeeDetails As System.Windows.Forms.Label
    Friend WithEvents TimerTextChange As System.Windows.Forms.Timer
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxStaffImage As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents ComboBoxInfo As System.Windows.Forms.ComboBox
    Friend WithEvents lblWorkDaysShow As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
End Class

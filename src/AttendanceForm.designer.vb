Partial Class AttendanceForm
    Inherits System.Windows.Forms.Form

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
        Me.GroupBoxAttDate = New System.Windows.Forms.GroupBox()
        Me.LinkLabelAttendanceList = New System.Windows.Forms.LinkLabel()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.btnPreviousMonth = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.lblDevoider = New System.Windows.Forms.Label()
        Me.lblTotalAttendanceRecords = New System.Windows.Forms.Label()
        Me.lblAttendanceRecordNumber = New System.Windows.Forms.Label()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblEmployeeGroupsSubGroup = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.TimerSelectedStaffAttShow = New System.Windows.Forms.Timer(Me.components)
        Me.dgvAttendance = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.PanelChangeData = New System.Windows.Forms.Panel()
        Me.btnAFirst = New System.Windows.Forms.Button()
        Me.btnANext = New System.Windows.Forms.Button()
        Me.btnAPrevious = New System.Windows.Forms.Button()
        Me.btnALast = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCurrentAttendance = New System.Windows.Forms.Label()
        Me.lblTotalAttendance = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblCurrentEmployee = New System.Windows.Forms.Label()
        Me.lblTotalEmployee = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblProcessStatus = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ComboBoxInfo = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblStatusMore = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtFingerNumber = New System.Windows.Forms.TextBox()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblEmployeeNameNationality = New System.Windows.Forms.Label()
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblTotalWorkDays = New System.Windows.Forms.Label()
        Me.lblTotalOverTime = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnCheckAll = New System.Windows.Forms.Button()
        Me.btnUnCheckAll = New System.Windows.Forms.Button()
        Me.TimerCheckAttTime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAttListShow = New System.Windows.Forms.Timer(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblOverTimeRate = New System.Windows.Forms.TextBox()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxAttDate.SuspendLayout()
        CType(Me.dgvAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelChangeData.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxAttDate
        '
        Me.GroupBoxAttDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAttDate.Controls.Add(Me.LinkLabelAttendanceList)
        Me.GroupBoxAttDate.Controls.Add(Me.dtpMonthYear)
        Me.GroupBoxAttDate.Controls.Add(Me.btnPreviousMonth)
        Me.GroupBoxAttDate.Controls.Add(Me.btnNextMonth)
        Me.GroupBoxAttDate.Controls.Add(Me.lblDevoider)
        Me.GroupBoxAttDate.Controls.Add(Me.lblTotalAttendanceRecords)
        Me.GroupBoxAttDate.Controls.Add(Me.lblAttendanceRecordNumber)
        Me.GroupBoxAttDate.Location = New System.Drawing.Point(16, 21)
        Me.GroupBoxAttDate.Name = "GroupBoxAttDate"
        Me.GroupBoxAttDate.Size = New System.Drawing.Size(1154, 87)
        Me.GroupBoxAttDate.TabIndex = 2
        Me.GroupBoxAttDate.TabStop = False
        '
        'LinkLabelAttendanceList
        '
        Me.LinkLabelAttendanceList.AutoSize = True
        Me.LinkLabelAttendanceList.Location = New System.Drawing.Point(51, 40)
        Me.LinkLabelAttendanceList.Name = "LinkLabelAttendanceList"
        Me.LinkLabelAttendanceList.Size = New System.Drawing.Size(81, 13)
        Me.LinkLabelAttendanceList.TabIndex = 12
        Me.LinkLabelAttendanceList.TabStop = True
        Me.LinkLabelAttendanceList.Text = "Attendance List"
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 22.0!)
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(407, 40)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(333, 40)
        Me.dtpMonthYear.TabIndex = 1
        '
        'btnPreviousMonth
        '
        Me.btnPreviousMonth.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPreviousMonth.BackColor = System.Drawing.Color.White
        Me.btnPreviousMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPreviousMonth.Font = New System.Drawing.Font("Batang", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousMonth.ForeColor = System.Drawing.Color.DarkOrange
        Me.btnPreviousMonth.Location = New System.Drawing.Point(301, 38)
        Me.btnPreviousMonth.Name = "btnPreviousMonth"
        Me.btnPreviousMonth.Size = New System.Drawing.Size(100, 45)
        Me.btnPreviousMonth.TabIndex = 0
        Me.btnPreviousMonth.Text = "|<"
        Me.btnPreviousMonth.UseVisualStyleBackColor = False
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNextMonth.BackColor = System.Drawing.Color.White
        Me.btnNextMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNextMonth.Font = New System.Drawing.Font("Batang", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextMonth.ForeColor = System.Drawing.Color.DarkOrange
        Me.btnNextMonth.Location = New System.Drawing.Point(746, 38)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(100, 45)
        Me.btnNextMonth.TabIndex = 2
        Me.btnNextMonth.Text = ">|"
        Me.btnNextMonth.UseVisualStyleBackColor = False
        '
        'lblDevoider
        '
        Me.lblDevoider.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblDevoider.AutoSize = True
        Me.lblDevoider.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevoider.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblDevoider.Location = New System.Drawing.Point(549, 23)
        Me.lblDevoider.Name = "lblDevoider"
        Me.lblDevoider.Size = New System.Drawing.Size(13, 13)
        Me.lblDevoider.TabIndex = 11
        Me.lblDevoider.Text = "/"
        Me.lblDevoider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalAttendanceRecords
        '
        Me.lblTotalAttendanceRecords.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTotalAttendanceRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAttendanceRecords.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotalAttendanceRecords.Location = New System.Drawing.Point(570, 18)
        Me.lblTotalAttendanceRecords.Name = "lblTotalAttendanceRecords"
        Me.lblTotalAttendanceRecords.Size = New System.Drawing.Size(105, 23)
        Me.lblTotalAttendanceRecords.TabIndex = 11
        Me.lblTotalAttendanceRecords.Text = "0"
        Me.lblTotalAttendanceRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttendanceRecordNumber
        '
        Me.lblAttendanceRecordNumber.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAttendanceRecordNumber.AutoSize = True
        Me.lblAttendanceRecordNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendanceRecordNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblAttendanceRecordNumber.Location = New System.Drawing.Point(520, 23)
        Me.lblAttendanceRecordNumber.Name = "lblAttendanceRecordNumber"
        Me.lblAttendanceRecordNumber.Size = New System.Drawing.Size(14, 13)
        Me.lblAttendanceRecordNumber.TabIndex = 11
        Me.lblAttendanceRecordNumber.Text = "0"
        Me.lblAttendanceRecordNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnFirst.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnFirst.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.Location = New System.Drawing.Point(4, 9)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(32, 25)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "||<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnLast.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnLast.ForeColor = System.Drawing.Color.Black
        Me.btnLast.Location = New System.Drawing.Point(105, 9)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(32, 25)
        Me.btnLast.TabIndex = 1
        Me.btnLast.Text = ">||"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnPrevious.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnPrevious.ForeColor = System.Drawing.Color.Black
        Me.btnPrevious.Location = New System.Drawing.Point(37, 9)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(32, 25)
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "|<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnNext.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(71, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 25)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = ">|"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'lblEmployeeGroupsSubGroup
        '
        Me.lblEmployeeGroupsSubGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblEmployeeGroupsSubGroup.AutoSize = True
        Me.lblEmployeeGroupsSubGroup.Location = New System.Drawing.Point(860, 44)
        Me.lblEmployeeGroupsSubGroup.Name = "lblEmployeeGroupsSubGroup"
        Me.lblEmployeeGroupsSubGroup.Size = New System.Drawing.Size(10, 13)
        Me.lblEmployeeGroupsSubGroup.TabIndex = 10
        Me.lblEmployeeGroupsSubGroup.Text = "."
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(805, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Work For :"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(457, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "ID :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Employee Name :"
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSave.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(1014, 27)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(92, 35)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnEdit.BackColor = System.Drawing.Color.Chocolate
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(923, 27)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(92, 35)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'TimerSelectedStaffAttShow
        '
        Me.TimerSelectedStaffAttShow.Interval = 500
        '
        'dgvAttendance
        '
        Me.dgvAttendance.AllowUserToAddRows = False
        Me.dgvAttendance.AllowUserToDeleteRows = False
        Me.dgvAttendance.AllowUserToResizeColumns = False
        Me.dgvAttendance.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvAttendance.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttendance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAttendance.BackgroundColor = System.Drawing.Color.Black
        Me.dgvAttendance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttendance.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvAttendance.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAttendance.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAttendance.ColumnHeadersHeight = 50
        Me.dgvAttendance.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttendance.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAttendance.Location = New System.Drawing.Point(84, 207)
        Me.dgvAttendance.MultiSelect = False
        Me.dgvAttendance.Name = "dgvAttendance"
        Me.dgvAttendance.ReadOnly = True
        Me.dgvAttendance.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAttendance.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAttendance.RowHeadersVisible = False
        Me.dgvAttendance.RowHeadersWidth = 50
        Me.dgvAttendance.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvAttendance.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAttendance.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvAttendance.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvAttendance.Size = New System.Drawing.Size(990, 228)
        Me.dgvAttendance.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.PictureBoxStaffImage)
        Me.Panel2.Controls.Add(Me.PanelChangeData)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Location = New System.Drawing.Point(16, 436)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1154, 87)
        Me.Panel2.TabIndex = 50
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDelete.BackColor = System.Drawing.Color.Chocolate
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(740, 27)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(92, 35)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(84, 83)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 17
        Me.PictureBoxStaffImage.TabStop = False
        '
        'PanelChangeData
        '
        Me.PanelChangeData.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelChangeData.Controls.Add(Me.btnAFirst)
        Me.PanelChangeData.Controls.Add(Me.btnFirst)
        Me.PanelChangeData.Controls.Add(Me.btnANext)
        Me.PanelChangeData.Controls.Add(Me.btnAPrevious)
        Me.PanelChangeData.Controls.Add(Me.btnNext)
        Me.PanelChangeData.Controls.Add(Me.btnALast)
        Me.PanelChangeData.Controls.Add(Me.btnPrevious)
        Me.PanelChangeData.Controls.Add(Me.btnLast)
        Me.PanelChangeData.Location = New System.Drawing.Point(85, 2)
        Me.PanelChangeData.Name = "PanelChangeData"
        Me.PanelChangeData.Size = New System.Drawing.Size(143, 77)
        Me.PanelChangeData.TabIndex = 16
        '
        'btnAFirst
        '
        Me.btnAFirst.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnAFirst.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnAFirst.ForeColor = System.Drawing.Color.Black
        Me.btnAFirst.Location = New System.Drawing.Point(4, 46)
        Me.btnAFirst.Name = "btnAFirst"
        Me.btnAFirst.Size = New System.Drawing.Size(32, 25)
        Me.btnAFirst.TabIndex = 0
        Me.btnAFirst.Text = "||<"
        Me.btnAFirst.UseVisualStyleBackColor = False
        '
        'btnANext
        '
        Me.btnANext.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnANext.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnANext.ForeColor = System.Drawing.Color.Black
        Me.btnANext.Location = New System.Drawing.Point(71, 46)
        Me.btnANext.Name = "btnANext"
        Me.btnANext.Size = New System.Drawing.Size(32, 25)
        Me.btnANext.TabIndex = 3
        Me.btnANext.Text = ">|"
        Me.btnANext.UseVisualStyleBackColor = False
        '
        'btnAPrevious
        '
        Me.btnAPrevious.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnAPrevious.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnAPrevious.ForeColor = System.Drawing.Color.Black
        Me.btnAPrevious.Location = New System.Drawing.Point(37, 46)
        Me.btnAPrevious.Name = "btnAPrevious"
        Me.btnAPrevious.Size = New System.Drawing.Size(32, 25)
        Me.btnAPrevious.TabIndex = 2
        Me.btnAPrevious.Text = "|<"
        Me.btnAPrevious.UseVisualStyleBackColor = False
        '
        'btnALast
        '
        Me.btnALast.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnALast.Font = New System.Drawing.Font("Batang", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnALast.ForeColor = System.Drawing.Color.Black
        Me.btnALast.Location = New System.Drawing.Point(105, 46)
        Me.btnALast.Name = "btnALast"
        Me.btnALast.Size = New System.Drawing.Size(32, 25)
        Me.btnALast.TabIndex = 1
        Me.btnALast.Text = ">||"
        Me.btnALast.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.lblCurrentAttendance)
        Me.Panel5.Controls.Add(Me.lblTotalAttendance)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.lblCurrentEmployee)
        Me.Panel5.Controls.Add(Me.lblTotalEmployee)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(231, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(235, 77)
        Me.Panel5.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(47, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 14)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Attendance Serial Number"
        '
        'lblCurrentAttendance
        '
        Me.lblCurrentAttendance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentAttendance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentAttendance.Location = New System.Drawing.Point(5, 58)
        Me.lblCurrentAttendance.Name = "lblCurrentAttendance"
        Me.lblCurrentAttendance.Size = New System.Drawing.Size(98, 16)
        Me.lblCurrentAttendance.TabIndex = 19
        Me.lblCurrentAttendance.Text = "0"
        Me.lblCurrentAttendance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalAttendance
        '
        Me.lblTotalAttendance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAttendance.ForeColor = System.Drawing.Color.Black
        Me.lblTotalAttendance.Location = New System.Drawing.Point(127, 58)
        Me.lblTotalAttendance.Name = "lblTotalAttendance"
        Me.lblTotalAttendance.Size = New System.Drawing.Size(105, 16)
        Me.lblTotalAttendance.TabIndex = 18
        Me.lblTotalAttendance.Text = "0"
        Me.lblTotalAttendance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(109, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 14)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "/"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(51, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 14)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Employee Serial Number"
        '
        'lblCurrentEmployee
        '
        Me.lblCurrentEmployee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentEmployee.Location = New System.Drawing.Point(3, 20)
        Me.lblCurrentEmployee.Name = "lblCurrentEmployee"
        Me.lblCurrentEmployee.Size = New System.Drawing.Size(98, 16)
        Me.lblCurrentEmployee.TabIndex = 15
        Me.lblCurrentEmployee.Text = "0"
        Me.lblCurrentEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalEmployee
        '
        Me.lblTotalEmployee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblTotalEmployee.Location = New System.Drawing.Point(125, 20)
        Me.lblTotalEmployee.Name = "lblTotalEmployee"
        Me.lblTotalEmployee.Size = New System.Drawing.Size(105, 16)
        Me.lblTotalEmployee.TabIndex = 14
        Me.lblTotalEmployee.Text = "0"
        Me.lblTotalEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(107, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 14)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "/"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.Controls.Add(Me.lblProcessStatus)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(469, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(219, 77)
        Me.Panel1.TabIndex = 16
        '
        'lblProcessStatus
        '
        Me.lblProcessStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProcessStatus.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblProcessStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblProcessStatus.ForeColor = System.Drawing.Color.White
        Me.lblProcessStatus.Location = New System.Drawing.Point(1, 25)
        Me.lblProcessStatus.Name = "lblProcessStatus"
        Me.lblProcessStatus.Size = New System.Drawing.Size(216, 50)
        Me.lblProcessStatus.TabIndex = 17
        Me.lblProcessStatus.Text = "Unpost"
        Me.lblProcessStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(56, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Attendance Status"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.BackColor = System.Drawing.Color.Blue
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(832, 27)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(92, 35)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'ComboBoxInfo
        '
        Me.ComboBoxInfo.BackColor = System.Drawing.Color.White
        Me.ComboBoxInfo.DropDownHeight = 250
        Me.ComboBoxInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInfo.DropDownWidth = 250
        Me.ComboBoxInfo.FormattingEnabled = True
        Me.ComboBoxInfo.IntegralHeight = False
        Me.ComboBoxInfo.Items.AddRange(New Object() {"1). Satus:>(Use only the values ​​below))", "            P = 100% Percent", "            U = 0% Percent", "            F = 25% Percent", "            H = 50% Percent", "            S = 75% Percent", "            C = 100% (Company)", "More Type : 0.01 to 0.99", "2). OverTime:>(Use only the values ​​below))", "             Y = YES", "             N = NO [Optional..]", "3). Comment:>(Use only the values ​​below))", "             Any Message [[Optional]..]"})
        Me.ComboBoxInfo.Location = New System.Drawing.Point(32, 5)
        Me.ComboBoxInfo.Name = "ComboBoxInfo"
        Me.ComboBoxInfo.Size = New System.Drawing.Size(235, 21)
        Me.ComboBoxInfo.TabIndex = 12
        Me.ComboBoxInfo.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ComboBoxInfo)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.lblStatusMore)
        Me.Panel3.Controls.Add(Me.btnSearch)
        Me.Panel3.Controls.Add(Me.txtFingerNumber)
        Me.Panel3.Controls.Add(Me.txtIdCardNumber)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.lblEmployeeGroupsSubGroup)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lblEmployeeNameNationality)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(16, 114)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1154, 87)
        Me.Panel3.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(50, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Status :"
        '
        'lblStatusMore
        '
        Me.lblStatusMore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblStatusMore.AutoSize = True
        Me.lblStatusMore.BackColor = System.Drawing.Color.AliceBlue
        Me.lblStatusMore.Location = New System.Drawing.Point(96, 65)
        Me.lblStatusMore.Name = "lblStatusMore"
        Me.lblStatusMore.Size = New System.Drawing.Size(10, 13)
        Me.lblStatusMore.TabIndex = 14
        Me.lblStatusMore.Text = "."
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSearch.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSearch.Location = New System.Drawing.Point(360, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(408, 23)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Search By : ID Card Number | Finger Print Number"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtFingerNumber
        '
        Me.txtFingerNumber.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtFingerNumber.Location = New System.Drawing.Point(677, 41)
        Me.txtFingerNumber.MaxLength = 10
        Me.txtFingerNumber.Name = "txtFingerNumber"
        Me.txtFingerNumber.Size = New System.Drawing.Size(91, 20)
        Me.txtFingerNumber.TabIndex = 2
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIdCardNumber.Location = New System.Drawing.Point(487, 41)
        Me.txtIdCardNumber.MaxLength = 15
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.Size = New System.Drawing.Size(134, 20)
        Me.txtIdCardNumber.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(629, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Finger :"
        '
        'lblEmployeeNameNationality
        '
        Me.lblEmployeeNameNationality.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblEmployeeNameNationality.AutoSize = True
        Me.lblEmployeeNameNationality.Location = New System.Drawing.Point(96, 44)
        Me.lblEmployeeNameNationality.Name = "lblEmployeeNameNationality"
        Me.lblEmployeeNameNationality.Size = New System.Drawing.Size(10, 13)
        Me.lblEmployeeNameNationality.TabIndex = 10
        Me.lblEmployeeNameNationality.Text = "."
        '
        'BackgroundWorkerStaffImage
        '
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 207)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(71, 206)
        Me.TableLayoutPanel1.TabIndex = 52
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(3, 153)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 53)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Comment :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(3, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 51)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "O/Time :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(3, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 51)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Status :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 51)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Date :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(1073, 207)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 35)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Total WorkDays"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalWorkDays
        '
        Me.lblTotalWorkDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalWorkDays.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTotalWorkDays.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalWorkDays.Location = New System.Drawing.Point(1073, 237)
        Me.lblTotalWorkDays.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblTotalWorkDays.Name = "lblTotalWorkDays"
        Me.lblTotalWorkDays.Size = New System.Drawing.Size(97, 35)
        Me.lblTotalWorkDays.TabIndex = 1
        Me.lblTotalWorkDays.Text = "0.00 / 00"
        Me.lblTotalWorkDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalOverTime
        '
        Me.lblTotalOverTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalOverTime.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTotalOverTime.Font = New System.Drawing.Font("Arial Narrow", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalOverTime.Location = New System.Drawing.Point(1073, 305)
        Me.lblTotalOverTime.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblTotalOverTime.Name = "lblTotalOverTime"
        Me.lblTotalOverTime.Size = New System.Drawing.Size(97, 35)
        Me.lblTotalOverTime.TabIndex = 1
        Me.lblTotalOverTime.Text = "0"
        Me.lblTotalOverTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(1073, 272)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 35)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "OverTime Days"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCheckAll
        '
        Me.btnCheckAll.BackColor = System.Drawing.Color.Black
        Me.btnCheckAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckAll.ForeColor = System.Drawing.Color.Cyan
        Me.btnCheckAll.Location = New System.Drawing.Point(16, 412)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Size = New System.Drawing.Size(68, 23)
        Me.btnCheckAll.TabIndex = 54
        Me.btnCheckAll.Text = "CheckAll"
        Me.btnCheckAll.UseVisualStyleBackColor = False
        Me.btnCheckAll.Visible = False
        '
        'btnUnCheckAll
        '
        Me.btnUnCheckAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnCheckAll.BackColor = System.Drawing.Color.Black
        Me.btnUnCheckAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUnCheckAll.ForeColor = System.Drawing.Color.Cyan
        Me.btnUnCheckAll.Location = New System.Drawing.Point(1073, 407)
        Me.btnUnCheckAll.Name = "btnUnCheckAll"
        Me.btnUnCheckAll.Size = New System.Drawing.Size(99, 28)
        Me.btnUnCheckAll.TabIndex = 54
        Me.btnUnCheckAll.Text = "UnCheckAll"
        Me.btnUnCheckAll.UseVisualStyleBackColor = False
        Me.btnUnCheckAll.Visible = False
        '
        'TimerAttListShow
        '
        Me.TimerAttListShow.Interval = 500
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(1073, 340)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 35)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "OverTime Rate"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOverTimeRate
        '
        Me.lblOverTimeRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOverTimeRate.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblOverTimeRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOverTimeRate.Enabled = False
        Me.lblOverTimeRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.lblOverTimeRate.Location = New System.Drawing.Point(1074, 375)
        Me.lblOverTimeRate.Name = "lblOverTimeRate"
        Me.lblOverTimeRate.ReadOnly = True
        Me.lblOverTimeRate.Size = New System.Drawing.Size(96, 31)
        Me.lblOverTimeRate.TabIndex = 55
        Me.lblOverTimeRate.Text = "0.000"
        Me.lblOverTimeRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimerLoadForm
        '
        '
        'AttendanceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(1184, 562)
        Me.Controls.Add(Me.lblOverTimeRate)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblTotalOverTime)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblTotalWorkDays)
        Me.Controls.Add(Me.btnUnCheckAll)
        Me.Controls.Add(Me.btnCheckAll)
        Me.Controls.Add(Me.dgvAttendance)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBoxAttDate)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1200, 600)
        Me.Name = "AttendanceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Form"
        Me.GroupBoxAttDate.ResumeLayout(False)
        Me.GroupBoxAttDate.PerformLayout()
        CType(Me.dgvAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelChangeData.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

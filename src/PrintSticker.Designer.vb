<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSticker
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
        Me.lblTotalPage = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxPrintersName = New System.Windows.Forms.ComboBox()
        Me.txtPaperQty = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGraded = New System.Windows.Forms.ComboBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBoxRecords = New System.Windows.Forms.GroupBox()
        Me.DgvList = New System.Windows.Forms.DataGridView()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FingerPrint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Present = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRecords.SuspendLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblTotalPage)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrintersName)
        Me.GroupBox1.Controls.Add(Me.txtPaperQty)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGender)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPresent)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubGroup)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGraded)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(960, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblTotalPage
        '
        Me.lblTotalPage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTotalPage.AutoSize = True
        Me.lblTotalPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblTotalPage.Location = New System.Drawing.Point(693, 14)
        Me.lblTotalPage.Name = "lblTotalPage"
        Me.lblTotalPage.Size = New System.Drawing.Size(74, 25)
        Me.lblTotalPage.TabIndex = 50
        Me.lblTotalPage.Text = "0 Page"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(713, 46)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Page Qty"
        '
        'ComboBoxPrintersName
        '
        Me.ComboBoxPrintersName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxPrintersName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrintersName.FormattingEnabled = True
        Me.ComboBoxPrintersName.Location = New System.Drawing.Point(405, 74)
        Me.ComboBoxPrintersName.Name = "ComboBoxPrintersName"
        Me.ComboBoxPrintersName.Size = New System.Drawing.Size(277, 21)
        Me.ComboBoxPrintersName.TabIndex = 49
        Me.ComboBoxPrintersName.TabStop = False
        '
        'txtPaperQty
        '
        Me.txtPaperQty.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtPaperQty.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtPaperQty.Location = New System.Drawing.Point(705, 65)
        Me.txtPaperQty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPaperQty.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPaperQty.Name = "txtPaperQty"
        Me.txtPaperQty.Size = New System.Drawing.Size(69, 26)
        Me.txtPaperQty.TabIndex = 19
        Me.txtPaperQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPaperQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(317, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Selected Printer :"
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"MALE", "FEMALE", "NULL"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(114, 55)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxGender.TabIndex = 39
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(114, 25)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxCountry.TabIndex = 38
        '
        'ComboBoxPresent
        '
        Me.ComboBoxPresent.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxPresent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPresent.FormattingEnabled = True
        Me.ComboBoxPresent.Items.AddRange(New Object() {"Active", "Vacation", "Transfer", "Sick", "Cancel", "Escapee"})
        Me.ComboBoxPresent.Location = New System.Drawing.Point(405, 36)
        Me.ComboBoxPresent.Name = "ComboBoxPresent"
        Me.ComboBoxPresent.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxPresent.TabIndex = 41
        '
        'ComboBoxSubGroup
        '
        Me.ComboBoxSubGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxSubGroup.DropDownHeight = 100
        Me.ComboBoxSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSubGroup.DropDownWidth = 100
        Me.ComboBoxSubGroup.FormattingEnabled = True
        Me.ComboBoxSubGroup.IntegralHeight = False
        Me.ComboBoxSubGroup.ItemHeight = 13
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(114, 84)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxSubGroup.TabIndex = 40
        '
        'ComboBoxGraded
        '
        Me.ComboBoxGraded.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxGraded.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGraded.FormattingEnabled = True
        Me.ComboBoxGraded.Items.AddRange(New Object() {"NULL", "A+", "B+", "C+"})
        Me.ComboBoxGraded.Location = New System.Drawing.Point(582, 36)
        Me.ComboBoxGraded.Name = "ComboBoxGraded"
        Me.ComboBoxGraded.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxGraded.TabIndex = 42
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRetrieve.BackColor = System.Drawing.Color.Bisque
        Me.btnRetrieve.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnRetrieve.ForeColor = System.Drawing.Color.Black
        Me.btnRetrieve.Location = New System.Drawing.Point(808, 66)
        Me.btnRetrieve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(102, 39)
        Me.btnRetrieve.TabIndex = 46
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.Green
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(807, 21)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 39)
        Me.btnPrint.TabIndex = 47
        Me.btnPrint.Text = "Print Out"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(68, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "Gender :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(54, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Nationality :"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(355, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Present : "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(533, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Graded : "
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(54, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "SubGroup : "
        '
        'GroupBoxRecords
        '
        Me.GroupBoxRecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRecords.Controls.Add(Me.DgvList)
        Me.GroupBoxRecords.Location = New System.Drawing.Point(12, 143)
        Me.GroupBoxRecords.Name = "GroupBoxRecords"
        Me.GroupBoxRecords.Size = New System.Drawing.Size(960, 271)
        Me.GroupBoxRecords.TabIndex = 1
        Me.GroupBoxRecords.TabStop = False
        Me.GroupBoxRecords.Text = "0 Rows"
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.DgvList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvList.BackgroundColor = System.Drawing.Color.DarkCyan
        Me.DgvList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeName, Me.Nationality, Me.Gender, Me.FingerPrint, Me.Group, Me.SubGroup, Me.Grade, Me.IdCardNo, Me.Present})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvList.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvList.Location = New System.Drawing.Point(6, 19)
        Me.DgvList.MultiSelect = False
        Me.DgvList.Name = "DgvList"
        Me.DgvList.ReadOnly = True
        Me.DgvList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvList.RowHeadersVisible = False
        Me.DgvList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.DgvList.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvList.Size = New System.Drawing.Size(947, 246)
        Me.DgvList.TabIndex = 12
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.MinimumWidth = 180
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Nationality
        '
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        Me.Nationality.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Gender
        '
        Me.Gender.HeaderText = "Gender"
        Me.Gender.MinimumWidth = 25
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        Me.Gender.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gender.Width = 50
        '
        'FingerPrint
        '
        Me.FingerPrint.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.FingerPrint.HeaderText = "FingerPrint"
        Me.FingerPrint.Name = "FingerPrint"
        Me.FingerPrint.ReadOnly = True
        Me.FingerPrint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Group
        '
        Me.Group.HeaderText = "Group"
        Me.Group.MinimumWidth = 100
        Me.Group.Name = "Group"
        Me.Group.ReadOnly = True
        Me.Group.Width = 120
        '
        'SubGroup
        '
        Me.SubGroup.HeaderText = "SubGroup"
        Me.SubGroup.MinimumWidth = 100
        Me.SubGroup.Name = "SubGroup"
        Me.SubGroup.ReadOnly = True
        Me.SubGroup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SubGroup.Width = 120
        '
        'Grade
        '
        Me.Grade.HeaderText = "Grade"
        Me.Grade.MinimumWidth = 35
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Grade.Width = 40
        '
        'IdCardNo
        '
        Me.IdCardNo.HeaderText = "ID Card Number"
        Me.IdCardNo.MinimumWidth = 100
        Me.IdCardNo.Name = "IdCardNo"
        Me.IdCardNo.ReadOnly = True
        Me.IdCardNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IdCardNo.Width = 120
        '
        'Present
        '
        Me.Present.HeaderText = "Present"
        Me.Present.Name = "Present"
        Me.Present.ReadOnly = True
        Me.Present.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TimerLoadForm
        '
        '
        'PrintSticker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 426)
        Me.Controls.Add(Me.GroupBoxRecords)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimumSize = New System.Drawing.Size(1000, 464)
        Me.Name = "PrintSticker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Sticker"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtPaperQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRecords.ResumeLayout(False)
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBoxGender As ComboBox
    Friend WithEvents ComboBoxCountry As ComboBox
    Friend WithEvents ComboBoxPresent As ComboBox
    Friend WithEvents ComboBoxSubGroup As ComboBox
    Friend WithEvents ComboBoxGraded As ComboBox
    Friend WithEvents btnRetrieve As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ComboBoxPrintersName As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtPaperQty As NumericUpDown
    Friend WithEvents GroupBoxRecords As GroupBox
    Friend WithEvents DgvList As DataGridView
    Friend WithEvents btnPrint As Button
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents lblTotalPage As Label
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents Nationality As DataGridViewTextBoxColumn
    Friend WithEvents Gender As DataGridViewTextBoxColumn
    Friend WithEvents FingerPrint As DataGridViewTextBoxColumn
    Friend WithEvents Group As DataGridViewTextBoxColumn
    Friend WithEvents SubGroup As DataGridViewTextBoxColumn
    Friend WithEvents Grade As DataGridViewTextBoxColumn
    Friend WithEvents IdCardNo As DataGridViewTextBoxColumn
    Friend WithEvents Present As DataGridViewTextBoxColumn
End Class

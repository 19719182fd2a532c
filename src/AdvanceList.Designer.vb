Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdvanceList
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.dtpMonthYear = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxAllShow = New System.Windows.Forms.CheckBox()
        Me.ComboBoxGender = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPresent = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DgvList = New System.Windows.Forms.DataGridView()
        Me.Serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAdvanceTaken = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAdvancePayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPendingAdvance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblRowsQty = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTotalAmt = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDeductedAmt = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPendingAmt = New System.Windows.Forms.Label()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.txtIdCard)
        Me.GroupBox1.Controls.Add(Me.dtpMonthYear)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAllShow)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGender)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPresent)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubGroup)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.btnClearFilter)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(881, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Option"
        '
        'txtIdCard
        '
        Me.txtIdCard.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIdCard.Location = New System.Drawing.Point(397, 79)
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(259, 20)
        Me.txtIdCard.TabIndex = 50
        '
        'dtpMonthYear
        '
        Me.dtpMonthYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpMonthYear.CustomFormat = "MMMM yyyy"
        Me.dtpMonthYear.Font = New System.Drawing.Font("Britannic Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMonthYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthYear.Location = New System.Drawing.Point(282, 24)
        Me.dtpMonthYear.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpMonthYear.Name = "dtpMonthYear"
        Me.dtpMonthYear.Size = New System.Drawing.Size(200, 31)
        Me.dtpMonthYear.TabIndex = 49
        '
        'CheckBoxAllShow
        '
        Me.CheckBoxAllShow.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBoxAllShow.AutoSize = True
        Me.CheckBoxAllShow.Location = New System.Drawing.Point(488, 27)
        Me.CheckBoxAllShow.Name = "CheckBoxAllShow"
        Me.CheckBoxAllShow.Size = New System.Drawing.Size(148, 17)
        Me.CheckBoxAllShow.TabIndex = 48
        Me.CheckBoxAllShow.Text = "Also show closing records"
        Me.CheckBoxAllShow.UseVisualStyleBackColor = True
        '
        'ComboBoxGender
        '
        Me.ComboBoxGender.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGender.FormattingEnabled = True
        Me.ComboBoxGender.Items.AddRange(New Object() {"MALE", "FEMALE", "NULL"})
        Me.ComboBoxGender.Location = New System.Drawing.Point(68, 54)
        Me.ComboBoxGender.Name = "ComboBoxGender"
        Me.ComboBoxGender.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxGender.TabIndex = 39
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBoxCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(68, 24)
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
        Me.ComboBoxPresent.Location = New System.Drawing.Point(538, 51)
        Me.ComboBoxPresent.Name = "ComboBoxPresent"
        Me.ComboBoxPresent.Size = New System.Drawing.Size(118, 21)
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
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(68, 83)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxSubGroup.TabIndex = 40
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRetrieve.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnRetrieve.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnRetrieve.ForeColor = System.Drawing.Color.Black
        Me.btnRetrieve.Location = New System.Drawing.Point(710, 60)
        Me.btnRetrieve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(164, 39)
        Me.btnRetrieve.TabIndex = 46
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = False
        '
        'btnClearFilter
        '
        Me.btnClearFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnClearFilter.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnClearFilter.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnClearFilter.ForeColor = System.Drawing.Color.Black
        Me.btnClearFilter.Location = New System.Drawing.Point(709, 17)
        Me.btnClearFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearFilter.Name = "btnClearFilter"
        Me.btnClearFilter.Size = New System.Drawing.Size(165, 39)
        Me.btnClearFilter.TabIndex = 47
        Me.btnClearFilter.Text = "Clear Filter"
        Me.btnClearFilter.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(22, 57)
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
        Me.Label1.Location = New System.Drawing.Point(8, 25)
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
        Me.Label5.Location = New System.Drawing.Point(488, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Present : "
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "SubGroup :"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(292, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Search By Id Card :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.DgvList)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(881, 272)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Records"
        '
        'DgvList
        '
        Me.DgvList.AllowUserToAddRows = False
        Me.DgvList.AllowUserToDeleteRows = False
        Me.DgvList.AllowUserToResizeColumns = False
        Me.DgvList.AllowUserToResizeRows = False
        Me.DgvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Serial, Me.IdNumber, Me.EmployeeName, Me.TotalAdvanceTaken, Me.TotalAdvancePayment, Me.TotalPendingAdvance})
        Me.DgvList.Location = New System.Drawing.Point(6, 19)
        Me.DgvList.MultiSelect = False
        Me.DgvList.Name = "DgvList"
        Me.DgvList.ReadOnly = True
        Me.DgvList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DgvList.RowHeadersVisible = False
        Me.DgvList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvList.Size = New System.Drawing.Size(869, 247)
        Me.DgvList.TabIndex = 0
        '
        'Serial
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Serial.DefaultCellStyle = DataGridViewCellStyle5
        Me.Serial.FillWeight = 75.0!
        Me.Serial.HeaderText = "Serial"
        Me.Serial.MinimumWidth = 75
        Me.Serial.Name = "Serial"
        Me.Serial.ReadOnly = True
        Me.Serial.Width = 75
        '
        'IdNumber
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = Nothing
        Me.IdNumber.DefaultCellStyle = DataGridViewCellStyle1
        Me.IdNumber.HeaderText = "IdNumber"
        Me.IdNumber.MinimumWidth = 100
        Me.IdNumber.Name = "IdNumber"
        Me.IdNumber.ReadOnly = True
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle2
        Me.EmployeeName.FillWeight = 150.0!
        Me.EmployeeName.HeaderText = "EmployeeName"
        Me.EmployeeName.MinimumWidth = 150
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'TotalAdvanceTaken
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.000"
        DataGridViewCellStyle3.NullValue = "0"
        Me.TotalAdvanceTaken.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotalAdvanceTaken.FillWeight = 130.0!
        Me.TotalAdvanceTaken.HeaderText = "TotalAdvanceTaken"
        Me.TotalAdvanceTaken.MinimumWidth = 130
        Me.TotalAdvanceTaken.Name = "TotalAdvanceTaken"
        Me.TotalAdvanceTaken.ReadOnly = True
        Me.TotalAdvanceTaken.Width = 130
        '
        'TotalAdvancePayment
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0.000"
        DataGridViewCellStyle6.NullValue = "0"
        Me.TotalAdvancePayment.DefaultCellStyle = DataGridViewCellStyle6
        Me.TotalAdvancePayment.FillWeight = 130.0!
        Me.TotalAdvancePayment.HeaderText = "TotalAdvancePayment"
        Me.TotalAdvancePayment.MinimumWidth = 130
        Me.TotalAdvancePayment.Name = "TotalAdvancePayment"
        Me.TotalAdvancePayment.ReadOnly = True
        Me.TotalAdvancePayment.Width = 130
        '
        'TotalPendingAdvance
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "0.000"
        DataGridViewCellStyle7.NullValue = "0"
        Me.TotalPendingAdvance.DefaultCellStyle = DataGridViewCellStyle7
        Me.TotalPendingAdvance.FillWeight = 130.0!
        Me.TotalPendingAdvance.HeaderText = "TotalPendingAdvance"
        Me.TotalPendingAdvance.MinimumWidth = 130
        Me.TotalPendingAdvance.Name = "TotalPendingAdvance"
        Me.TotalPendingAdvance.ReadOnly = True
        Me.TotalPendingAdvance.Width = 130
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.lblCopy)
        Me.GroupBox3.Controls.Add(Me.lblPendingAmt)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblDeductedAmt)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.lblTotalAmt)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lblRowsQty)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 418)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(881, 68)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Status"
        '
        'BackgroundWorker1
        '
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Coral
        Me.Label3.Location = New System.Drawing.Point(21, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Rows :"
        '
        'lblRowsQty
        '
        Me.lblRowsQty.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblRowsQty.AutoSize = True
        Me.lblRowsQty.BackColor = System.Drawing.Color.Black
        Me.lblRowsQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblRowsQty.ForeColor = System.Drawing.Color.Coral
        Me.lblRowsQty.Location = New System.Drawing.Point(78, 27)
        Me.lblRowsQty.Name = "lblRowsQty"
        Me.lblRowsQty.Size = New System.Drawing.Size(18, 20)
        Me.lblRowsQty.TabIndex = 0
        Me.lblRowsQty.Text = "0"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(233, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Total :"
        '
        'lblTotalAmt
        '
        Me.lblTotalAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalAmt.AutoSize = True
        Me.lblTotalAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblTotalAmt.Location = New System.Drawing.Point(282, 28)
        Me.lblTotalAmt.Name = "lblTotalAmt"
        Me.lblTotalAmt.Size = New System.Drawing.Size(49, 20)
        Me.lblTotalAmt.TabIndex = 0
        Me.lblTotalAmt.Text = "0.000"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(368, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Paid :"
        '
        'lblDeductedAmt
        '
        Me.lblDeductedAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblDeductedAmt.AutoSize = True
        Me.lblDeductedAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblDeductedAmt.Location = New System.Drawing.Point(413, 28)
        Me.lblDeductedAmt.Name = "lblDeductedAmt"
        Me.lblDeductedAmt.Size = New System.Drawing.Size(49, 20)
        Me.lblDeductedAmt.TabIndex = 0
        Me.lblDeductedAmt.Text = "0.000"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label11.Location = New System.Drawing.Point(502, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Pending :"
        '
        'lblPendingAmt
        '
        Me.lblPendingAmt.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblPendingAmt.AutoSize = True
        Me.lblPendingAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblPendingAmt.Location = New System.Drawing.Point(574, 28)
        Me.lblPendingAmt.Name = "lblPendingAmt"
        Me.lblPendingAmt.Size = New System.Drawing.Size(49, 20)
        Me.lblPendingAmt.TabIndex = 0
        Me.lblPendingAmt.Text = "0.000"
        '
        'lblCopy
        '
        Me.lblCopy.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblCopy.AutoSize = True
        Me.lblCopy.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblCopy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblCopy.ForeColor = System.Drawing.Color.Coral
        Me.lblCopy.Location = New System.Drawing.Point(810, 28)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(47, 22)
        Me.lblCopy.TabIndex = 1
        Me.lblCopy.Text = "Copy"
        '
        'AdvanceList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(905, 519)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimumSize = New System.Drawing.Size(900, 450)
        Me.Name = "AdvanceList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advance List"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DgvList As System.Windows.Forms.DataGridView
    Friend WithEvents Serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAdvanceTaken As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAdvancePayment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPendingAdvance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxGender As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPresent As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents btnClearFilter As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAllShow As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents dtpMonthYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtIdCard As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPendingAmt As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblDeductedAmt As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmt As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblRowsQty As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCopy As System.Windows.Forms.Label
End Class

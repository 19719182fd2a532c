<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BasicSalaryManager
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxInsurance = New System.Windows.Forms.GroupBox()
        Me.txtInsEmployee = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtInsGoverment = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBoxHTFSPIfunds = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHouseRent = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTransport = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtIncomeTax = New System.Windows.Forms.TextBox()
        Me.txtFlexiBenefit = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtProvidentFunds = New System.Windows.Forms.TextBox()
        Me.txtStautoryBonus = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.Label()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblAllSerial = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSerialNo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBoxStaffImage = New System.Windows.Forms.PictureBox()
        Me.txtSalary = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BackgroundWorkerStaffImage = New System.ComponentModel.BackgroundWorker()
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxInsurance.SuspendLayout()
        Me.GroupBoxHTFSPIfunds.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 538)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.btnNew)
        Me.GroupBox2.Controls.Add(Me.btnEdit)
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(453, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(93, 508)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Options"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(7, 152)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 40)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(7, 337)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 40)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(8, 290)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(7, 246)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(80, 40)
        Me.btnNew.TabIndex = 2
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(7, 201)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(7, 103)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 40)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBoxInsurance)
        Me.GroupBox1.Controls.Add(Me.GroupBoxHTFSPIfunds)
        Me.GroupBox1.Controls.Add(Me.btnLast)
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnPrevious)
        Me.GroupBox1.Controls.Add(Me.btnFirst)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.txtApprovedBy)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.PictureBoxStaffImage)
        Me.GroupBox1.Controls.Add(Me.txtSalary)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 508)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details"
        '
        'GroupBoxInsurance
        '
        Me.GroupBoxInsurance.Controls.Add(Me.Label21)
        Me.GroupBoxInsurance.Controls.Add(Me.Label22)
        Me.GroupBoxInsurance.Controls.Add(Me.txtInsEmployee)
        Me.GroupBoxInsurance.Controls.Add(Me.Label14)
        Me.GroupBoxInsurance.Controls.Add(Me.txtInsGoverment)
        Me.GroupBoxInsurance.Controls.Add(Me.Label15)
        Me.GroupBoxInsurance.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxInsurance.Location = New System.Drawing.Point(23, 398)
        Me.GroupBoxInsurance.Name = "GroupBoxInsurance"
        Me.GroupBoxInsurance.Size = New System.Drawing.Size(393, 83)
        Me.GroupBoxInsurance.TabIndex = 46
        Me.GroupBoxInsurance.TabStop = False
        Me.GroupBoxInsurance.Text = "Insurance"
        '
        'txtInsEmployee
        '
        Me.txtInsEmployee.BackColor = System.Drawing.Color.White
        Me.txtInsEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInsEmployee.ForeColor = System.Drawing.Color.Black
        Me.txtInsEmployee.Location = New System.Drawing.Point(155, 54)
        Me.txtInsEmployee.MaxLength = 150
        Me.txtInsEmployee.Name = "txtInsEmployee"
        Me.txtInsEmployee.ReadOnly = True
        Me.txtInsEmployee.Size = New System.Drawing.Size(61, 20)
        Me.txtInsEmployee.TabIndex = 1
        Me.txtInsEmployee.Text = "0.00 %"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(17, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 15)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Insurance Government :"
        '
        'txtInsGoverment
        '
        Me.txtInsGoverment.BackColor = System.Drawing.Color.White
        Me.txtInsGoverment.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInsGoverment.ForeColor = System.Drawing.Color.Black
        Me.txtInsGoverment.Location = New System.Drawing.Point(155, 28)
        Me.txtInsGoverment.MaxLength = 150
        Me.txtInsGoverment.Name = "txtInsGoverment"
        Me.txtInsGoverment.ReadOnly = True
        Me.txtInsGoverment.Size = New System.Drawing.Size(61, 20)
        Me.txtInsGoverment.TabIndex = 0
        Me.txtInsGoverment.Text = "0.00 %"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(17, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 15)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Insurance Employee :"
        '
        'GroupBoxHTFSPIfunds
        '
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label13)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label16)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label17)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label18)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label19)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label20)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label4)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtHouseRent)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label7)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtTransport)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label9)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtIncomeTax)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtFlexiBenefit)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label12)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label10)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtProvidentFunds)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.txtStautoryBonus)
        Me.GroupBoxHTFSPIfunds.Controls.Add(Me.Label11)
        Me.GroupBoxHTFSPIfunds.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxHTFSPIfunds.Location = New System.Drawing.Point(23, 205)
        Me.GroupBoxHTFSPIfunds.Name = "GroupBoxHTFSPIfunds"
        Me.GroupBoxHTFSPIfunds.Size = New System.Drawing.Size(393, 187)
        Me.GroupBoxHTFSPIfunds.TabIndex = 45
        Me.GroupBoxHTFSPIfunds.TabStop = False
        Me.GroupBoxHTFSPIfunds.Text = "HTFSPI Funds"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(17, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 15)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "House Rent :"
        '
        'txtHouseRent
        '
        Me.txtHouseRent.BackColor = System.Drawing.Color.White
        Me.txtHouseRent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHouseRent.ForeColor = System.Drawing.Color.Black
        Me.txtHouseRent.Location = New System.Drawing.Point(155, 27)
        Me.txtHouseRent.MaxLength = 150
        Me.txtHouseRent.Name = "txtHouseRent"
        Me.txtHouseRent.ReadOnly = True
        Me.txtHouseRent.Size = New System.Drawing.Size(61, 20)
        Me.txtHouseRent.TabIndex = 0
        Me.txtHouseRent.Text = "0.00 %"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(17, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Transport :"
        '
        'txtTransport
        '
        Me.txtTransport.BackColor = System.Drawing.Color.White
        Me.txtTransport.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTransport.ForeColor = System.Drawing.Color.Black
        Me.txtTransport.Location = New System.Drawing.Point(155, 53)
        Me.txtTransport.MaxLength = 150
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.ReadOnly = True
        Me.txtTransport.Size = New System.Drawing.Size(61, 20)
        Me.txtTransport.TabIndex = 1
        Me.txtTransport.Text = "0.00 %"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(17, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Flexible Benefit Plan :"
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.BackColor = System.Drawing.Color.White
        Me.txtIncomeTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIncomeTax.ForeColor = System.Drawing.Color.Black
        Me.txtIncomeTax.Location = New System.Drawing.Point(155, 158)
        Me.txtIncomeTax.MaxLength = 150
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.ReadOnly = True
        Me.txtIncomeTax.Size = New System.Drawing.Size(61, 20)
        Me.txtIncomeTax.TabIndex = 5
        Me.txtIncomeTax.Text = "0.00 %"
        '
        'txtFlexiBenefit
        '
        Me.txtFlexiBenefit.BackColor = System.Drawing.Color.White
        Me.txtFlexiBenefit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFlexiBenefit.ForeColor = System.Drawing.Color.Black
        Me.txtFlexiBenefit.Location = New System.Drawing.Point(155, 79)
        Me.txtFlexiBenefit.MaxLength = 150
        Me.txtFlexiBenefit.Name = "txtFlexiBenefit"
        Me.txtFlexiBenefit.ReadOnly = True
        Me.txtFlexiBenefit.Size = New System.Drawing.Size(61, 20)
        Me.txtFlexiBenefit.TabIndex = 2
        Me.txtFlexiBenefit.Text = "0.00 %"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(17, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 15)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Income Tax :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(17, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 15)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Statutory Bonus :"
        '
        'txtProvidentFunds
        '
        Me.txtProvidentFunds.BackColor = System.Drawing.Color.White
        Me.txtProvidentFunds.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProvidentFunds.ForeColor = System.Drawing.Color.Black
        Me.txtProvidentFunds.Location = New System.Drawing.Point(155, 132)
        Me.txtProvidentFunds.MaxLength = 150
        Me.txtProvidentFunds.Name = "txtProvidentFunds"
        Me.txtProvidentFunds.ReadOnly = True
        Me.txtProvidentFunds.Size = New System.Drawing.Size(61, 20)
        Me.txtProvidentFunds.TabIndex = 4
        Me.txtProvidentFunds.Text = "0.00 %"
        '
        'txtStautoryBonus
        '
        Me.txtStautoryBonus.BackColor = System.Drawing.Color.White
        Me.txtStautoryBonus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStautoryBonus.ForeColor = System.Drawing.Color.Black
        Me.txtStautoryBonus.Location = New System.Drawing.Point(155, 105)
        Me.txtStautoryBonus.MaxLength = 150
        Me.txtStautoryBonus.Name = "txtStautoryBonus"
        Me.txtStautoryBonus.ReadOnly = True
        Me.txtStautoryBonus.Size = New System.Drawing.Size(61, 20)
        Me.txtStautoryBonus.TabIndex = 3
        Me.txtStautoryBonus.Text = "0.00 %"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(17, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 15)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Provident Funds :"
        '
        'btnLast
        '
        Me.btnLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLast.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnLast.ForeColor = System.Drawing.Color.Green
        Me.btnLast.Location = New System.Drawing.Point(302, 487)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(75, 18)
        Me.btnLast.TabIndex = 27
        Me.btnLast.TabStop = False
        Me.btnLast.Text = ">>|"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnNext.ForeColor = System.Drawing.Color.Green
        Me.btnNext.Location = New System.Drawing.Point(221, 487)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 18)
        Me.btnNext.TabIndex = 28
        Me.btnNext.TabStop = False
        Me.btnNext.Text = ">|"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnPrevious.ForeColor = System.Drawing.Color.Green
        Me.btnPrevious.Location = New System.Drawing.Point(139, 487)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 18)
        Me.btnPrevious.TabIndex = 29
        Me.btnPrevious.TabStop = False
        Me.btnPrevious.Text = "|<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFirst.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnFirst.ForeColor = System.Drawing.Color.Green
        Me.btnFirst.Location = New System.Drawing.Point(60, 487)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(75, 18)
        Me.btnFirst.TabIndex = 30
        Me.btnFirst.TabStop = False
        Me.btnFirst.Text = "|<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'txtName
        '
        Me.txtName.AutoSize = True
        Me.txtName.Location = New System.Drawing.Point(121, 96)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(10, 15)
        Me.txtName.TabIndex = 7
        Me.txtName.Text = "."
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.BackColor = System.Drawing.Color.White
        Me.txtApprovedBy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApprovedBy.Location = New System.Drawing.Point(116, 179)
        Me.txtApprovedBy.MaxLength = 150
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.ReadOnly = True
        Me.txtApprovedBy.Size = New System.Drawing.Size(291, 20)
        Me.txtApprovedBy.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Approved By :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblAllSerial)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblSerialNo)
        Me.Panel2.Location = New System.Drawing.Point(202, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(205, 71)
        Me.Panel2.TabIndex = 4
        '
        'lblAllSerial
        '
        Me.lblAllSerial.Location = New System.Drawing.Point(111, 3)
        Me.lblAllSerial.Name = "lblAllSerial"
        Me.lblAllSerial.Size = New System.Drawing.Size(90, 16)
        Me.lblAllSerial.TabIndex = 0
        Me.lblAllSerial.Text = "0"
        Me.lblAllSerial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(97, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "/"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Location = New System.Drawing.Point(3, 3)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(90, 16)
        Me.lblSerialNo.TabIndex = 0
        Me.lblSerialNo.Text = "0"
        Me.lblSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(60, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "PHOTO :"
        '
        'PictureBoxStaffImage
        '
        Me.PictureBoxStaffImage.Location = New System.Drawing.Point(121, 14)
        Me.PictureBoxStaffImage.Name = "PictureBoxStaffImage"
        Me.PictureBoxStaffImage.Size = New System.Drawing.Size(75, 69)
        Me.PictureBoxStaffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxStaffImage.TabIndex = 2
        Me.PictureBoxStaffImage.TabStop = False
        '
        'txtSalary
        '
        Me.txtSalary.BackColor = System.Drawing.Color.White
        Me.txtSalary.Location = New System.Drawing.Point(116, 152)
        Me.txtSalary.MaxLength = 7
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.ReadOnly = True
        Me.txtSalary.Size = New System.Drawing.Size(291, 20)
        Me.txtSalary.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "BASIC SALARY :"
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.BackColor = System.Drawing.Color.White
        Me.txtIdCardNumber.Location = New System.Drawing.Point(116, 124)
        Me.txtIdCardNumber.MaxLength = 15
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.ReadOnly = True
        Me.txtIdCardNumber.Size = New System.Drawing.Size(291, 20)
        Me.txtIdCardNumber.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(54, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ID CARD :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(67, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NAME :"
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label13.Location = New System.Drawing.Point(222, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 15)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Basic+Increment"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(222, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 15)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "Working Days"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label17.Location = New System.Drawing.Point(222, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 15)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "Working Days"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label18.Location = New System.Drawing.Point(222, 160)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 15)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Basic+Increment"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label19.Location = New System.Drawing.Point(222, 107)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 15)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Working Days"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label20.Location = New System.Drawing.Point(222, 134)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 15)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Working Days"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label21.Location = New System.Drawing.Point(222, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(99, 15)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Basic+Increment"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label22.Location = New System.Drawing.Point(222, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 15)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Basic+Increment"
        '
        'BasicSalaryManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 562)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = "BasicSalaryManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Basic Salary Manager"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxInsurance.ResumeLayout(False)
        Me.GroupBoxInsurance.PerformLayout()
        Me.GroupBoxHTFSPIfunds.ResumeLayout(False)
        Me.GroupBoxHTFSPIfunds.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBoxStaffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtSalary As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIdCardNumber As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBoxStaffImage As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnNew As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents BackgroundWorkerStaffImage As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtApprovedBy As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblAllSerial As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblSerialNo As Label
    Friend WithEvents txtName As Label
    Friend WithEvents TimerWait As Timer
    Friend WithEvents btnLast As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnPrevious As Button
    Friend WithEvents btnFirst As Button
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents btnDelete As Button
    Friend WithEvents txtIncomeTax As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtProvidentFunds As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtStautoryBonus As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtFlexiBenefit As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTransport As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtHouseRent As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtInsEmployee As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtInsGoverment As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBoxHTFSPIfunds As GroupBox
    Friend WithEvents GroupBoxInsurance As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StaffImagesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StaffImagesForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxEmployee = New System.Windows.Forms.PictureBox()
        Me.lblEmployeeName = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxPassportFront = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxIdCardFront = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelDeleteLable = New System.Windows.Forms.Label()
        Me.btnDeleteIdCardBackImage = New System.Windows.Forms.Button()
        Me.btnDeleteIdCardFrontImage = New System.Windows.Forms.Button()
        Me.btnDeleteOtherImage = New System.Windows.Forms.Button()
        Me.btnDeletePassportBackImage = New System.Windows.Forms.Button()
        Me.btnDeletePassportFrontImage = New System.Windows.Forms.Button()
        Me.btnDeleteStaffImage = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxOther = New System.Windows.Forms.PictureBox()
        Me.TimerSelectedShow = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxPassportBack = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxIdCardBack = New System.Windows.Forms.PictureBox()
        Me.TimerClearForm = New System.Windows.Forms.Timer(Me.components)
        Me.btnPassportSwitch = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxIdCardFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBoxOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBoxIdCardBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBoxEmployee)
        Me.GroupBox1.Location = New System.Drawing.Point(382, 263)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 222)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Imployee Image"
        '
        'PictureBoxEmployee
        '
        Me.PictureBoxEmployee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxEmployee.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxEmployee.Name = "PictureBoxEmployee"
        Me.PictureBoxEmployee.Size = New System.Drawing.Size(171, 203)
        Me.PictureBoxEmployee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxEmployee.TabIndex = 0
        Me.PictureBoxEmployee.TabStop = False
        '
        'lblEmployeeName
        '
        Me.lblEmployeeName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEmployeeName.Font = New System.Drawing.Font("Impact", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeName.ForeColor = System.Drawing.Color.Green
        Me.lblEmployeeName.Location = New System.Drawing.Point(0, 0)
        Me.lblEmployeeName.Name = "lblEmployeeName"
        Me.lblEmployeeName.Size = New System.Drawing.Size(1220, 39)
        Me.lblEmployeeName.TabIndex = 1
        Me.lblEmployeeName.Text = "Name of Employee"
        Me.lblEmployeeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PictureBoxPassportFront)
        Me.GroupBox2.Location = New System.Drawing.Point(565, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 446)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Passport Front Side Image"
        '
        'PictureBoxPassportFront
        '
        Me.PictureBoxPassportFront.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxPassportFront.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxPassportFront.Name = "PictureBoxPassportFront"
        Me.PictureBoxPassportFront.Size = New System.Drawing.Size(314, 427)
        Me.PictureBoxPassportFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportFront.TabIndex = 0
        Me.PictureBoxPassportFront.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIdCardFront)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(370, 225)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ID Card Front Side Image"
        '
        'PictureBoxIdCardFront
        '
        Me.PictureBoxIdCardFront.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxIdCardFront.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxIdCardFront.Name = "PictureBoxIdCardFront"
        Me.PictureBoxIdCardFront.Size = New System.Drawing.Size(364, 206)
        Me.PictureBoxIdCardFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdCardFront.TabIndex = 0
        Me.PictureBoxIdCardFront.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.ButtonSave)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.LabelDeleteLable)
        Me.GroupBox5.Controls.Add(Me.btnDeleteIdCardBackImage)
        Me.GroupBox5.Controls.Add(Me.btnDeleteIdCardFrontImage)
        Me.GroupBox5.Controls.Add(Me.btnDeleteOtherImage)
        Me.GroupBox5.Controls.Add(Me.btnDeletePassportBackImage)
        Me.GroupBox5.Controls.Add(Me.btnDeletePassportFrontImage)
        Me.GroupBox5.Controls.Add(Me.btnDeleteStaffImage)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 491)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1199, 92)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Option"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonSave.BackColor = System.Drawing.Color.Green
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.25!)
        Me.ButtonSave.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSave.Location = New System.Drawing.Point(577, 29)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(207, 52)
        Me.ButtonSave.TabIndex = 2
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Crimson
        Me.Label3.Location = New System.Drawing.Point(634, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Save Images"
        '
        'LabelDeleteLable
        '
        Me.LabelDeleteLable.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelDeleteLable.AutoSize = True
        Me.LabelDeleteLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.LabelDeleteLable.ForeColor = System.Drawing.Color.Crimson
        Me.LabelDeleteLable.Location = New System.Drawing.Point(345, 11)
        Me.LabelDeleteLable.Name = "LabelDeleteLable"
        Me.LabelDeleteLable.Size = New System.Drawing.Size(98, 17)
        Me.LabelDeleteLable.TabIndex = 1
        Me.LabelDeleteLable.Text = "Delete Images"
        '
        'btnDeleteIdCardBackImage
        '
        Me.btnDeleteIdCardBackImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeleteIdCardBackImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeleteIdCardBackImage.Location = New System.Drawing.Point(444, 29)
        Me.btnDeleteIdCardBackImage.Name = "btnDeleteIdCardBackImage"
        Me.btnDeleteIdCardBackImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeleteIdCardBackImage.TabIndex = 0
        Me.btnDeleteIdCardBackImage.Text = "IdCard Back"
        Me.btnDeleteIdCardBackImage.UseVisualStyleBackColor = False
        '
        'btnDeleteIdCardFrontImage
        '
        Me.btnDeleteIdCardFrontImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeleteIdCardFrontImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeleteIdCardFrontImage.Location = New System.Drawing.Point(353, 29)
        Me.btnDeleteIdCardFrontImage.Name = "btnDeleteIdCardFrontImage"
        Me.btnDeleteIdCardFrontImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeleteIdCardFrontImage.TabIndex = 0
        Me.btnDeleteIdCardFrontImage.Text = "IdCard Front"
        Me.btnDeleteIdCardFrontImage.UseVisualStyleBackColor = False
        '
        'btnDeleteOtherImage
        '
        Me.btnDeleteOtherImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeleteOtherImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeleteOtherImage.Location = New System.Drawing.Point(263, 58)
        Me.btnDeleteOtherImage.Name = "btnDeleteOtherImage"
        Me.btnDeleteOtherImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeleteOtherImage.TabIndex = 0
        Me.btnDeleteOtherImage.Text = "Other Image"
        Me.btnDeleteOtherImage.UseVisualStyleBackColor = False
        '
        'btnDeletePassportBackImage
        '
        Me.btnDeletePassportBackImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeletePassportBackImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeletePassportBackImage.Location = New System.Drawing.Point(444, 58)
        Me.btnDeletePassportBackImage.Name = "btnDeletePassportBackImage"
        Me.btnDeletePassportBackImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeletePassportBackImage.TabIndex = 0
        Me.btnDeletePassportBackImage.Text = "Passport Back"
        Me.btnDeletePassportBackImage.UseVisualStyleBackColor = False
        '
        'btnDeletePassportFrontImage
        '
        Me.btnDeletePassportFrontImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeletePassportFrontImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeletePassportFrontImage.Location = New System.Drawing.Point(353, 58)
        Me.btnDeletePassportFrontImage.Name = "btnDeletePassportFrontImage"
        Me.btnDeletePassportFrontImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeletePassportFrontImage.TabIndex = 0
        Me.btnDeletePassportFrontImage.Text = "Passport Front"
        Me.btnDeletePassportFrontImage.UseVisualStyleBackColor = False
        '
        'btnDeleteStaffImage
        '
        Me.btnDeleteStaffImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDeleteStaffImage.BackColor = System.Drawing.Color.Coral
        Me.btnDeleteStaffImage.Location = New System.Drawing.Point(263, 29)
        Me.btnDeleteStaffImage.Name = "btnDeleteStaffImage"
        Me.btnDeleteStaffImage.Size = New System.Drawing.Size(86, 23)
        Me.btnDeleteStaffImage.TabIndex = 0
        Me.btnDeleteStaffImage.Text = "Staff Image"
        Me.btnDeleteStaffImage.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.PictureBoxOther)
        Me.GroupBox4.Location = New System.Drawing.Point(382, 39)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(177, 222)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Other Image"
        '
        'PictureBoxOther
        '
        Me.PictureBoxOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxOther.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxOther.Name = "PictureBoxOther"
        Me.PictureBoxOther.Size = New System.Drawing.Size(171, 203)
        Me.PictureBoxOther.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOther.TabIndex = 0
        Me.PictureBoxOther.TabStop = False
        '
        'TimerSelectedShow
        '
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.PictureBoxPassportBack)
        Me.GroupBox6.Location = New System.Drawing.Point(888, 39)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(323, 443)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Passport Back Side Image"
        '
        'PictureBoxPassportBack
        '
        Me.PictureBoxPassportBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxPassportBack.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxPassportBack.Name = "PictureBoxPassportBack"
        Me.PictureBoxPassportBack.Size = New System.Drawing.Size(317, 424)
        Me.PictureBoxPassportBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportBack.TabIndex = 0
        Me.PictureBoxPassportBack.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.PictureBoxIdCardBack)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 263)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(370, 225)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ID Card Back Side Image"
        '
        'PictureBoxIdCardBack
        '
        Me.PictureBoxIdCardBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxIdCardBack.Location = New System.Drawing.Point(3, 16)
        Me.PictureBoxIdCardBack.Name = "PictureBoxIdCardBack"
        Me.PictureBoxIdCardBack.Size = New System.Drawing.Size(364, 206)
        Me.PictureBoxIdCardBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdCardBack.TabIndex = 0
        Me.PictureBoxIdCardBack.TabStop = False
        '
        'TimerClearForm
        '
        '
        'btnPassportSwitch
        '
        Me.btnPassportSwitch.Location = New System.Drawing.Point(7, 4)
        Me.btnPassportSwitch.Name = "btnPassportSwitch"
        Me.btnPassportSwitch.Size = New System.Drawing.Size(148, 23)
        Me.btnPassportSwitch.TabIndex = 2
        Me.btnPassportSwitch.Text = "Switch Image Passport First"
        Me.btnPassportSwitch.UseVisualStyleBackColor = True
        '
        'StaffImagesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1220, 595)
        Me.Controls.Add(Me.btnPassportSwitch)
        Me.Controls.Add(Me.lblEmployeeName)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1236, 633)
        Me.Name = "StaffImagesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff Images Form"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBoxIdCardFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBoxOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBoxIdCardBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmployeeName As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDeleteIdCardFrontImage As System.Windows.Forms.Button
    Friend WithEvents btnDeleteOtherImage As System.Windows.Forms.Button
    Friend WithEvents btnDeletePassportFrontImage As System.Windows.Forms.Button
    Friend WithEvents btnDeleteStaffImage As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelDeleteLable As System.Windows.Forms.Label
    Friend WithEvents PictureBoxEmployee As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPassportFront As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIdCardFront As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOther As System.Windows.Forms.PictureBox
    Friend WithEvents TimerSelectedShow As System.Windows.Forms.Timer
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPassportBack As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxIdCardBack As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteIdCardBackImage As System.Windows.Forms.Button
    Friend WithEvents btnDeletePassportBackImage As System.Windows.Forms.Button
    Friend WithEvents TimerClearForm As System.Windows.Forms.Timer
    Friend WithEvents btnPassportSwitch As System.Windows.Forms.Button
End Class

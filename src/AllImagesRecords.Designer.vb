<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllImagesRecords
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllImagesRecords))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBoxPassportBack = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIdCardBack = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.PictureBoxPassportFront = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOther = New System.Windows.Forms.PictureBox()
        Me.PictureBoxEmployee = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblIndexDetails = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblIdCardNo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPassportNo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxIdCardFront = New System.Windows.Forms.PictureBox()
        Me.TimerShowRecords = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerImgShow = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIdCardBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOther, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBoxIdCardFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBoxPassportBack)
        Me.Panel1.Controls.Add(Me.PictureBoxIdCardBack)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PictureBoxPassportFront)
        Me.Panel1.Controls.Add(Me.PictureBoxOther)
        Me.Panel1.Controls.Add(Me.PictureBoxEmployee)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.PictureBoxIdCardFront)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(936, 518)
        Me.Panel1.TabIndex = 0
        '
        'PictureBoxPassportBack
        '
        Me.PictureBoxPassportBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPassportBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPassportBack.Location = New System.Drawing.Point(581, 276)
        Me.PictureBoxPassportBack.Name = "PictureBoxPassportBack"
        Me.PictureBoxPassportBack.Size = New System.Drawing.Size(340, 178)
        Me.PictureBoxPassportBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportBack.TabIndex = 3
        Me.PictureBoxPassportBack.TabStop = False
        '
        'PictureBoxIdCardBack
        '
        Me.PictureBoxIdCardBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxIdCardBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxIdCardBack.Location = New System.Drawing.Point(283, 65)
        Me.PictureBoxIdCardBack.Name = "PictureBoxIdCardBack"
        Me.PictureBoxIdCardBack.Size = New System.Drawing.Size(292, 205)
        Me.PictureBoxIdCardBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdCardBack.TabIndex = 3
        Me.PictureBoxIdCardBack.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btnLast)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnPreview)
        Me.Panel2.Controls.Add(Me.btnFirst)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 475)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(934, 41)
        Me.Panel2.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(170, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(197, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Image Double Click to Print Dialog Open"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(727, 9)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(99, 23)
        Me.btnLast.TabIndex = 3
        Me.btnLast.Text = ">>|"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(628, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(99, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">|"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(529, 9)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(99, 23)
        Me.btnPreview.TabIndex = 1
        Me.btnPreview.Text = "|<"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(430, 9)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(99, 23)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "|<<"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(14, 9)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(99, 23)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'PictureBoxPassportFront
        '
        Me.PictureBoxPassportFront.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPassportFront.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPassportFront.Location = New System.Drawing.Point(581, 65)
        Me.PictureBoxPassportFront.Name = "PictureBoxPassportFront"
        Me.PictureBoxPassportFront.Size = New System.Drawing.Size(340, 205)
        Me.PictureBoxPassportFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPassportFront.TabIndex = 2
        Me.PictureBoxPassportFront.TabStop = False
        '
        'PictureBoxOther
        '
        Me.PictureBoxOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxOther.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxOther.Location = New System.Drawing.Point(13, 276)
        Me.PictureBoxOther.Name = "PictureBoxOther"
        Me.PictureBoxOther.Size = New System.Drawing.Size(356, 178)
        Me.PictureBoxOther.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOther.TabIndex = 2
        Me.PictureBoxOther.TabStop = False
        '
        'PictureBoxEmployee
        '
        Me.PictureBoxEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxEmployee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxEmployee.Location = New System.Drawing.Point(375, 276)
        Me.PictureBoxEmployee.Name = "PictureBoxEmployee"
        Me.PictureBoxEmployee.Size = New System.Drawing.Size(200, 178)
        Me.PictureBoxEmployee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxEmployee.TabIndex = 2
        Me.PictureBoxEmployee.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblIndexDetails)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lblIdCardNo)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.lblPassportNo)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lblName)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(934, 59)
        Me.Panel3.TabIndex = 1
        '
        'lblIndexDetails
        '
        Me.lblIndexDetails.AutoSize = True
        Me.lblIndexDetails.Location = New System.Drawing.Point(427, 3)
        Me.lblIndexDetails.Name = "lblIndexDetails"
        Me.lblIndexDetails.Size = New System.Drawing.Size(30, 13)
        Me.lblIndexDetails.TabIndex = 1
        Me.lblIndexDetails.Text = "0 / 0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(342, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Record Number :"
        '
        'lblIdCardNo
        '
        Me.lblIdCardNo.AutoSize = True
        Me.lblIdCardNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdCardNo.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.lblIdCardNo.Location = New System.Drawing.Point(770, 28)
        Me.lblIdCardNo.Name = "lblIdCardNo"
        Me.lblIdCardNo.Size = New System.Drawing.Size(0, 18)
        Me.lblIdCardNo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label5.Location = New System.Drawing.Point(694, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ID Card :"
        '
        'lblPassportNo
        '
        Me.lblPassportNo.AutoSize = True
        Me.lblPassportNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassportNo.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.lblPassportNo.Location = New System.Drawing.Point(542, 28)
        Me.lblPassportNo.Name = "lblPassportNo"
        Me.lblPassportNo.Size = New System.Drawing.Size(0, 18)
        Me.lblPassportNo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.Location = New System.Drawing.Point(457, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Passport :"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.lblName.Location = New System.Drawing.Point(119, 28)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(0, 18)
        Me.lblName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(55, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name :"
        '
        'PictureBoxIdCardFront
        '
        Me.PictureBoxIdCardFront.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxIdCardFront.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxIdCardFront.Location = New System.Drawing.Point(14, 65)
        Me.PictureBoxIdCardFront.Name = "PictureBoxIdCardFront"
        Me.PictureBoxIdCardFront.Size = New System.Drawing.Size(263, 205)
        Me.PictureBoxIdCardFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIdCardFront.TabIndex = 2
        Me.PictureBoxIdCardFront.TabStop = False
        '
        'TimerShowRecords
        '
        '
        'TimerLoadForm
        '
        Me.TimerLoadForm.Interval = 1000
        '
        'TimerImgShow
        '
        Me.TimerImgShow.Interval = 1000
        '
        'AllImagesRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(960, 542)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(976, 580)
        Me.Name = "AllImagesRecords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "All Images Record"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBoxPassportBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIdCardBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBoxPassportFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOther, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBoxIdCardFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents lblIdCardNo As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblPassportNo As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents btnLast As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnPreview As Button
    Friend WithEvents btnFirst As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents PictureBoxPassportFront As PictureBox
    Friend WithEvents PictureBoxOther As PictureBox
    Friend WithEvents PictureBoxIdCardFront As PictureBox
    Friend WithEvents PictureBoxEmployee As PictureBox
    Friend WithEvents lblIndexDetails As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBoxPassportBack As PictureBox
    Friend WithEvents PictureBoxIdCardBack As PictureBox
    Friend WithEvents TimerShowRecords As Timer
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents TimerImgShow As Timer
End Class

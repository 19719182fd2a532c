<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImagesSizeManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImagesSizeManager))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOtherHeight = New System.Windows.Forms.TextBox()
        Me.txtPassportHeight = New System.Windows.Forms.TextBox()
        Me.txtIdHeight = New System.Windows.Forms.TextBox()
        Me.txtStaffHeight = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOtherWidth = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPassportWight = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIdWidth = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStaffWidth = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDeffaultSet = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOtherHeight)
        Me.GroupBox1.Controls.Add(Me.txtPassportHeight)
        Me.GroupBox1.Controls.Add(Me.txtIdHeight)
        Me.GroupBox1.Controls.Add(Me.txtStaffHeight)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtOtherWidth)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtPassportWight)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtIdWidth)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtStaffWidth)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnDeffaultSet)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(565, 221)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtOtherHeight
        '
        Me.txtOtherHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtOtherHeight.Location = New System.Drawing.Point(449, 127)
        Me.txtOtherHeight.Name = "txtOtherHeight"
        Me.txtOtherHeight.Size = New System.Drawing.Size(100, 19)
        Me.txtOtherHeight.TabIndex = 7
        '
        'txtPassportHeight
        '
        Me.txtPassportHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassportHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtPassportHeight.Location = New System.Drawing.Point(449, 61)
        Me.txtPassportHeight.Name = "txtPassportHeight"
        Me.txtPassportHeight.Size = New System.Drawing.Size(100, 19)
        Me.txtPassportHeight.TabIndex = 5
        '
        'txtIdHeight
        '
        Me.txtIdHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtIdHeight.Location = New System.Drawing.Point(173, 129)
        Me.txtIdHeight.Name = "txtIdHeight"
        Me.txtIdHeight.Size = New System.Drawing.Size(100, 19)
        Me.txtIdHeight.TabIndex = 3
        '
        'txtStaffHeight
        '
        Me.txtStaffHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStaffHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtStaffHeight.Location = New System.Drawing.Point(173, 59)
        Me.txtStaffHeight.Name = "txtStaffHeight"
        Me.txtStaffHeight.Size = New System.Drawing.Size(100, 19)
        Me.txtStaffHeight.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label8.Location = New System.Drawing.Point(304, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Other Image Height : "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label6.Location = New System.Drawing.Point(284, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(163, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Passport Image Height : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label4.Location = New System.Drawing.Point(18, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ID Card Image Height : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label2.Location = New System.Drawing.Point(3, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Employee Image Height : "
        '
        'txtOtherWidth
        '
        Me.txtOtherWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtOtherWidth.Location = New System.Drawing.Point(449, 93)
        Me.txtOtherWidth.Name = "txtOtherWidth"
        Me.txtOtherWidth.Size = New System.Drawing.Size(100, 19)
        Me.txtOtherWidth.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label7.Location = New System.Drawing.Point(309, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 17)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Other Image Width : "
        '
        'txtPassportWight
        '
        Me.txtPassportWight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassportWight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtPassportWight.Location = New System.Drawing.Point(449, 27)
        Me.txtPassportWight.Name = "txtPassportWight"
        Me.txtPassportWight.Size = New System.Drawing.Size(100, 19)
        Me.txtPassportWight.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label5.Location = New System.Drawing.Point(289, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Passport Image Width : "
        '
        'txtIdWidth
        '
        Me.txtIdWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtIdWidth.Location = New System.Drawing.Point(173, 95)
        Me.txtIdWidth.Name = "txtIdWidth"
        Me.txtIdWidth.Size = New System.Drawing.Size(100, 19)
        Me.txtIdWidth.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.Location = New System.Drawing.Point(23, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ID Card Image Width : "
        '
        'txtStaffWidth
        '
        Me.txtStaffWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStaffWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtStaffWidth.Location = New System.Drawing.Point(173, 25)
        Me.txtStaffWidth.Name = "txtStaffWidth"
        Me.txtStaffWidth.Size = New System.Drawing.Size(100, 19)
        Me.txtStaffWidth.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Employee Image Width : "
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(282, 181)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(252, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDeffaultSet
        '
        Me.btnDeffaultSet.Location = New System.Drawing.Point(24, 181)
        Me.btnDeffaultSet.Name = "btnDeffaultSet"
        Me.btnDeffaultSet.Size = New System.Drawing.Size(252, 23)
        Me.btnDeffaultSet.TabIndex = 9
        Me.btnDeffaultSet.Text = "Default"
        Me.btnDeffaultSet.UseVisualStyleBackColor = True
        '
        'ImagesSizeManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 239)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(606, 277)
        Me.MinimumSize = New System.Drawing.Size(606, 277)
        Me.Name = "ImagesSizeManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Images Size Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDeffaultSet As Button
    Friend WithEvents txtOtherHeight As TextBox
    Friend WithEvents txtPassportHeight As TextBox
    Friend WithEvents txtIdHeight As TextBox
    Friend WithEvents txtStaffHeight As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtOtherWidth As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtPassportWight As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtIdWidth As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtStaffWidth As TextBox
    Friend WithEvents Label1 As Label
End Class

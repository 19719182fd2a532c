<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserDetailsForm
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
        Me.TimerSavingRecord = New System.Windows.Forms.Timer(Me.components)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtIdCardLeftDays = New System.Windows.Forms.TextBox()
        Me.txtPassportLeftDays = New System.Windows.Forms.TextBox()
        Me.txtBranchMob = New System.Windows.Forms.TextBox()
        Me.txtBranchAddress = New System.Windows.Forms.TextBox()
        Me.txtBranchName = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.txtGmail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TimerSavingRecord
        '
        Me.TimerSavingRecord.Interval = 300
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(8, 190)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(477, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtIdCardLeftDays
        '
        Me.txtIdCardLeftDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdCardLeftDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtIdCardLeftDays.Location = New System.Drawing.Point(143, 161)
        Me.txtIdCardLeftDays.MaxLength = 15
        Me.txtIdCardLeftDays.Name = "txtIdCardLeftDays"
        Me.txtIdCardLeftDays.Size = New System.Drawing.Size(118, 16)
        Me.txtIdCardLeftDays.TabIndex = 8
        '
        'txtPassportLeftDays
        '
        Me.txtPassportLeftDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassportLeftDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtPassportLeftDays.Location = New System.Drawing.Point(143, 136)
        Me.txtPassportLeftDays.MaxLength = 60
        Me.txtPassportLeftDays.Name = "txtPassportLeftDays"
        Me.txtPassportLeftDays.Size = New System.Drawing.Size(118, 16)
        Me.txtPassportLeftDays.TabIndex = 7
        '
        'txtBranchMob
        '
        Me.txtBranchMob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchMob.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtBranchMob.Location = New System.Drawing.Point(143, 110)
        Me.txtBranchMob.MaxLength = 15
        Me.txtBranchMob.Name = "txtBranchMob"
        Me.txtBranchMob.Size = New System.Drawing.Size(342, 16)
        Me.txtBranchMob.TabIndex = 6
        '
        'txtBranchAddress
        '
        Me.txtBranchAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtBranchAddress.Location = New System.Drawing.Point(143, 64)
        Me.txtBranchAddress.MaxLength = 45
        Me.txtBranchAddress.Name = "txtBranchAddress"
        Me.txtBranchAddress.Size = New System.Drawing.Size(342, 16)
        Me.txtBranchAddress.TabIndex = 4
        '
        'txtBranchName
        '
        Me.txtBranchName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBranchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtBranchName.Location = New System.Drawing.Point(143, 38)
        Me.txtBranchName.MaxLength = 35
        Me.txtBranchName.Name = "txtBranchName"
        Me.txtBranchName.Size = New System.Drawing.Size(342, 16)
        Me.txtBranchName.TabIndex = 3
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtCompanyName.Location = New System.Drawing.Point(143, 12)
        Me.txtCompanyName.MaxLength = 25
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(342, 16)
        Me.txtCompanyName.TabIndex = 2
        '
        'txtGmail
        '
        Me.txtGmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtGmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.txtGmail.Location = New System.Drawing.Point(143, 86)
        Me.txtGmail.MaxLength = 30
        Me.txtGmail.Name = "txtGmail"
        Me.txtGmail.Size = New System.Drawing.Size(342, 16)
        Me.txtGmail.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "IDCard Expire Left Days :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Passport Exp Left Days  :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "BranchMobileNumber    :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "BranchAddress              :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 13)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "BranchName                  :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "CompanyNameTitle        :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Company Gmail ID          :"
        '
        'UserDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 225)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtIdCardLeftDays)
        Me.Controls.Add(Me.txtPassportLeftDays)
        Me.Controls.Add(Me.txtBranchMob)
        Me.Controls.Add(Me.txtBranchAddress)
        Me.Controls.Add(Me.txtBranchName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtGmail)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(513, 331)
        Me.MinimumSize = New System.Drawing.Size(513, 259)
        Me.Name = "UserDetailsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerSavingRecord As Timer
    Friend WithEvents btnSave As Button
    Friend WithEvents txtIdCardLeftDays As TextBox
    Friend WithEvents txtPassportLeftDays As TextBox
    Friend WithEvents txtBranchMob As TextBox
    Friend WithEvents txtBranchAddress As TextBox
    Friend WithEvents txtBranchName As TextBox
    Friend WithEvents txtCompanyName As TextBox
    Friend WithEvents txtGmail As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
End Class

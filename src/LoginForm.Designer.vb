<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnExitLogin = New System.Windows.Forms.Button()
        Me.PanelStartingProject = New System.Windows.Forms.Panel()
        Me.btnBackupConnManage = New System.Windows.Forms.Button()
        Me.lblLoadingShow = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelLoginUser = New System.Windows.Forms.Panel()
        Me.ComboBoxAdminLoginIndex = New System.Windows.Forms.ComboBox()
        Me.lblLogType = New System.Windows.Forms.Label()
        Me.LinkLabelPaymentMethod = New System.Windows.Forms.LinkLabel()
        Me.lblErrorShow = New System.Windows.Forms.Label()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.txtUserPassword = New System.Windows.Forms.TextBox()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.lblNameInfo = New System.Windows.Forms.Label()
        Me.lblPassInfo = New System.Windows.Forms.Label()
        Me.LabelVersionShow = New System.Windows.Forms.Label()
        Me.lblPoweredByName = New System.Windows.Forms.Label()
        Me.TimerConnErrorExit = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoginGo = New System.Windows.Forms.Timer(Me.components)
        Me.PanelStartingProject.SuspendLayout()
        Me.PanelLoginUser.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(561, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Employee Details Management System"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExitLogin
        '
        Me.btnExitLogin.Location = New System.Drawing.Point(528, 2)
        Me.btnExitLogin.Name = "btnExitLogin"
        Me.btnExitLogin.Size = New System.Drawing.Size(32, 23)
        Me.btnExitLogin.TabIndex = 0
        Me.btnExitLogin.TabStop = False
        Me.btnExitLogin.Text = "X"
        Me.btnExitLogin.UseVisualStyleBackColor = True
        '
        'PanelStartingProject
        '
        Me.PanelStartingProject.Controls.Add(Me.btnBackupConnManage)
        Me.PanelStartingProject.Controls.Add(Me.lblLoadingShow)
        Me.PanelStartingProject.Controls.Add(Me.Label3)
        Me.PanelStartingProject.Controls.Add(Me.Label2)
        Me.PanelStartingProject.Location = New System.Drawing.Point(543, 67)
        Me.PanelStartingProject.Name = "PanelStartingProject"
        Me.PanelStartingProject.Size = New System.Drawing.Size(544, 190)
        Me.PanelStartingProject.TabIndex = 2
        '
        'btnBackupConnManage
        '
        Me.btnBackupConnManage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupConnManage.ForeColor = System.Drawing.Color.White
        Me.btnBackupConnManage.Location = New System.Drawing.Point(431, 52)
        Me.btnBackupConnManage.Name = "btnBackupConnManage"
        Me.btnBackupConnManage.Size = New System.Drawing.Size(99, 29)
        Me.btnBackupConnManage.TabIndex = 3
        Me.btnBackupConnManage.Text = "click to fix"
        Me.btnBackupConnManage.UseVisualStyleBackColor = True
        Me.btnBackupConnManage.Visible = False
        '
        'lblLoadingShow
        '
        Me.lblLoadingShow.AutoSize = True
        Me.lblLoadingShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.lblLoadingShow.ForeColor = System.Drawing.Color.White
        Me.lblLoadingShow.Location = New System.Drawing.Point(29, 102)
        Me.lblLoadingShow.Name = "lblLoadingShow"
        Me.lblLoadingShow.Size = New System.Drawing.Size(111, 20)
        Me.lblLoadingShow.TabIndex = 2
        Me.lblLoadingShow.Text = "Please Wait..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.25!)
        Me.Label3.Location = New System.Drawing.Point(10, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 29)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Loading Program"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(544, 45)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "WELCOME"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelLoginUser
        '
        Me.PanelLoginUser.Controls.Add(Me.ComboBoxAdminLoginIndex)
        Me.PanelLoginUser.Controls.Add(Me.lblLogType)
        Me.PanelLoginUser.Controls.Add(Me.LinkLabelPaymentMethod)
        Me.PanelLoginUser.Controls.Add(Me.lblErrorShow)
        Me.PanelLoginUser.Controls.Add(Me.PictureBoxLogo)
        Me.PanelLoginUser.Controls.Add(Me.btnLogin)
        Me.PanelLoginUser.Controls.Add(Me.txtUserPassword)
        Me.PanelLoginUser.Controls.Add(Me.txtUserID)
        Me.PanelLoginUser.Controls.Add(Me.lblNameInfo)
        Me.PanelLoginUser.Controls.Add(Me.lblPassInfo)
        Me.PanelLoginUser.Location = New System.Drawing.Point(10, 80)
        Me.PanelLoginUser.Name = "PanelLoginUser"
        Me.PanelLoginUser.Size = New System.Drawing.Size(544, 190)
        Me.PanelLoginUser.TabIndex = 3
        '
        'ComboBoxAdminLoginIndex
        '
        Me.ComboBoxAdminLoginIndex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAdminLoginIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.ComboBoxAdminLoginIndex.FormattingEnabled = True
        Me.ComboBoxAdminLoginIndex.Items.AddRange(New Object() {"ADMIN", "USER"})
        Me.ComboBoxAdminLoginIndex.Location = New System.Drawing.Point(135, 31)
        Me.ComboBoxAdminLoginIndex.Name = "ComboBoxAdminLoginIndex"
        Me.ComboBoxAdminLoginIndex.Size = New System.Drawing.Size(306, 28)
        Me.ComboBoxAdminLoginIndex.Sorted = True
        Me.ComboBoxAdminLoginIndex.TabIndex = 14
        '
        'lblLogType
        '
        Me.lblLogType.AutoSize = True
        Me.lblLogType.ForeColor = System.Drawing.Color.White
        Me.lblLogType.Location = New System.Drawing.Point(100, 38)
        Me.lblLogType.Name = "lblLogType"
        Me.lblLogType.Size = New System.Drawing.Size(37, 13)
        Me.lblLogType.TabIndex = 13
        Me.lblLogType.Text = "Type :"
        '
        'LinkLabelPaymentMethod
        '
        Me.LinkLabelPaymentMethod.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabelPaymentMethod.AutoSize = True
        Me.LinkLabelPaymentMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.LinkLabelPaymentMethod.LinkColor = System.Drawing.Color.CornflowerBlue
        Me.LinkLabelPaymentMethod.Location = New System.Drawing.Point(223, 0)
        Me.LinkLabelPaymentMethod.Name = "LinkLabelPaymentMethod"
        Me.LinkLabelPaymentMethod.Size = New System.Drawing.Size(114, 17)
        Me.LinkLabelPaymentMethod.TabIndex = 12
        Me.LinkLabelPaymentMethod.TabStop = True
        Me.LinkLabelPaymentMethod.Text = "Payment Method"
        Me.LinkLabelPaymentMethod.Visible = False
        '
        'lblErrorShow
        '
        Me.lblErrorShow.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblErrorShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.lblErrorShow.ForeColor = System.Drawing.Color.Yellow
        Me.lblErrorShow.Location = New System.Drawing.Point(0, 167)
        Me.lblErrorShow.Name = "lblErrorShow"
        Me.lblErrorShow.Size = New System.Drawing.Size(544, 23)
        Me.lblErrorShow.TabIndex = 5
        Me.lblErrorShow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.ErrorImage = My.Resources.Resources.Everaldo_Crystal_Clear_App_login_manager_128
        Me.PictureBoxLogo.Image = My.Resources.Resources.Everaldo_Crystal_Clear_App_login_manager_128
        Me.PictureBoxLogo.Location = New System.Drawing.Point(3, 29)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(100, 98)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 0
        Me.PictureBoxLogo.TabStop = False
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.25!)
        Me.btnLogin.ForeColor = System.Drawing.Color.White
        Me.btnLogin.Location = New System.Drawing.Point(443, 29)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(101, 91)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Text = ">"
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'txtUserPassword
        '
        Me.txtUserPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUserPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtUserPassword.Location = New System.Drawing.Point(135, 97)
        Me.txtUserPassword.MaxLength = 25
        Me.txtUserPassword.Name = "txtUserPassword"
        Me.txtUserPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txtUserPassword.Size = New System.Drawing.Size(306, 25)
        Me.txtUserPassword.TabIndex = 1
        Me.txtUserPassword.Visible = False
        '
        'txtUserID
        '
        Me.txtUserID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUserID.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtUserID.Location = New System.Drawing.Point(135, 65)
        Me.txtUserID.MaxLength = 25
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(306, 25)
        Me.txtUserID.TabIndex = 0
        Me.txtUserID.Visible = False
        '
        'lblNameInfo
        '
        Me.lblNameInfo.AutoSize = True
        Me.lblNameInfo.ForeColor = System.Drawing.Color.White
        Me.lblNameInfo.Location = New System.Drawing.Point(112, 71)
        Me.lblNameInfo.Name = "lblNameInfo"
        Me.lblNameInfo.Size = New System.Drawing.Size(24, 13)
        Me.lblNameInfo.TabIndex = 1
        Me.lblNameInfo.Text = "ID :"
        Me.lblNameInfo.Visible = False
        '
        'lblPassInfo
        '
        Me.lblPassInfo.AutoSize = True
        Me.lblPassInfo.ForeColor = System.Drawing.Color.White
        Me.lblPassInfo.Location = New System.Drawing.Point(100, 103)
        Me.lblPassInfo.Name = "lblPassInfo"
        Me.lblPassInfo.Size = New System.Drawing.Size(39, 13)
        Me.lblPassInfo.TabIndex = 1
        Me.lblPassInfo.Text = "Pass : "
        Me.lblPassInfo.Visible = False
        '
        'LabelVersionShow
        '
        Me.LabelVersionShow.AutoSize = True
        Me.LabelVersionShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.LabelVersionShow.ForeColor = System.Drawing.Color.White
        Me.LabelVersionShow.Location = New System.Drawing.Point(117, 52)
        Me.LabelVersionShow.Name = "LabelVersionShow"
        Me.LabelVersionShow.Size = New System.Drawing.Size(112, 17)
        Me.LabelVersionShow.TabIndex = 4
        Me.LabelVersionShow.Text = "Version : 0.0.0.0"
        '
        'lblPoweredByName
        '
        Me.lblPoweredByName.AutoSize = True
        Me.lblPoweredByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblPoweredByName.ForeColor = System.Drawing.Color.White
        Me.lblPoweredByName.Location = New System.Drawing.Point(233, 52)
        Me.lblPoweredByName.Name = "lblPoweredByName"
        Me.lblPoweredByName.Size = New System.Drawing.Size(232, 17)
        Me.lblPoweredByName.TabIndex = 4
        Me.lblPoweredByName.Text = "Powered By : Oblerex Weltara Elbevik"
        '
        'TimerConnErrorExit
        '
        Me.TimerConnErrorExit.Interval = 13000
        '
        'LoginForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(561, 278)
        Me.Controls.Add(Me.PanelStartingProject)
        Me.Controls.Add(Me.lblPoweredByName)
        Me.Controls.Add(Me.LabelVersionShow)
        Me.Controls.Add(Me.PanelLoginUser)
        Me.Controls.Add(Me.btnExitLogin)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(561, 278)
        Me.MinimumSize = New System.Drawing.Size(561, 278)
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.PanelStartingProject.ResumeLayout(False)
        Me.PanelStartingProject.PerformLayout()
        Me.PanelLoginUser.ResumeLayout(False)
        Me.PanelLoginUser.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExitLogin As System.Windows.Forms.Button
    Friend WithEvents PanelStartingProject As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblLoadingShow As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelLoginUser As System.Windows.Forms.Panel
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents txtUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassInfo As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents lblNameInfo As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVersionShow As System.Windows.Forms.Label
    Friend WithEvents lblPoweredByName As System.Windows.Forms.Label
    Friend WithEvents lblErrorShow As System.Windows.Forms.Label
    Friend WithEvents LinkLabelPaymentMethod As System.Windows.Forms.LinkLabel
    Friend WithEvents TimerConnErrorExit As System.Windows.Forms.Timer
    Friend WithEvents TimerLoginGo As System.Windows.Forms.Timer
    Friend WithEvents btnBackupConnManage As System.Windows.Forms.Button
    Friend WithEvents ComboBoxAdminLoginIndex As System.Windows.Forms.ComboBox
    Friend WithEvents lblLogType As System.Windows.Forms.Label
End Class

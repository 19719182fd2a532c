<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupConnectionManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupConnectionManager))
        Me.lblBackupMsg = New System.Windows.Forms.Label()
        Me.btnBackupTestConn = New System.Windows.Forms.Button()
        Me.btnBackupClose = New System.Windows.Forms.Button()
        Me.txtBackupPassword = New System.Windows.Forms.TextBox()
        Me.btnBackupSave = New System.Windows.Forms.Button()
        Me.btnBackupDefault = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtBackupDatabase = New System.Windows.Forms.TextBox()
        Me.txtBackupDbPath = New System.Windows.Forms.TextBox()
        Me.btnEditBackupConn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBackupMsg
        '
        Me.lblBackupMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.lblBackupMsg.ForeColor = System.Drawing.Color.Yellow
        Me.lblBackupMsg.Location = New System.Drawing.Point(2, 90)
        Me.lblBackupMsg.Name = "lblBackupMsg"
        Me.lblBackupMsg.Size = New System.Drawing.Size(484, 78)
        Me.lblBackupMsg.TabIndex = 4
        Me.lblBackupMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBackupTestConn
        '
        Me.btnBackupTestConn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupTestConn.ForeColor = System.Drawing.Color.BurlyWood
        Me.btnBackupTestConn.Location = New System.Drawing.Point(12, 171)
        Me.btnBackupTestConn.Name = "btnBackupTestConn"
        Me.btnBackupTestConn.Size = New System.Drawing.Size(465, 23)
        Me.btnBackupTestConn.TabIndex = 3
        Me.btnBackupTestConn.Text = "&Test Connection"
        Me.btnBackupTestConn.UseVisualStyleBackColor = True
        '
        'btnBackupClose
        '
        Me.btnBackupClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackupClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupClose.ForeColor = System.Drawing.Color.White
        Me.btnBackupClose.Location = New System.Drawing.Point(475, 3)
        Me.btnBackupClose.Name = "btnBackupClose"
        Me.btnBackupClose.Size = New System.Drawing.Size(27, 26)
        Me.btnBackupClose.TabIndex = 5
        Me.btnBackupClose.Text = "X"
        Me.btnBackupClose.UseVisualStyleBackColor = True
        '
        'txtBackupPassword
        '
        Me.txtBackupPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBackupPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.txtBackupPassword.Location = New System.Drawing.Point(78, 70)
        Me.txtBackupPassword.Name = "txtBackupPassword"
        Me.txtBackupPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txtBackupPassword.Size = New System.Drawing.Size(408, 17)
        Me.txtBackupPassword.TabIndex = 1
        '
        'btnBackupSave
        '
        Me.btnBackupSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackupSave.Location = New System.Drawing.Point(326, 200)
        Me.btnBackupSave.Name = "btnBackupSave"
        Me.btnBackupSave.Size = New System.Drawing.Size(151, 23)
        Me.btnBackupSave.TabIndex = 2
        Me.btnBackupSave.Text = "Save"
        Me.btnBackupSave.UseVisualStyleBackColor = True
        '
        'btnBackupDefault
        '
        Me.btnBackupDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackupDefault.Location = New System.Drawing.Point(12, 200)
        Me.btnBackupDefault.Name = "btnBackupDefault"
        Me.btnBackupDefault.Size = New System.Drawing.Size(151, 23)
        Me.btnBackupDefault.TabIndex = 2
        Me.btnBackupDefault.Text = "Default"
        Me.btnBackupDefault.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.txtBackupPassword)
        Me.GroupBox1.Controls.Add(Me.txtBackupDatabase)
        Me.GroupBox1.Controls.Add(Me.txtBackupDbPath)
        Me.GroupBox1.Controls.Add(Me.lblBackupMsg)
        Me.GroupBox1.Controls.Add(Me.btnBackupTestConn)
        Me.GroupBox1.Controls.Add(Me.btnEditBackupConn)
        Me.GroupBox1.Controls.Add(Me.btnBackupSave)
        Me.GroupBox1.Controls.Add(Me.btnBackupDefault)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(491, 229)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'txtBackupDatabase
        '
        Me.txtBackupDatabase.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBackupDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.txtBackupDatabase.Location = New System.Drawing.Point(78, 45)
        Me.txtBackupDatabase.Name = "txtBackupDatabase"
        Me.txtBackupDatabase.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txtBackupDatabase.Size = New System.Drawing.Size(408, 17)
        Me.txtBackupDatabase.TabIndex = 1
        '
        'txtBackupDbPath
        '
        Me.txtBackupDbPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBackupDbPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.txtBackupDbPath.Location = New System.Drawing.Point(78, 19)
        Me.txtBackupDbPath.Name = "txtBackupDbPath"
        Me.txtBackupDbPath.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txtBackupDbPath.Size = New System.Drawing.Size(408, 17)
        Me.txtBackupDbPath.TabIndex = 1
        '
        'btnEditBackupConn
        '
        Me.btnEditBackupConn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditBackupConn.Location = New System.Drawing.Point(169, 200)
        Me.btnEditBackupConn.Name = "btnEditBackupConn"
        Me.btnEditBackupConn.Size = New System.Drawing.Size(151, 23)
        Me.btnEditBackupConn.TabIndex = 2
        Me.btnEditBackupConn.Text = "Edit"
        Me.btnEditBackupConn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(4, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Password : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(5, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "DB Name : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(14, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Db Path : "
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(43, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(424, 28)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Backup Connection Manager"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerLoadForm
        '
        Me.TimerLoadForm.Interval = 1000
        '
        'BackupConnectionManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.ClientSize = New System.Drawing.Size(504, 286)
        Me.Controls.Add(Me.btnBackupClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(504, 286)
        Me.MinimumSize = New System.Drawing.Size(504, 286)
        Me.Name = "BackupConnectionManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BackupConnectionManager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBackupMsg As System.Windows.Forms.Label
    Friend WithEvents btnBackupTestConn As System.Windows.Forms.Button
    Friend WithEvents btnBackupClose As System.Windows.Forms.Button
    Friend WithEvents txtBackupPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnBackupSave As System.Windows.Forms.Button
    Friend WithEvents btnBackupDefault As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBackupDatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtBackupDbPath As System.Windows.Forms.TextBox
    Friend WithEvents btnEditBackupConn As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TimerLoadForm As System.Windows.Forms.Timer
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BioAccount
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblStaffName = New System.Windows.Forms.Label()
        Me.lblStaffIdCardNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtNowStatus = New System.Windows.Forms.TextBox()
        Me.txtExpiryDate = New System.Windows.Forms.TextBox()
        Me.txtAccountNo = New System.Windows.Forms.TextBox()
        Me.txtBankName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.MintCream
        Me.btnClose.Location = New System.Drawing.Point(396, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStaffName
        '
        Me.lblStaffName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStaffName.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffName.Location = New System.Drawing.Point(4, 64)
        Me.lblStaffName.Name = "lblStaffName"
        Me.lblStaffName.Size = New System.Drawing.Size(422, 28)
        Me.lblStaffName.TabIndex = 7
        Me.lblStaffName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStaffIdCardNo
        '
        Me.lblStaffIdCardNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStaffIdCardNo.ForeColor = System.Drawing.Color.MintCream
        Me.lblStaffIdCardNo.Location = New System.Drawing.Point(4, 40)
        Me.lblStaffIdCardNo.Name = "lblStaffIdCardNo"
        Me.lblStaffIdCardNo.Size = New System.Drawing.Size(422, 28)
        Me.lblStaffIdCardNo.TabIndex = 6
        Me.lblStaffIdCardNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Algerian", 18.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 36)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ACCOUNT DETAILS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtNowStatus)
        Me.Panel1.Controls.Add(Me.txtExpiryDate)
        Me.Panel1.Controls.Add(Me.txtAccountNo)
        Me.Panel1.Controls.Add(Me.txtBankName)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(12, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 154)
        Me.Panel1.TabIndex = 10
        '
        'txtNowStatus
        '
        Me.txtNowStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNowStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNowStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtNowStatus.ForeColor = System.Drawing.Color.Blue
        Me.txtNowStatus.Location = New System.Drawing.Point(125, 116)
        Me.txtNowStatus.Name = "txtNowStatus"
        Me.txtNowStatus.ReadOnly = True
        Me.txtNowStatus.Size = New System.Drawing.Size(263, 19)
        Me.txtNowStatus.TabIndex = 2
        '
        'txtExpiryDate
        '
        Me.txtExpiryDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExpiryDate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtExpiryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtExpiryDate.ForeColor = System.Drawing.Color.Blue
        Me.txtExpiryDate.Location = New System.Drawing.Point(125, 81)
        Me.txtExpiryDate.Name = "txtExpiryDate"
        Me.txtExpiryDate.ReadOnly = True
        Me.txtExpiryDate.Size = New System.Drawing.Size(263, 19)
        Me.txtExpiryDate.TabIndex = 2
        '
        'txtAccountNo
        '
        Me.txtAccountNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAccountNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtAccountNo.ForeColor = System.Drawing.Color.Blue
        Me.txtAccountNo.Location = New System.Drawing.Point(125, 50)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.ReadOnly = True
        Me.txtAccountNo.Size = New System.Drawing.Size(263, 19)
        Me.txtAccountNo.TabIndex = 2
        '
        'txtBankName
        '
        Me.txtBankName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBankName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBankName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.txtBankName.ForeColor = System.Drawing.Color.Blue
        Me.txtBankName.Location = New System.Drawing.Point(125, 20)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.ReadOnly = True
        Me.txtBankName.Size = New System.Drawing.Size(263, 19)
        Me.txtBankName.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(14, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "NOW STATUS :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(14, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "EXPIRY DATE  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(14, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ACCOUNT NO. :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(14, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "BANK NAME     :"
        '
        'TimerLoadForm
        '
        '
        'btnCopy
        '
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(8, 3)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(53, 26)
        Me.btnCopy.TabIndex = 15
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'BioAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(430, 263)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStaffName)
        Me.Controls.Add(Me.lblStaffIdCardNo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BioAccount"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BioAccount"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnClose As Button
    Friend WithEvents lblStaffName As Label
    Friend WithEvents lblStaffIdCardNo As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtNowStatus As TextBox
    Friend WithEvents txtExpiryDate As TextBox
    Friend WithEvents txtAccountNo As TextBox
    Friend WithEvents txtBankName As TextBox
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents btnCopy As Button
End Class

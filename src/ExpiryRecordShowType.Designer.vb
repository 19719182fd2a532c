<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpiryRecordShowType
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
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVacation = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTransfer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCancel = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSick = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEscapee = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Location = New System.Drawing.Point(34, 29)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(81, 17)
        Me.CheckBoxActive.TabIndex = 0
        Me.CheckBoxActive.Text = "Active Staff"
        Me.CheckBoxActive.UseVisualStyleBackColor = True
        '
        'CheckBoxVacation
        '
        Me.CheckBoxVacation.AutoSize = True
        Me.CheckBoxVacation.Location = New System.Drawing.Point(34, 52)
        Me.CheckBoxVacation.Name = "CheckBoxVacation"
        Me.CheckBoxVacation.Size = New System.Drawing.Size(93, 17)
        Me.CheckBoxVacation.TabIndex = 0
        Me.CheckBoxVacation.Text = "Vacation Staff"
        Me.CheckBoxVacation.UseVisualStyleBackColor = True
        '
        'CheckBoxTransfer
        '
        Me.CheckBoxTransfer.AutoSize = True
        Me.CheckBoxTransfer.Location = New System.Drawing.Point(34, 75)
        Me.CheckBoxTransfer.Name = "CheckBoxTransfer"
        Me.CheckBoxTransfer.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxTransfer.TabIndex = 0
        Me.CheckBoxTransfer.Text = "Transfer Staff"
        Me.CheckBoxTransfer.UseVisualStyleBackColor = True
        '
        'CheckBoxCancel
        '
        Me.CheckBoxCancel.AutoSize = True
        Me.CheckBoxCancel.Location = New System.Drawing.Point(34, 98)
        Me.CheckBoxCancel.Name = "CheckBoxCancel"
        Me.CheckBoxCancel.Size = New System.Drawing.Size(84, 17)
        Me.CheckBoxCancel.TabIndex = 0
        Me.CheckBoxCancel.Text = "Cancel Staff"
        Me.CheckBoxCancel.UseVisualStyleBackColor = True
        '
        'CheckBoxSick
        '
        Me.CheckBoxSick.AutoSize = True
        Me.CheckBoxSick.Location = New System.Drawing.Point(34, 121)
        Me.CheckBoxSick.Name = "CheckBoxSick"
        Me.CheckBoxSick.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxSick.TabIndex = 0
        Me.CheckBoxSick.Text = "Sick Staff"
        Me.CheckBoxSick.UseVisualStyleBackColor = True
        '
        'CheckBoxEscapee
        '
        Me.CheckBoxEscapee.AutoSize = True
        Me.CheckBoxEscapee.Location = New System.Drawing.Point(34, 144)
        Me.CheckBoxEscapee.Name = "CheckBoxEscapee"
        Me.CheckBoxEscapee.Size = New System.Drawing.Size(93, 17)
        Me.CheckBoxEscapee.TabIndex = 0
        Me.CheckBoxEscapee.Text = "Escapee Staff"
        Me.CheckBoxEscapee.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxTransfer)
        Me.GroupBox1.Controls.Add(Me.CheckBoxEscapee)
        Me.GroupBox1.Controls.Add(Me.CheckBoxActive)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSick)
        Me.GroupBox1.Controls.Add(Me.CheckBoxVacation)
        Me.GroupBox1.Controls.Add(Me.CheckBoxCancel)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 179)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menu strip and status strip"
        '
        'ExpiryRecordShowType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(189, 213)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExpiryRecordShowType"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expiry Show Type"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBoxActive As CheckBox
    Friend WithEvents CheckBoxVacation As CheckBox
    Friend WithEvents CheckBoxTransfer As CheckBox
    Friend WithEvents CheckBoxCancel As CheckBox
    Friend WithEvents CheckBoxSick As CheckBox
    Friend WithEvents CheckBoxEscapee As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
End Class

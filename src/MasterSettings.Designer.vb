<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterSettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRoundDecimalno = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOtRate = New System.Windows.Forms.TextBox()
        Me.txtOtMax = New System.Windows.Forms.TextBox()
        Me.txtOtMin = New System.Windows.Forms.TextBox()
        Me.CheckBoxStaffDataPrintOut = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReIncrementDays = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtRoundDecimalno)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBoxStaffDataPrintOut)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 523)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Staff Id Print Options"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Round Deciamal  :"
        '
        'txtRoundDecimalno
        '
        Me.txtRoundDecimalno.Location = New System.Drawing.Point(135, 214)
        Me.txtRoundDecimalno.Name = "txtRoundDecimalno"
        Me.txtRoundDecimalno.Size = New System.Drawing.Size(94, 20)
        Me.txtRoundDecimalno.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.txtOtRate)
        Me.GroupBox4.Controls.Add(Me.txtOtMax)
        Me.GroupBox4.Controls.Add(Me.txtOtMin)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 80)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 118)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Over Time Rate"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Default Amount    :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Maximum Amount :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Minimum Amount  :"
        '
        'txtOtRate
        '
        Me.txtOtRate.Location = New System.Drawing.Point(117, 84)
        Me.txtOtRate.Name = "txtOtRate"
        Me.txtOtRate.Size = New System.Drawing.Size(94, 20)
        Me.txtOtRate.TabIndex = 2
        '
        'txtOtMax
        '
        Me.txtOtMax.Location = New System.Drawing.Point(117, 58)
        Me.txtOtMax.Name = "txtOtMax"
        Me.txtOtMax.Size = New System.Drawing.Size(94, 20)
        Me.txtOtMax.TabIndex = 1
        '
        'txtOtMin
        '
        Me.txtOtMin.Location = New System.Drawing.Point(117, 32)
        Me.txtOtMin.Name = "txtOtMin"
        Me.txtOtMin.Size = New System.Drawing.Size(94, 20)
        Me.txtOtMin.TabIndex = 0
        '
        'CheckBoxStaffDataPrintOut
        '
        Me.CheckBoxStaffDataPrintOut.AutoSize = True
        Me.CheckBoxStaffDataPrintOut.Location = New System.Drawing.Point(18, 36)
        Me.CheckBoxStaffDataPrintOut.Name = "CheckBoxStaffDataPrintOut"
        Me.CheckBoxStaffDataPrintOut.Size = New System.Drawing.Size(118, 17)
        Me.CheckBoxStaffDataPrintOut.TabIndex = 0
        Me.CheckBoxStaffDataPrintOut.Text = "Staff Data Print Out"
        Me.CheckBoxStaffDataPrintOut.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtReIncrementDays)
        Me.GroupBox2.Location = New System.Drawing.Point(298, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(278, 523)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Salary Related"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Re-Increment Warning Left Days :"
        '
        'txtReIncrementDays
        '
        Me.txtReIncrementDays.Location = New System.Drawing.Point(178, 33)
        Me.txtReIncrementDays.Name = "txtReIncrementDays"
        Me.txtReIncrementDays.Size = New System.Drawing.Size(94, 20)
        Me.txtReIncrementDays.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(582, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(336, 523)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox1"
        '
        'MasterSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 562)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 600)
        Me.Name = "MasterSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "More Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents CheckBoxStaffDataPrintOut As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtReIncrementDays As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtOtMax As TextBox
    Friend WithEvents txtOtMin As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtOtRate As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtRoundDecimalno As TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProductDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductDetails))
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblExpiryDate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDisplayHaveDays = New System.Windows.Forms.Label()
        Me.LabelDays = New System.Windows.Forms.Label()
        Me.lblRenueDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnGoPayment = New System.Windows.Forms.Button()
        Me.btnContectUs = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.bntClose = New System.Windows.Forms.Button()
        Me.GroupBox10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblExpiryDate)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Controls.Add(Me.lblDisplayHaveDays)
        Me.GroupBox10.Controls.Add(Me.LabelDays)
        Me.GroupBox10.Controls.Add(Me.lblRenueDate)
        Me.GroupBox10.Controls.Add(Me.Label1)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Aqua
        Me.GroupBox10.Location = New System.Drawing.Point(12, 46)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(576, 77)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Details"
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblExpiryDate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblExpiryDate.Location = New System.Drawing.Point(471, 34)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(101, 18)
        Me.lblExpiryDate.TabIndex = 12
        Me.lblExpiryDate.Text = "00/00/0000"
        Me.lblExpiryDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(487, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Expiry Date"
        '
        'lblDisplayHaveDays
        '
        Me.lblDisplayHaveDays.BackColor = System.Drawing.Color.White
        Me.lblDisplayHaveDays.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDisplayHaveDays.Font = New System.Drawing.Font("Arial", 18.75!, System.Drawing.FontStyle.Bold)
        Me.lblDisplayHaveDays.ForeColor = System.Drawing.Color.Blue
        Me.lblDisplayHaveDays.Location = New System.Drawing.Point(112, 18)
        Me.lblDisplayHaveDays.Name = "lblDisplayHaveDays"
        Me.lblDisplayHaveDays.Size = New System.Drawing.Size(356, 34)
        Me.lblDisplayHaveDays.TabIndex = 10
        Me.lblDisplayHaveDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDays
        '
        Me.LabelDays.AutoSize = True
        Me.LabelDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDays.ForeColor = System.Drawing.Color.Yellow
        Me.LabelDays.Location = New System.Drawing.Point(474, 12)
        Me.LabelDays.Name = "LabelDays"
        Me.LabelDays.Size = New System.Drawing.Size(0, 15)
        Me.LabelDays.TabIndex = 9
        '
        'lblRenueDate
        '
        Me.lblRenueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.lblRenueDate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRenueDate.Location = New System.Drawing.Point(8, 34)
        Me.lblRenueDate.Name = "lblRenueDate"
        Me.lblRenueDate.Size = New System.Drawing.Size(101, 18)
        Me.lblRenueDate.TabIndex = 8
        Me.lblRenueDate.Text = "00/00/0000"
        Me.lblRenueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(19, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Renewal Date"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Controls.Add(Me.btnGoPayment)
        Me.Panel2.Controls.Add(Me.btnContectUs)
        Me.Panel2.Location = New System.Drawing.Point(12, 133)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(576, 47)
        Me.Panel2.TabIndex = 7
        '
        'btnGoPayment
        '
        Me.btnGoPayment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGoPayment.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnGoPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.btnGoPayment.ForeColor = System.Drawing.Color.White
        Me.btnGoPayment.Location = New System.Drawing.Point(291, 8)
        Me.btnGoPayment.Name = "btnGoPayment"
        Me.btnGoPayment.Size = New System.Drawing.Size(240, 30)
        Me.btnGoPayment.TabIndex = 3
        Me.btnGoPayment.Text = "Go to Payment Method"
        Me.btnGoPayment.UseVisualStyleBackColor = False
        '
        'btnContectUs
        '
        Me.btnContectUs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContectUs.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnContectUs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.btnContectUs.ForeColor = System.Drawing.Color.White
        Me.btnContectUs.Location = New System.Drawing.Point(45, 8)
        Me.btnContectUs.Name = "btnContectUs"
        Me.btnContectUs.Size = New System.Drawing.Size(240, 30)
        Me.btnContectUs.TabIndex = 2
        Me.btnContectUs.Text = "Contact us"
        Me.btnContectUs.UseVisualStyleBackColor = False
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Black
        Me.Label73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(12, 11)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(576, 34)
        Me.Label73.TabIndex = 6
        Me.Label73.Text = "Product Activation Details"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.UseCompatibleTextRendering = True
        '
        'bntClose
        '
        Me.bntClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bntClose.ForeColor = System.Drawing.Color.White
        Me.bntClose.Location = New System.Drawing.Point(561, 11)
        Me.bntClose.Name = "bntClose"
        Me.bntClose.Size = New System.Drawing.Size(27, 23)
        Me.bntClose.TabIndex = 8
        Me.bntClose.Text = "X"
        Me.bntClose.UseVisualStyleBackColor = True
        '
        'ProductDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(600, 191)
        Me.Controls.Add(Me.bntClose)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label73)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProductDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProductDetails"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents lblExpiryDate As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblDisplayHaveDays As Label
    Friend WithEvents LabelDays As Label
    Friend WithEvents lblRenueDate As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnGoPayment As Button
    Friend WithEvents btnContectUs As Button
    Friend WithEvents Label73 As Label
    Friend WithEvents bntClose As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodePrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcodePrint))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxPreview = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPrintersName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnLoadList = New System.Windows.Forms.Button()
        Me.txtLabelQuantity = New System.Windows.Forms.TextBox()
        Me.txtBarcodeName = New System.Windows.Forms.TextBox()
        Me.txtBarcodeNumber = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClearForm = New System.Windows.Forms.Button()
        Me.btnPrintBarcode = New System.Windows.Forms.Button()
        Me.TimerLoadForm = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.CheckBoxPreview)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPrintersName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnLoadList)
        Me.GroupBox1.Controls.Add(Me.txtLabelQuantity)
        Me.GroupBox1.Controls.Add(Me.txtBarcodeName)
        Me.GroupBox1.Controls.Add(Me.txtBarcodeNumber)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 209)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxPreview
        '
        Me.CheckBoxPreview.AutoSize = True
        Me.CheckBoxPreview.Location = New System.Drawing.Point(33, 179)
        Me.CheckBoxPreview.Name = "CheckBoxPreview"
        Me.CheckBoxPreview.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxPreview.TabIndex = 5
        Me.CheckBoxPreview.Text = "Preview"
        Me.CheckBoxPreview.UseVisualStyleBackColor = True
        '
        'ComboBoxPrintersName
        '
        Me.ComboBoxPrintersName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrintersName.FormattingEnabled = True
        Me.ComboBoxPrintersName.Location = New System.Drawing.Point(114, 13)
        Me.ComboBoxPrintersName.Name = "ComboBoxPrintersName"
        Me.ComboBoxPrintersName.Size = New System.Drawing.Size(339, 21)
        Me.ComboBoxPrintersName.TabIndex = 4
        Me.ComboBoxPrintersName.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Selected Printer :"
        '
        'btnLoadList
        '
        Me.btnLoadList.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.btnLoadList.Location = New System.Drawing.Point(412, 74)
        Me.btnLoadList.Name = "btnLoadList"
        Me.btnLoadList.Size = New System.Drawing.Size(36, 25)
        Me.btnLoadList.TabIndex = 2
        Me.btnLoadList.TabStop = False
        Me.btnLoadList.Text = "...."
        Me.btnLoadList.UseVisualStyleBackColor = True
        '
        'txtLabelQuantity
        '
        Me.txtLabelQuantity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLabelQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtLabelQuantity.Location = New System.Drawing.Point(198, 179)
        Me.txtLabelQuantity.MaxLength = 1
        Me.txtLabelQuantity.Name = "txtLabelQuantity"
        Me.txtLabelQuantity.Size = New System.Drawing.Size(72, 25)
        Me.txtLabelQuantity.TabIndex = 1
        Me.txtLabelQuantity.TabStop = False
        Me.txtLabelQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBarcodeName
        '
        Me.txtBarcodeName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBarcodeName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBarcodeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtBarcodeName.Location = New System.Drawing.Point(6, 129)
        Me.txtBarcodeName.MaxLength = 35
        Me.txtBarcodeName.Name = "txtBarcodeName"
        Me.txtBarcodeName.Size = New System.Drawing.Size(464, 25)
        Me.txtBarcodeName.TabIndex = 1
        '
        'txtBarcodeNumber
        '
        Me.txtBarcodeNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBarcodeNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!)
        Me.txtBarcodeNumber.Location = New System.Drawing.Point(37, 76)
        Me.txtBarcodeNumber.MaxLength = 35
        Me.txtBarcodeNumber.Name = "txtBarcodeNumber"
        Me.txtBarcodeNumber.Size = New System.Drawing.Size(372, 25)
        Me.txtBarcodeNumber.TabIndex = 0
        Me.txtBarcodeNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Label3.Location = New System.Drawing.Point(202, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Copies"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Label2.Location = New System.Drawing.Point(203, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Label1.Location = New System.Drawing.Point(193, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Barcode "
        '
        'btnClearForm
        '
        Me.btnClearForm.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClearForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.btnClearForm.Location = New System.Drawing.Point(145, 233)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(87, 32)
        Me.btnClearForm.TabIndex = 1
        Me.btnClearForm.TabStop = False
        Me.btnClearForm.Text = "&Clear"
        Me.btnClearForm.UseVisualStyleBackColor = True
        '
        'btnPrintBarcode
        '
        Me.btnPrintBarcode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrintBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.btnPrintBarcode.Location = New System.Drawing.Point(257, 233)
        Me.btnPrintBarcode.Name = "btnPrintBarcode"
        Me.btnPrintBarcode.Size = New System.Drawing.Size(87, 32)
        Me.btnPrintBarcode.TabIndex = 1
        Me.btnPrintBarcode.TabStop = False
        Me.btnPrintBarcode.Text = "&Print F8"
        Me.btnPrintBarcode.UseVisualStyleBackColor = True
        '
        'TimerLoadForm
        '
        '
        'BarcodePrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(500, 275)
        Me.Controls.Add(Me.btnPrintBarcode)
        Me.Controls.Add(Me.btnClearForm)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(516, 313)
        Me.MinimumSize = New System.Drawing.Size(516, 313)
        Me.Name = "BarcodePrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Print"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearForm As Button
    Friend WithEvents btnPrintBarcode As Button
    Friend WithEvents txtLabelQuantity As TextBox
    Friend WithEvents txtBarcodeName As TextBox
    Friend WithEvents txtBarcodeNumber As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnLoadList As Button
    Friend WithEvents ComboBoxPrintersName As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CheckBoxPreview As CheckBox
    Friend WithEvents TimerLoadForm As Timer
End Class

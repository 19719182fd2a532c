<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImagesRecords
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdCardNumber = New System.Windows.Forms.TextBox()
        Me.GroupBoxRowQty = New System.Windows.Forms.GroupBox()
        Me.DgvImg = New System.Windows.Forms.DataGridView()
        Me.Serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StaffImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IdFront = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IdBack = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PassportFront = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PassportBack = New System.Windows.Forms.DataGridViewImageColumn()
        Me.OtherImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ATM = New System.Windows.Forms.DataGridViewImageColumn()
        Me.BackgroundWorkerImg = New System.ComponentModel.BackgroundWorker()
        Me.TimerImagesView = New System.Windows.Forms.Timer(Me.components)
        Me.lblImgStatus = New System.Windows.Forms.Label()
        Me.TimerConnection = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxRowQty.SuspendLayout()
        CType(Me.DgvImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnRetrieve)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIdCardNumber)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1176, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Option"
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRetrieve.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btnRetrieve.Location = New System.Drawing.Point(683, 42)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(128, 30)
        Me.btnRetrieve.TabIndex = 2
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(280, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search By ID Card :"
        '
        'txtIdCardNumber
        '
        Me.txtIdCardNumber.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIdCardNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdCardNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtIdCardNumber.Location = New System.Drawing.Point(434, 44)
        Me.txtIdCardNumber.Name = "txtIdCardNumber"
        Me.txtIdCardNumber.Size = New System.Drawing.Size(231, 26)
        Me.txtIdCardNumber.TabIndex = 0
        '
        'GroupBoxRowQty
        '
        Me.GroupBoxRowQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxRowQty.Controls.Add(Me.DgvImg)
        Me.GroupBoxRowQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.GroupBoxRowQty.Location = New System.Drawing.Point(12, 137)
        Me.GroupBoxRowQty.Name = "GroupBoxRowQty"
        Me.GroupBoxRowQty.Size = New System.Drawing.Size(1176, 325)
        Me.GroupBoxRowQty.TabIndex = 0
        Me.GroupBoxRowQty.TabStop = False
        Me.GroupBoxRowQty.Text = "Rows : 0"
        '
        'DgvImg
        '
        Me.DgvImg.AllowUserToAddRows = False
        Me.DgvImg.AllowUserToDeleteRows = False
        Me.DgvImg.AllowUserToResizeColumns = False
        Me.DgvImg.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvImg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvImg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DgvImg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvImg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvImg.ColumnHeadersHeight = 30
        Me.DgvImg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvImg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Serial, Me.IdCardNumber, Me.StaffImage, Me.IdFront, Me.IdBack, Me.PassportFront, Me.PassportBack, Me.OtherImage, Me.ATM})
        Me.DgvImg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvImg.EnableHeadersVisualStyles = False
        Me.DgvImg.Location = New System.Drawing.Point(3, 27)
        Me.DgvImg.MultiSelect = False
        Me.DgvImg.Name = "DgvImg"
        Me.DgvImg.ReadOnly = True
        Me.DgvImg.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvImg.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DgvImg.RowHeadersVisible = False
        Me.DgvImg.RowHeadersWidth = 75
        Me.DgvImg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DgvImg.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DgvImg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvImg.Size = New System.Drawing.Size(1170, 295)
        Me.DgvImg.TabIndex = 0
        '
        'Serial
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Serial.DefaultCellStyle = DataGridViewCellStyle3
        Me.Serial.HeaderText = "Serial"
        Me.Serial.Name = "Serial"
        Me.Serial.ReadOnly = True
        Me.Serial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Serial.Width = 71
        '
        'IdCardNumber
        '
        Me.IdCardNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "0"
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdCardNumber.DefaultCellStyle = DataGridViewCellStyle4
        Me.IdCardNumber.FillWeight = 10.0!
        Me.IdCardNumber.HeaderText = "IdCard / Name"
        Me.IdCardNumber.MinimumWidth = 10
        Me.IdCardNumber.Name = "IdCardNumber"
        Me.IdCardNumber.ReadOnly = True
        '
        'StaffImage
        '
        Me.StaffImage.FillWeight = 120.0!
        Me.StaffImage.HeaderText = "Staff Image"
        Me.StaffImage.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.StaffImage.MinimumWidth = 120
        Me.StaffImage.Name = "StaffImage"
        Me.StaffImage.ReadOnly = True
        Me.StaffImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StaffImage.Width = 124
        '
        'IdFront
        '
        Me.IdFront.FillWeight = 150.0!
        Me.IdFront.HeaderText = "Id Front"
        Me.IdFront.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.IdFront.MinimumWidth = 150
        Me.IdFront.Name = "IdFront"
        Me.IdFront.ReadOnly = True
        Me.IdFront.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IdFront.Width = 150
        '
        'IdBack
        '
        Me.IdBack.FillWeight = 150.0!
        Me.IdBack.HeaderText = "Id Back"
        Me.IdBack.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.IdBack.MinimumWidth = 150
        Me.IdBack.Name = "IdBack"
        Me.IdBack.ReadOnly = True
        Me.IdBack.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IdBack.Width = 150
        '
        'PassportFront
        '
        Me.PassportFront.FillWeight = 120.0!
        Me.PassportFront.HeaderText = "Passport Front"
        Me.PassportFront.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.PassportFront.MinimumWidth = 120
        Me.PassportFront.Name = "PassportFront"
        Me.PassportFront.ReadOnly = True
        Me.PassportFront.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PassportFront.Width = 157
        '
        'PassportBack
        '
        Me.PassportBack.FillWeight = 120.0!
        Me.PassportBack.HeaderText = "Passport Back"
        Me.PassportBack.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.PassportBack.MinimumWidth = 120
        Me.PassportBack.Name = "PassportBack"
        Me.PassportBack.ReadOnly = True
        Me.PassportBack.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PassportBack.Width = 155
        '
        'OtherImage
        '
        Me.OtherImage.FillWeight = 120.0!
        Me.OtherImage.HeaderText = "Other Image"
        Me.OtherImage.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.OtherImage.MinimumWidth = 120
        Me.OtherImage.Name = "OtherImage"
        Me.OtherImage.ReadOnly = True
        Me.OtherImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OtherImage.Width = 133
        '
        'ATM
        '
        Me.ATM.FillWeight = 150.0!
        Me.ATM.HeaderText = "ATM Card"
        Me.ATM.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.ATM.MinimumWidth = 150
        Me.ATM.Name = "ATM"
        Me.ATM.ReadOnly = True
        Me.ATM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ATM.Width = 150
        '
        'BackgroundWorkerImg
        '
        Me.BackgroundWorkerImg.WorkerSupportsCancellation = True
        '
        'TimerImagesView
        '
        Me.TimerImagesView.Interval = 50
        '
        'lblImgStatus
        '
        Me.lblImgStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblImgStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblImgStatus.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblImgStatus.Location = New System.Drawing.Point(0, 465)
        Me.lblImgStatus.Name = "lblImgStatus"
        Me.lblImgStatus.Size = New System.Drawing.Size(1184, 37)
        Me.lblImgStatus.TabIndex = 2
        Me.lblImgStatus.Text = "Records Loading..."
        Me.lblImgStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerConnection
        '
        Me.TimerConnection.Enabled = True
        Me.TimerConnection.Interval = 20
        '
        'ImagesRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 502)
        Me.Controls.Add(Me.lblImgStatus)
        Me.Controls.Add(Me.GroupBoxRowQty)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 540)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1200, 540)
        Me.Name = "ImagesRecords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Images Records"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxRowQty.ResumeLayout(False)
        CType(Me.DgvImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRowQty As System.Windows.Forms.GroupBox
    Friend WithEvents btnRetrieve As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents DgvImg As System.Windows.Forms.DataGridView
    Friend WithEvents BackgroundWorkerImg As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerImagesView As System.Windows.Forms.Timer
    Friend WithEvents lblImgStatus As System.Windows.Forms.Label
    Friend WithEvents TimerConnection As System.Windows.Forms.Timer
    Friend WithEvents Serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StaffImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IdFront As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IdBack As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents PassportFront As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents PassportBack As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents OtherImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ATM As System.Windows.Forms.DataGridViewImageColumn
End Class

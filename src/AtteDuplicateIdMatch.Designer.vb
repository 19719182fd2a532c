<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AtteDuplicateIdMatch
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
        Me.GroupBoxQty = New System.Windows.Forms.GroupBox()
        Me.dgvAllIds = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnMatchDelete = New System.Windows.Forms.Button()
        Me.btnMatchIds = New System.Windows.Forms.Button()
        Me.lblMatchIdsQty = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.dgvMatchIds = New System.Windows.Forms.DataGridView()
        Me.GroupBoxQty.SuspendLayout()
        CType(Me.dgvAllIds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvMatchIds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxQty
        '
        Me.GroupBoxQty.Controls.Add(Me.dgvAllIds)
        Me.GroupBoxQty.Location = New System.Drawing.Point(12, 24)
        Me.GroupBoxQty.Name = "GroupBoxQty"
        Me.GroupBoxQty.Size = New System.Drawing.Size(396, 310)
        Me.GroupBoxQty.TabIndex = 0
        Me.GroupBoxQty.TabStop = False
        Me.GroupBoxQty.Text = "0 Rows"
        '
        'dgvAllIds
        '
        Me.dgvAllIds.AllowUserToAddRows = False
        Me.dgvAllIds.AllowUserToDeleteRows = False
        Me.dgvAllIds.AllowUserToOrderColumns = True
        Me.dgvAllIds.AllowUserToResizeColumns = False
        Me.dgvAllIds.AllowUserToResizeRows = False
        Me.dgvAllIds.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvAllIds.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvAllIds.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAllIds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAllIds.Location = New System.Drawing.Point(6, 19)
        Me.dgvAllIds.MultiSelect = False
        Me.dgvAllIds.Name = "dgvAllIds"
        Me.dgvAllIds.ReadOnly = True
        Me.dgvAllIds.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAllIds.RowHeadersVisible = False
        Me.dgvAllIds.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvAllIds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAllIds.Size = New System.Drawing.Size(384, 285)
        Me.dgvAllIds.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnMatchDelete)
        Me.GroupBox2.Controls.Add(Me.btnMatchIds)
        Me.GroupBox2.Controls.Add(Me.lblMatchIdsQty)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSubGroup)
        Me.GroupBox2.Controls.Add(Me.dgvMatchIds)
        Me.GroupBox2.Location = New System.Drawing.Point(426, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(396, 310)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Match Id Card Number"
        '
        'btnMatchDelete
        '
        Me.btnMatchDelete.Location = New System.Drawing.Point(246, 284)
        Me.btnMatchDelete.Name = "btnMatchDelete"
        Me.btnMatchDelete.Size = New System.Drawing.Size(144, 23)
        Me.btnMatchDelete.TabIndex = 5
        Me.btnMatchDelete.Text = "Delete"
        Me.btnMatchDelete.UseVisualStyleBackColor = True
        '
        'btnMatchIds
        '
        Me.btnMatchIds.Location = New System.Drawing.Point(3, 284)
        Me.btnMatchIds.Name = "btnMatchIds"
        Me.btnMatchIds.Size = New System.Drawing.Size(220, 23)
        Me.btnMatchIds.TabIndex = 4
        Me.btnMatchIds.Text = "Delete Match Ids For Attendance"
        Me.btnMatchIds.UseVisualStyleBackColor = True
        '
        'lblMatchIdsQty
        '
        Me.lblMatchIdsQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblMatchIdsQty.Location = New System.Drawing.Point(9, 252)
        Me.lblMatchIdsQty.Name = "lblMatchIdsQty"
        Me.lblMatchIdsQty.Size = New System.Drawing.Size(381, 27)
        Me.lblMatchIdsQty.TabIndex = 3
        Me.lblMatchIdsQty.Text = "Match Ids  : 0"
        Me.lblMatchIdsQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ID Card Number :"
        '
        'ComboBoxSubGroup
        '
        Me.ComboBoxSubGroup.FormattingEnabled = True
        Me.ComboBoxSubGroup.Location = New System.Drawing.Point(101, 36)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.ComboBoxSubGroup.Size = New System.Drawing.Size(289, 21)
        Me.ComboBoxSubGroup.TabIndex = 1
        '
        'dgvMatchIds
        '
        Me.dgvMatchIds.AllowUserToAddRows = False
        Me.dgvMatchIds.AllowUserToDeleteRows = False
        Me.dgvMatchIds.AllowUserToOrderColumns = True
        Me.dgvMatchIds.AllowUserToResizeColumns = False
        Me.dgvMatchIds.AllowUserToResizeRows = False
        Me.dgvMatchIds.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMatchIds.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvMatchIds.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvMatchIds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMatchIds.Location = New System.Drawing.Point(6, 63)
        Me.dgvMatchIds.MultiSelect = False
        Me.dgvMatchIds.Name = "dgvMatchIds"
        Me.dgvMatchIds.ReadOnly = True
        Me.dgvMatchIds.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvMatchIds.RowHeadersVisible = False
        Me.dgvMatchIds.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMatchIds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMatchIds.Size = New System.Drawing.Size(384, 172)
        Me.dgvMatchIds.TabIndex = 0
        '
        'AtteDuplicateIdMatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 362)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxQty)
        Me.MaximumSize = New System.Drawing.Size(850, 400)
        Me.MinimumSize = New System.Drawing.Size(850, 400)
        Me.Name = "AtteDuplicateIdMatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Duplicate Id Match"
        Me.GroupBoxQty.ResumeLayout(False)
        CType(Me.dgvAllIds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvMatchIds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxQty As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dgvAllIds As DataGridView
    Friend WithEvents dgvMatchIds As DataGridView
    Friend WithEvents lblMatchIdsQty As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxSubGroup As ComboBox
    Friend WithEvents btnMatchIds As Button
    Friend WithEvents btnMatchDelete As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmITEMUpper2
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button_ITEMUpper2Cancel = New System.Windows.Forms.Button
        Me.Button_ITEMUpper2Sure = New System.Windows.Forms.Button
        Me.CheckBox_ITEMUpper23 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper22 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper21 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Button_ITEMUpper2Cancel
        '
        Me.Button_ITEMUpper2Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMUpper2Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMUpper2Cancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMUpper2Cancel.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMUpper2Cancel.Location = New System.Drawing.Point(105, 34)
        Me.Button_ITEMUpper2Cancel.Name = "Button_ITEMUpper2Cancel"
        Me.Button_ITEMUpper2Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMUpper2Cancel.TabIndex = 14
        Me.Button_ITEMUpper2Cancel.Text = "取消"
        Me.Button_ITEMUpper2Cancel.UseVisualStyleBackColor = True
        '
        'Button_ITEMUpper2Sure
        '
        Me.Button_ITEMUpper2Sure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMUpper2Sure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMUpper2Sure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMUpper2Sure.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMUpper2Sure.Location = New System.Drawing.Point(20, 34)
        Me.Button_ITEMUpper2Sure.Name = "Button_ITEMUpper2Sure"
        Me.Button_ITEMUpper2Sure.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMUpper2Sure.TabIndex = 13
        Me.Button_ITEMUpper2Sure.Text = "确定"
        Me.Button_ITEMUpper2Sure.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper23
        '
        Me.CheckBox_ITEMUpper23.AutoSize = True
        Me.CheckBox_ITEMUpper23.Location = New System.Drawing.Point(132, 12)
        Me.CheckBox_ITEMUpper23.Name = "CheckBox_ITEMUpper23"
        Me.CheckBox_ITEMUpper23.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMUpper23.TabIndex = 12
        Me.CheckBox_ITEMUpper23.Text = "领养后"
        Me.CheckBox_ITEMUpper23.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper22
        '
        Me.CheckBox_ITEMUpper22.AutoSize = True
        Me.CheckBox_ITEMUpper22.Location = New System.Drawing.Point(69, 12)
        Me.CheckBox_ITEMUpper22.Name = "CheckBox_ITEMUpper22"
        Me.CheckBox_ITEMUpper22.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMUpper22.TabIndex = 11
        Me.CheckBox_ITEMUpper22.Text = "转生后"
        Me.CheckBox_ITEMUpper22.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper21
        '
        Me.CheckBox_ITEMUpper21.AutoSize = True
        Me.CheckBox_ITEMUpper21.Location = New System.Drawing.Point(9, 11)
        Me.CheckBox_ITEMUpper21.Name = "CheckBox_ITEMUpper21"
        Me.CheckBox_ITEMUpper21.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMUpper21.TabIndex = 10
        Me.CheckBox_ITEMUpper21.Text = "转生前"
        Me.CheckBox_ITEMUpper21.UseVisualStyleBackColor = True
        '
        'FrmITEMUpper2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(201, 68)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_ITEMUpper2Cancel)
        Me.Controls.Add(Me.Button_ITEMUpper2Sure)
        Me.Controls.Add(Me.CheckBox_ITEMUpper23)
        Me.Controls.Add(Me.CheckBox_ITEMUpper22)
        Me.Controls.Add(Me.CheckBox_ITEMUpper21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmITEMUpper2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "扩展功能"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_ITEMUpper2Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMUpper2Sure As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ITEMUpper23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper21 As System.Windows.Forms.CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMOBMode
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox_MOBMode1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode4 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode5 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode6 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode7 = New System.Windows.Forms.CheckBox
        Me.CheckBox_MOBMode8 = New System.Windows.Forms.CheckBox
        Me.Button_MOBModeSure = New System.Windows.Forms.Button
        Me.Button_MOBModeCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CheckBox_MOBMode1
        '
        Me.CheckBox_MOBMode1.AutoSize = True
        Me.CheckBox_MOBMode1.Location = New System.Drawing.Point(11, 11)
        Me.CheckBox_MOBMode1.Name = "CheckBox_MOBMode1"
        Me.CheckBox_MOBMode1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode1.TabIndex = 10
        Me.CheckBox_MOBMode1.Text = "自由移动"
        Me.CheckBox_MOBMode1.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode2
        '
        Me.CheckBox_MOBMode2.AutoSize = True
        Me.CheckBox_MOBMode2.Location = New System.Drawing.Point(11, 32)
        Me.CheckBox_MOBMode2.Name = "CheckBox_MOBMode2"
        Me.CheckBox_MOBMode2.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode2.TabIndex = 11
        Me.CheckBox_MOBMode2.Text = "拾取道具"
        Me.CheckBox_MOBMode2.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode3
        '
        Me.CheckBox_MOBMode3.AutoSize = True
        Me.CheckBox_MOBMode3.Location = New System.Drawing.Point(11, 53)
        Me.CheckBox_MOBMode3.Name = "CheckBox_MOBMode3"
        Me.CheckBox_MOBMode3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode3.TabIndex = 12
        Me.CheckBox_MOBMode3.Text = "无视隐身"
        Me.CheckBox_MOBMode3.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode4
        '
        Me.CheckBox_MOBMode4.AutoSize = True
        Me.CheckBox_MOBMode4.Location = New System.Drawing.Point(10, 74)
        Me.CheckBox_MOBMode4.Name = "CheckBox_MOBMode4"
        Me.CheckBox_MOBMode4.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode4.TabIndex = 13
        Me.CheckBox_MOBMode4.Text = "群体攻击"
        Me.CheckBox_MOBMode4.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode5
        '
        Me.CheckBox_MOBMode5.AutoSize = True
        Me.CheckBox_MOBMode5.Location = New System.Drawing.Point(96, 11)
        Me.CheckBox_MOBMode5.Name = "CheckBox_MOBMode5"
        Me.CheckBox_MOBMode5.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode5.TabIndex = 14
        Me.CheckBox_MOBMode5.Text = "咏唱反应"
        Me.CheckBox_MOBMode5.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode6
        '
        Me.CheckBox_MOBMode6.AutoSize = True
        Me.CheckBox_MOBMode6.Location = New System.Drawing.Point(96, 32)
        Me.CheckBox_MOBMode6.Name = "CheckBox_MOBMode6"
        Me.CheckBox_MOBMode6.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode6.TabIndex = 15
        Me.CheckBox_MOBMode6.Text = "首领特性"
        Me.CheckBox_MOBMode6.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode7
        '
        Me.CheckBox_MOBMode7.AutoSize = True
        Me.CheckBox_MOBMode7.Location = New System.Drawing.Point(96, 53)
        Me.CheckBox_MOBMode7.Name = "CheckBox_MOBMode7"
        Me.CheckBox_MOBMode7.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode7.TabIndex = 16
        Me.CheckBox_MOBMode7.Text = "草类特性"
        Me.CheckBox_MOBMode7.UseVisualStyleBackColor = True
        '
        'CheckBox_MOBMode8
        '
        Me.CheckBox_MOBMode8.AutoSize = True
        Me.CheckBox_MOBMode8.Location = New System.Drawing.Point(96, 74)
        Me.CheckBox_MOBMode8.Name = "CheckBox_MOBMode8"
        Me.CheckBox_MOBMode8.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_MOBMode8.TabIndex = 17
        Me.CheckBox_MOBMode8.Text = "主动攻击"
        Me.CheckBox_MOBMode8.UseVisualStyleBackColor = True
        '
        'Button_MOBModeSure
        '
        Me.Button_MOBModeSure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_MOBModeSure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MOBModeSure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MOBModeSure.ForeColor = System.Drawing.Color.White
        Me.Button_MOBModeSure.Location = New System.Drawing.Point(11, 95)
        Me.Button_MOBModeSure.Name = "Button_MOBModeSure"
        Me.Button_MOBModeSure.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBModeSure.TabIndex = 18
        Me.Button_MOBModeSure.Text = "确定"
        Me.Button_MOBModeSure.UseVisualStyleBackColor = True
        '
        'Button_MOBModeCancel
        '
        Me.Button_MOBModeCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_MOBModeCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MOBModeCancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MOBModeCancel.ForeColor = System.Drawing.Color.White
        Me.Button_MOBModeCancel.Location = New System.Drawing.Point(96, 95)
        Me.Button_MOBModeCancel.Name = "Button_MOBModeCancel"
        Me.Button_MOBModeCancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBModeCancel.TabIndex = 19
        Me.Button_MOBModeCancel.Text = "取消"
        Me.Button_MOBModeCancel.UseVisualStyleBackColor = True
        '
        'FrmMOBMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(181, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_MOBModeCancel)
        Me.Controls.Add(Me.Button_MOBModeSure)
        Me.Controls.Add(Me.CheckBox_MOBMode8)
        Me.Controls.Add(Me.CheckBox_MOBMode7)
        Me.Controls.Add(Me.CheckBox_MOBMode6)
        Me.Controls.Add(Me.CheckBox_MOBMode5)
        Me.Controls.Add(Me.CheckBox_MOBMode4)
        Me.Controls.Add(Me.CheckBox_MOBMode3)
        Me.Controls.Add(Me.CheckBox_MOBMode2)
        Me.Controls.Add(Me.CheckBox_MOBMode1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmMOBMode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "模式"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_MOBMode1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MOBMode8 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_MOBModeSure As System.Windows.Forms.Button
    Friend WithEvents Button_MOBModeCancel As System.Windows.Forms.Button
End Class

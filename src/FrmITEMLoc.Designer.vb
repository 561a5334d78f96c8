<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmITEMLoc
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
        Me.CheckBox_ITEMLoc16 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc08 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc07 = New System.Windows.Forms.CheckBox
        Me.Button_ITEMLocCancel = New System.Windows.Forms.Button
        Me.Button_ITEMLocSure = New System.Windows.Forms.Button
        Me.CheckBox_ITEMLoc06 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc05 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc10 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc04 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc03 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc02 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc01 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMLoc09 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'CheckBox_ITEMLoc16
        '
        Me.CheckBox_ITEMLoc16.AutoSize = True
        Me.CheckBox_ITEMLoc16.Location = New System.Drawing.Point(10, 114)
        Me.CheckBox_ITEMLoc16.Name = "CheckBox_ITEMLoc16"
        Me.CheckBox_ITEMLoc16.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_ITEMLoc16.TabIndex = 25
        Me.CheckBox_ITEMLoc16.Text = "投掷物／箭矢"
        Me.CheckBox_ITEMLoc16.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc08
        '
        Me.CheckBox_ITEMLoc08.AutoSize = True
        Me.CheckBox_ITEMLoc08.Location = New System.Drawing.Point(96, 94)
        Me.CheckBox_ITEMLoc08.Name = "CheckBox_ITEMLoc08"
        Me.CheckBox_ITEMLoc08.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMLoc08.TabIndex = 24
        Me.CheckBox_ITEMLoc08.Text = "装饰(左)"
        Me.CheckBox_ITEMLoc08.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc07
        '
        Me.CheckBox_ITEMLoc07.AutoSize = True
        Me.CheckBox_ITEMLoc07.Location = New System.Drawing.Point(96, 74)
        Me.CheckBox_ITEMLoc07.Name = "CheckBox_ITEMLoc07"
        Me.CheckBox_ITEMLoc07.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMLoc07.TabIndex = 23
        Me.CheckBox_ITEMLoc07.Text = "足部(鞋子)"
        Me.CheckBox_ITEMLoc07.UseVisualStyleBackColor = True
        '
        'Button_ITEMLocCancel
        '
        Me.Button_ITEMLocCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMLocCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMLocCancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMLocCancel.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMLocCancel.Location = New System.Drawing.Point(100, 142)
        Me.Button_ITEMLocCancel.Name = "Button_ITEMLocCancel"
        Me.Button_ITEMLocCancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMLocCancel.TabIndex = 22
        Me.Button_ITEMLocCancel.Text = "取消"
        Me.Button_ITEMLocCancel.UseVisualStyleBackColor = True
        '
        'Button_ITEMLocSure
        '
        Me.Button_ITEMLocSure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMLocSure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMLocSure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMLocSure.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMLocSure.Location = New System.Drawing.Point(15, 142)
        Me.Button_ITEMLocSure.Name = "Button_ITEMLocSure"
        Me.Button_ITEMLocSure.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMLocSure.TabIndex = 21
        Me.Button_ITEMLocSure.Text = "确定"
        Me.Button_ITEMLocSure.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc06
        '
        Me.CheckBox_ITEMLoc06.AutoSize = True
        Me.CheckBox_ITEMLoc06.Location = New System.Drawing.Point(96, 53)
        Me.CheckBox_ITEMLoc06.Name = "CheckBox_ITEMLoc06"
        Me.CheckBox_ITEMLoc06.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMLoc06.TabIndex = 20
        Me.CheckBox_ITEMLoc06.Text = "左手(盾牌)"
        Me.CheckBox_ITEMLoc06.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc05
        '
        Me.CheckBox_ITEMLoc05.AutoSize = True
        Me.CheckBox_ITEMLoc05.Location = New System.Drawing.Point(96, 32)
        Me.CheckBox_ITEMLoc05.Name = "CheckBox_ITEMLoc05"
        Me.CheckBox_ITEMLoc05.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMLoc05.TabIndex = 19
        Me.CheckBox_ITEMLoc05.Text = "身体(衣服)"
        Me.CheckBox_ITEMLoc05.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc10
        '
        Me.CheckBox_ITEMLoc10.AutoSize = True
        Me.CheckBox_ITEMLoc10.Location = New System.Drawing.Point(96, 11)
        Me.CheckBox_ITEMLoc10.Name = "CheckBox_ITEMLoc10"
        Me.CheckBox_ITEMLoc10.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMLoc10.TabIndex = 18
        Me.CheckBox_ITEMLoc10.Text = "头部(中)"
        Me.CheckBox_ITEMLoc10.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc04
        '
        Me.CheckBox_ITEMLoc04.AutoSize = True
        Me.CheckBox_ITEMLoc04.Location = New System.Drawing.Point(10, 94)
        Me.CheckBox_ITEMLoc04.Name = "CheckBox_ITEMLoc04"
        Me.CheckBox_ITEMLoc04.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMLoc04.TabIndex = 17
        Me.CheckBox_ITEMLoc04.Text = "装饰(右)"
        Me.CheckBox_ITEMLoc04.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc03
        '
        Me.CheckBox_ITEMLoc03.AutoSize = True
        Me.CheckBox_ITEMLoc03.Location = New System.Drawing.Point(10, 74)
        Me.CheckBox_ITEMLoc03.Name = "CheckBox_ITEMLoc03"
        Me.CheckBox_ITEMLoc03.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMLoc03.TabIndex = 16
        Me.CheckBox_ITEMLoc03.Text = "肩部(披风)"
        Me.CheckBox_ITEMLoc03.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc02
        '
        Me.CheckBox_ITEMLoc02.AutoSize = True
        Me.CheckBox_ITEMLoc02.Location = New System.Drawing.Point(11, 53)
        Me.CheckBox_ITEMLoc02.Name = "CheckBox_ITEMLoc02"
        Me.CheckBox_ITEMLoc02.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMLoc02.TabIndex = 15
        Me.CheckBox_ITEMLoc02.Text = "右手(武器)"
        Me.CheckBox_ITEMLoc02.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc01
        '
        Me.CheckBox_ITEMLoc01.AutoSize = True
        Me.CheckBox_ITEMLoc01.Location = New System.Drawing.Point(11, 32)
        Me.CheckBox_ITEMLoc01.Name = "CheckBox_ITEMLoc01"
        Me.CheckBox_ITEMLoc01.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMLoc01.TabIndex = 14
        Me.CheckBox_ITEMLoc01.Text = "头部(下)"
        Me.CheckBox_ITEMLoc01.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMLoc09
        '
        Me.CheckBox_ITEMLoc09.AutoSize = True
        Me.CheckBox_ITEMLoc09.Location = New System.Drawing.Point(11, 11)
        Me.CheckBox_ITEMLoc09.Name = "CheckBox_ITEMLoc09"
        Me.CheckBox_ITEMLoc09.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMLoc09.TabIndex = 13
        Me.CheckBox_ITEMLoc09.Text = "头部(上)"
        Me.CheckBox_ITEMLoc09.UseVisualStyleBackColor = True
        '
        'FrmITEMLoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(190, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox_ITEMLoc16)
        Me.Controls.Add(Me.CheckBox_ITEMLoc08)
        Me.Controls.Add(Me.CheckBox_ITEMLoc07)
        Me.Controls.Add(Me.Button_ITEMLocCancel)
        Me.Controls.Add(Me.Button_ITEMLocSure)
        Me.Controls.Add(Me.CheckBox_ITEMLoc06)
        Me.Controls.Add(Me.CheckBox_ITEMLoc05)
        Me.Controls.Add(Me.CheckBox_ITEMLoc10)
        Me.Controls.Add(Me.CheckBox_ITEMLoc04)
        Me.Controls.Add(Me.CheckBox_ITEMLoc03)
        Me.Controls.Add(Me.CheckBox_ITEMLoc02)
        Me.Controls.Add(Me.CheckBox_ITEMLoc01)
        Me.Controls.Add(Me.CheckBox_ITEMLoc09)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmITEMLoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "位置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_ITEMLoc16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc08 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc07 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ITEMLocCancel As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMLocSure As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ITEMLoc06 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc05 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc04 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc03 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc02 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc01 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMLoc09 As System.Windows.Forms.CheckBox
End Class

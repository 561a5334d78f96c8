<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmITEMUpper
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox_ITEMUpper8 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper7 = New System.Windows.Forms.CheckBox
        Me.Button_ITEMUpperCancel = New System.Windows.Forms.Button
        Me.Button_ITEMUpperSure = New System.Windows.Forms.Button
        Me.CheckBox_ITEMUpper6 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper5 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper4 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMUpper1 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'CheckBox_ITEMUpper8
        '
        Me.CheckBox_ITEMUpper8.AutoSize = True
        Me.CheckBox_ITEMUpper8.Location = New System.Drawing.Point(7, 122)
        Me.CheckBox_ITEMUpper8.Name = "CheckBox_ITEMUpper8"
        Me.CheckBox_ITEMUpper8.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox_ITEMUpper8.TabIndex = 21
        Me.CheckBox_ITEMUpper8.Text = "不能存入个人仓库"
        Me.CheckBox_ITEMUpper8.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper7
        '
        Me.CheckBox_ITEMUpper7.AutoSize = True
        Me.CheckBox_ITEMUpper7.Location = New System.Drawing.Point(7, 106)
        Me.CheckBox_ITEMUpper7.Name = "CheckBox_ITEMUpper7"
        Me.CheckBox_ITEMUpper7.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMUpper7.TabIndex = 20
        Me.CheckBox_ITEMUpper7.Text = "不能交易"
        Me.CheckBox_ITEMUpper7.UseVisualStyleBackColor = True
        '
        'Button_ITEMUpperCancel
        '
        Me.Button_ITEMUpperCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMUpperCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMUpperCancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMUpperCancel.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMUpperCancel.Location = New System.Drawing.Point(70, 144)
        Me.Button_ITEMUpperCancel.Name = "Button_ITEMUpperCancel"
        Me.Button_ITEMUpperCancel.Size = New System.Drawing.Size(55, 23)
        Me.Button_ITEMUpperCancel.TabIndex = 19
        Me.Button_ITEMUpperCancel.Text = "取消"
        Me.Button_ITEMUpperCancel.UseVisualStyleBackColor = True
        '
        'Button_ITEMUpperSure
        '
        Me.Button_ITEMUpperSure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMUpperSure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMUpperSure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMUpperSure.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMUpperSure.Location = New System.Drawing.Point(9, 144)
        Me.Button_ITEMUpperSure.Name = "Button_ITEMUpperSure"
        Me.Button_ITEMUpperSure.Size = New System.Drawing.Size(55, 23)
        Me.Button_ITEMUpperSure.TabIndex = 18
        Me.Button_ITEMUpperSure.Text = "确定"
        Me.Button_ITEMUpperSure.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper6
        '
        Me.CheckBox_ITEMUpper6.AutoSize = True
        Me.CheckBox_ITEMUpper6.Location = New System.Drawing.Point(7, 90)
        Me.CheckBox_ITEMUpper6.Name = "CheckBox_ITEMUpper6"
        Me.CheckBox_ITEMUpper6.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMUpper6.TabIndex = 17
        Me.CheckBox_ITEMUpper6.Text = "不能丢弃"
        Me.CheckBox_ITEMUpper6.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper5
        '
        Me.CheckBox_ITEMUpper5.AutoSize = True
        Me.CheckBox_ITEMUpper5.Location = New System.Drawing.Point(7, 74)
        Me.CheckBox_ITEMUpper5.Name = "CheckBox_ITEMUpper5"
        Me.CheckBox_ITEMUpper5.Size = New System.Drawing.Size(102, 16)
        Me.CheckBox_ITEMUpper5.TabIndex = 16
        Me.CheckBox_ITEMUpper5.Text = "不能出售给NPC"
        Me.CheckBox_ITEMUpper5.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper4
        '
        Me.CheckBox_ITEMUpper4.AutoSize = True
        Me.CheckBox_ITEMUpper4.Location = New System.Drawing.Point(8, 58)
        Me.CheckBox_ITEMUpper4.Name = "CheckBox_ITEMUpper4"
        Me.CheckBox_ITEMUpper4.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox_ITEMUpper4.TabIndex = 15
        Me.CheckBox_ITEMUpper4.Text = "不能挂入露出商店"
        Me.CheckBox_ITEMUpper4.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper3
        '
        Me.CheckBox_ITEMUpper3.AutoSize = True
        Me.CheckBox_ITEMUpper3.Location = New System.Drawing.Point(8, 42)
        Me.CheckBox_ITEMUpper3.Name = "CheckBox_ITEMUpper3"
        Me.CheckBox_ITEMUpper3.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_ITEMUpper3.TabIndex = 14
        Me.CheckBox_ITEMUpper3.Text = "不能放进手推车"
        Me.CheckBox_ITEMUpper3.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper2
        '
        Me.CheckBox_ITEMUpper2.AutoSize = True
        Me.CheckBox_ITEMUpper2.Location = New System.Drawing.Point(9, 26)
        Me.CheckBox_ITEMUpper2.Name = "CheckBox_ITEMUpper2"
        Me.CheckBox_ITEMUpper2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMUpper2.TabIndex = 13
        Me.CheckBox_ITEMUpper2.Text = "死亡会消失"
        Me.CheckBox_ITEMUpper2.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMUpper1
        '
        Me.CheckBox_ITEMUpper1.AutoSize = True
        Me.CheckBox_ITEMUpper1.Location = New System.Drawing.Point(9, 10)
        Me.CheckBox_ITEMUpper1.Name = "CheckBox_ITEMUpper1"
        Me.CheckBox_ITEMUpper1.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_ITEMUpper1.TabIndex = 12
        Me.CheckBox_ITEMUpper1.Text = "退出游戏消失"
        Me.CheckBox_ITEMUpper1.UseVisualStyleBackColor = True
        '
        'FrmITEMUpper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(135, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox_ITEMUpper8)
        Me.Controls.Add(Me.CheckBox_ITEMUpper7)
        Me.Controls.Add(Me.Button_ITEMUpperCancel)
        Me.Controls.Add(Me.Button_ITEMUpperSure)
        Me.Controls.Add(Me.CheckBox_ITEMUpper6)
        Me.Controls.Add(Me.CheckBox_ITEMUpper5)
        Me.Controls.Add(Me.CheckBox_ITEMUpper4)
        Me.Controls.Add(Me.CheckBox_ITEMUpper3)
        Me.Controls.Add(Me.CheckBox_ITEMUpper2)
        Me.Controls.Add(Me.CheckBox_ITEMUpper1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmITEMUpper"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "扩展功能"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_ITEMUpper8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ITEMUpperCancel As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMUpperSure As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ITEMUpper6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMUpper1 As System.Windows.Forms.CheckBox
End Class

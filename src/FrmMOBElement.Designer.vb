<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMOBElement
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
        Me.Button_MOBElementCancel = New System.Windows.Forms.Button()
        Me.Button_MOBElementSure = New System.Windows.Forms.Button()
        Me.GroupBox_MOBElemenLv = New System.Windows.Forms.GroupBox()
        Me.RadioButton_MOBElemenLv4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenLv3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenLv2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenLv1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox_MOBElemenName = New System.Windows.Forms.GroupBox()
        Me.RadioButton_MOBElemenName10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName09 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName08 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName07 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName06 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName05 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName04 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName03 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName02 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOBElemenName01 = New System.Windows.Forms.RadioButton()
        Me.GroupBox_MOBElemenLv.SuspendLayout()
        Me.GroupBox_MOBElemenName.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_MOBElementCancel
        '
        Me.Button_MOBElementCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_MOBElementCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MOBElementCancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MOBElementCancel.ForeColor = System.Drawing.Color.White
        Me.Button_MOBElementCancel.Location = New System.Drawing.Point(106, 116)
        Me.Button_MOBElementCancel.Name = "Button_MOBElementCancel"
        Me.Button_MOBElementCancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBElementCancel.TabIndex = 15
        Me.Button_MOBElementCancel.Text = "取消"
        Me.Button_MOBElementCancel.UseVisualStyleBackColor = True
        '
        'Button_MOBElementSure
        '
        Me.Button_MOBElementSure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_MOBElementSure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MOBElementSure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MOBElementSure.ForeColor = System.Drawing.Color.White
        Me.Button_MOBElementSure.Location = New System.Drawing.Point(21, 116)
        Me.Button_MOBElementSure.Name = "Button_MOBElementSure"
        Me.Button_MOBElementSure.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBElementSure.TabIndex = 14
        Me.Button_MOBElementSure.Text = "确定"
        Me.Button_MOBElementSure.UseVisualStyleBackColor = True
        '
        'GroupBox_MOBElemenLv
        '
        Me.GroupBox_MOBElemenLv.Controls.Add(Me.RadioButton_MOBElemenLv4)
        Me.GroupBox_MOBElemenLv.Controls.Add(Me.RadioButton_MOBElemenLv3)
        Me.GroupBox_MOBElemenLv.Controls.Add(Me.RadioButton_MOBElemenLv2)
        Me.GroupBox_MOBElemenLv.Controls.Add(Me.RadioButton_MOBElemenLv1)
        Me.GroupBox_MOBElemenLv.Location = New System.Drawing.Point(144, 9)
        Me.GroupBox_MOBElemenLv.Name = "GroupBox_MOBElemenLv"
        Me.GroupBox_MOBElemenLv.Size = New System.Drawing.Size(53, 101)
        Me.GroupBox_MOBElemenLv.TabIndex = 13
        Me.GroupBox_MOBElemenLv.TabStop = False
        Me.GroupBox_MOBElemenLv.Text = "级别"
        '
        'RadioButton_MOBElemenLv4
        '
        Me.RadioButton_MOBElemenLv4.AutoSize = True
        Me.RadioButton_MOBElemenLv4.Location = New System.Drawing.Point(8, 77)
        Me.RadioButton_MOBElemenLv4.Name = "RadioButton_MOBElemenLv4"
        Me.RadioButton_MOBElemenLv4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenLv4.TabIndex = 3
        Me.RadioButton_MOBElemenLv4.TabStop = True
        Me.RadioButton_MOBElemenLv4.Text = "四"
        Me.RadioButton_MOBElemenLv4.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenLv3
        '
        Me.RadioButton_MOBElemenLv3.AutoSize = True
        Me.RadioButton_MOBElemenLv3.Location = New System.Drawing.Point(8, 57)
        Me.RadioButton_MOBElemenLv3.Name = "RadioButton_MOBElemenLv3"
        Me.RadioButton_MOBElemenLv3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenLv3.TabIndex = 2
        Me.RadioButton_MOBElemenLv3.TabStop = True
        Me.RadioButton_MOBElemenLv3.Text = "三"
        Me.RadioButton_MOBElemenLv3.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenLv2
        '
        Me.RadioButton_MOBElemenLv2.AutoSize = True
        Me.RadioButton_MOBElemenLv2.Location = New System.Drawing.Point(8, 37)
        Me.RadioButton_MOBElemenLv2.Name = "RadioButton_MOBElemenLv2"
        Me.RadioButton_MOBElemenLv2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenLv2.TabIndex = 1
        Me.RadioButton_MOBElemenLv2.TabStop = True
        Me.RadioButton_MOBElemenLv2.Text = "二"
        Me.RadioButton_MOBElemenLv2.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenLv1
        '
        Me.RadioButton_MOBElemenLv1.AutoSize = True
        Me.RadioButton_MOBElemenLv1.Location = New System.Drawing.Point(8, 17)
        Me.RadioButton_MOBElemenLv1.Name = "RadioButton_MOBElemenLv1"
        Me.RadioButton_MOBElemenLv1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenLv1.TabIndex = 0
        Me.RadioButton_MOBElemenLv1.TabStop = True
        Me.RadioButton_MOBElemenLv1.Text = "一"
        Me.RadioButton_MOBElemenLv1.UseVisualStyleBackColor = True
        '
        'GroupBox_MOBElemenName
        '
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName10)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName09)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName08)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName07)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName06)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName05)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName04)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName03)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName02)
        Me.GroupBox_MOBElemenName.Controls.Add(Me.RadioButton_MOBElemenName01)
        Me.GroupBox_MOBElemenName.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox_MOBElemenName.Name = "GroupBox_MOBElemenName"
        Me.GroupBox_MOBElemenName.Size = New System.Drawing.Size(129, 101)
        Me.GroupBox_MOBElemenName.TabIndex = 12
        Me.GroupBox_MOBElemenName.TabStop = False
        Me.GroupBox_MOBElemenName.Text = "属性"
        '
        'RadioButton_MOBElemenName10
        '
        Me.RadioButton_MOBElemenName10.AutoSize = True
        Me.RadioButton_MOBElemenName10.Location = New System.Drawing.Point(6, 77)
        Me.RadioButton_MOBElemenName10.Name = "RadioButton_MOBElemenName10"
        Me.RadioButton_MOBElemenName10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton_MOBElemenName10.TabIndex = 10
        Me.RadioButton_MOBElemenName10.TabStop = True
        Me.RadioButton_MOBElemenName10.Text = "不死"
        Me.RadioButton_MOBElemenName10.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName09
        '
        Me.RadioButton_MOBElemenName09.AutoSize = True
        Me.RadioButton_MOBElemenName09.Location = New System.Drawing.Point(86, 57)
        Me.RadioButton_MOBElemenName09.Name = "RadioButton_MOBElemenName09"
        Me.RadioButton_MOBElemenName09.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName09.TabIndex = 9
        Me.RadioButton_MOBElemenName09.TabStop = True
        Me.RadioButton_MOBElemenName09.Text = "念"
        Me.RadioButton_MOBElemenName09.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName08
        '
        Me.RadioButton_MOBElemenName08.AutoSize = True
        Me.RadioButton_MOBElemenName08.Location = New System.Drawing.Point(47, 57)
        Me.RadioButton_MOBElemenName08.Name = "RadioButton_MOBElemenName08"
        Me.RadioButton_MOBElemenName08.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName08.TabIndex = 8
        Me.RadioButton_MOBElemenName08.TabStop = True
        Me.RadioButton_MOBElemenName08.Text = "暗"
        Me.RadioButton_MOBElemenName08.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName07
        '
        Me.RadioButton_MOBElemenName07.AutoSize = True
        Me.RadioButton_MOBElemenName07.Location = New System.Drawing.Point(6, 57)
        Me.RadioButton_MOBElemenName07.Name = "RadioButton_MOBElemenName07"
        Me.RadioButton_MOBElemenName07.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName07.TabIndex = 7
        Me.RadioButton_MOBElemenName07.TabStop = True
        Me.RadioButton_MOBElemenName07.Text = "圣"
        Me.RadioButton_MOBElemenName07.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName06
        '
        Me.RadioButton_MOBElemenName06.AutoSize = True
        Me.RadioButton_MOBElemenName06.Location = New System.Drawing.Point(86, 37)
        Me.RadioButton_MOBElemenName06.Name = "RadioButton_MOBElemenName06"
        Me.RadioButton_MOBElemenName06.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName06.TabIndex = 6
        Me.RadioButton_MOBElemenName06.TabStop = True
        Me.RadioButton_MOBElemenName06.Text = "毒"
        Me.RadioButton_MOBElemenName06.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName05
        '
        Me.RadioButton_MOBElemenName05.AutoSize = True
        Me.RadioButton_MOBElemenName05.Location = New System.Drawing.Point(47, 37)
        Me.RadioButton_MOBElemenName05.Name = "RadioButton_MOBElemenName05"
        Me.RadioButton_MOBElemenName05.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName05.TabIndex = 5
        Me.RadioButton_MOBElemenName05.TabStop = True
        Me.RadioButton_MOBElemenName05.Text = "风"
        Me.RadioButton_MOBElemenName05.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName04
        '
        Me.RadioButton_MOBElemenName04.AutoSize = True
        Me.RadioButton_MOBElemenName04.Location = New System.Drawing.Point(6, 37)
        Me.RadioButton_MOBElemenName04.Name = "RadioButton_MOBElemenName04"
        Me.RadioButton_MOBElemenName04.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName04.TabIndex = 4
        Me.RadioButton_MOBElemenName04.TabStop = True
        Me.RadioButton_MOBElemenName04.Text = "火"
        Me.RadioButton_MOBElemenName04.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName03
        '
        Me.RadioButton_MOBElemenName03.AutoSize = True
        Me.RadioButton_MOBElemenName03.Location = New System.Drawing.Point(86, 17)
        Me.RadioButton_MOBElemenName03.Name = "RadioButton_MOBElemenName03"
        Me.RadioButton_MOBElemenName03.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName03.TabIndex = 3
        Me.RadioButton_MOBElemenName03.TabStop = True
        Me.RadioButton_MOBElemenName03.Text = "地"
        Me.RadioButton_MOBElemenName03.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName02
        '
        Me.RadioButton_MOBElemenName02.AutoSize = True
        Me.RadioButton_MOBElemenName02.Location = New System.Drawing.Point(47, 17)
        Me.RadioButton_MOBElemenName02.Name = "RadioButton_MOBElemenName02"
        Me.RadioButton_MOBElemenName02.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName02.TabIndex = 2
        Me.RadioButton_MOBElemenName02.TabStop = True
        Me.RadioButton_MOBElemenName02.Text = "水"
        Me.RadioButton_MOBElemenName02.UseVisualStyleBackColor = True
        '
        'RadioButton_MOBElemenName01
        '
        Me.RadioButton_MOBElemenName01.AutoSize = True
        Me.RadioButton_MOBElemenName01.Location = New System.Drawing.Point(6, 17)
        Me.RadioButton_MOBElemenName01.Name = "RadioButton_MOBElemenName01"
        Me.RadioButton_MOBElemenName01.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton_MOBElemenName01.TabIndex = 1
        Me.RadioButton_MOBElemenName01.TabStop = True
        Me.RadioButton_MOBElemenName01.Text = "无"
        Me.RadioButton_MOBElemenName01.UseVisualStyleBackColor = True
        '
        'FrmMOBElement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(207, 149)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_MOBElementCancel)
        Me.Controls.Add(Me.Button_MOBElementSure)
        Me.Controls.Add(Me.GroupBox_MOBElemenLv)
        Me.Controls.Add(Me.GroupBox_MOBElemenName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmMOBElement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "属性"
        Me.GroupBox_MOBElemenLv.ResumeLayout(False)
        Me.GroupBox_MOBElemenLv.PerformLayout()
        Me.GroupBox_MOBElemenName.ResumeLayout(False)
        Me.GroupBox_MOBElemenName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_MOBElementCancel As System.Windows.Forms.Button
    Friend WithEvents Button_MOBElementSure As System.Windows.Forms.Button
    Friend WithEvents GroupBox_MOBElemenLv As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_MOBElemenLv4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenLv3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenLv2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenLv1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox_MOBElemenName As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_MOBElemenName10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName09 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName08 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName07 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName06 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName05 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName04 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName03 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName02 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOBElemenName01 As System.Windows.Forms.RadioButton
End Class

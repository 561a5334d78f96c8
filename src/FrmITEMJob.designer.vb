<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmITEMJob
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
        Me.Button_ITEMJobReverse = New System.Windows.Forms.Button
        Me.Button_ITEMJobCancel = New System.Windows.Forms.Button
        Me.Button_ITEMJobSure = New System.Windows.Forms.Button
        Me.CheckBox_ITEMJob32 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob31 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob30 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob29 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob28 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob25 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob27 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob26 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob22 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob21 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob20 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob19 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob24 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob18 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob23 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob17 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob14 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob13 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob12 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob11 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob16 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob10 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob15 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob09 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob06 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob05 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob04 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob03 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob08 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob02 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob07 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ITEMJob01 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Button_ITEMJobReverse
        '
        Me.Button_ITEMJobReverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMJobReverse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMJobReverse.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMJobReverse.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMJobReverse.Location = New System.Drawing.Point(16, 214)
        Me.Button_ITEMJobReverse.Name = "Button_ITEMJobReverse"
        Me.Button_ITEMJobReverse.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMJobReverse.TabIndex = 379
        Me.Button_ITEMJobReverse.Text = "反选"
        Me.Button_ITEMJobReverse.UseVisualStyleBackColor = True
        '
        'Button_ITEMJobCancel
        '
        Me.Button_ITEMJobCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMJobCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMJobCancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMJobCancel.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMJobCancel.Location = New System.Drawing.Point(188, 214)
        Me.Button_ITEMJobCancel.Name = "Button_ITEMJobCancel"
        Me.Button_ITEMJobCancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMJobCancel.TabIndex = 378
        Me.Button_ITEMJobCancel.Text = "取消"
        Me.Button_ITEMJobCancel.UseVisualStyleBackColor = True
        '
        'Button_ITEMJobSure
        '
        Me.Button_ITEMJobSure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ITEMJobSure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ITEMJobSure.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ITEMJobSure.ForeColor = System.Drawing.Color.White
        Me.Button_ITEMJobSure.Location = New System.Drawing.Point(102, 214)
        Me.Button_ITEMJobSure.Name = "Button_ITEMJobSure"
        Me.Button_ITEMJobSure.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMJobSure.TabIndex = 377
        Me.Button_ITEMJobSure.Text = "确定"
        Me.Button_ITEMJobSure.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob32
        '
        Me.CheckBox_ITEMJob32.AutoSize = True
        Me.CheckBox_ITEMJob32.Location = New System.Drawing.Point(184, 174)
        Me.CheckBox_ITEMJob32.Name = "CheckBox_ITEMJob32"
        Me.CheckBox_ITEMJob32.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob32.TabIndex = 376
        Me.CheckBox_ITEMJob32.Text = "～待定～"
        Me.CheckBox_ITEMJob32.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob31
        '
        Me.CheckBox_ITEMJob31.AutoSize = True
        Me.CheckBox_ITEMJob31.Location = New System.Drawing.Point(184, 156)
        Me.CheckBox_ITEMJob31.Name = "CheckBox_ITEMJob31"
        Me.CheckBox_ITEMJob31.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob31.TabIndex = 375
        Me.CheckBox_ITEMJob31.Text = "～待定～"
        Me.CheckBox_ITEMJob31.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob30
        '
        Me.CheckBox_ITEMJob30.AutoSize = True
        Me.CheckBox_ITEMJob30.Location = New System.Drawing.Point(184, 138)
        Me.CheckBox_ITEMJob30.Name = "CheckBox_ITEMJob30"
        Me.CheckBox_ITEMJob30.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob30.TabIndex = 374
        Me.CheckBox_ITEMJob30.Text = "～待定～"
        Me.CheckBox_ITEMJob30.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob29
        '
        Me.CheckBox_ITEMJob29.AutoSize = True
        Me.CheckBox_ITEMJob29.Location = New System.Drawing.Point(184, 120)
        Me.CheckBox_ITEMJob29.Name = "CheckBox_ITEMJob29"
        Me.CheckBox_ITEMJob29.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob29.TabIndex = 373
        Me.CheckBox_ITEMJob29.Text = "～待定～"
        Me.CheckBox_ITEMJob29.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob28
        '
        Me.CheckBox_ITEMJob28.AutoSize = True
        Me.CheckBox_ITEMJob28.Location = New System.Drawing.Point(184, 102)
        Me.CheckBox_ITEMJob28.Name = "CheckBox_ITEMJob28"
        Me.CheckBox_ITEMJob28.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob28.TabIndex = 372
        Me.CheckBox_ITEMJob28.Text = "～待定～"
        Me.CheckBox_ITEMJob28.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob25
        '
        Me.CheckBox_ITEMJob25.AutoSize = True
        Me.CheckBox_ITEMJob25.Location = New System.Drawing.Point(184, 48)
        Me.CheckBox_ITEMJob25.Name = "CheckBox_ITEMJob25"
        Me.CheckBox_ITEMJob25.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob25.TabIndex = 371
        Me.CheckBox_ITEMJob25.Text = "枪手"
        Me.CheckBox_ITEMJob25.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob27
        '
        Me.CheckBox_ITEMJob27.AutoSize = True
        Me.CheckBox_ITEMJob27.Location = New System.Drawing.Point(184, 84)
        Me.CheckBox_ITEMJob27.Name = "CheckBox_ITEMJob27"
        Me.CheckBox_ITEMJob27.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob27.TabIndex = 370
        Me.CheckBox_ITEMJob27.Text = "圣诞造型"
        Me.CheckBox_ITEMJob27.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob26
        '
        Me.CheckBox_ITEMJob26.AutoSize = True
        Me.CheckBox_ITEMJob26.Location = New System.Drawing.Point(184, 66)
        Me.CheckBox_ITEMJob26.Name = "CheckBox_ITEMJob26"
        Me.CheckBox_ITEMJob26.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob26.TabIndex = 369
        Me.CheckBox_ITEMJob26.Text = "忍者"
        Me.CheckBox_ITEMJob26.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob22
        '
        Me.CheckBox_ITEMJob22.AutoSize = True
        Me.CheckBox_ITEMJob22.Location = New System.Drawing.Point(76, 192)
        Me.CheckBox_ITEMJob22.Name = "CheckBox_ITEMJob22"
        Me.CheckBox_ITEMJob22.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_ITEMJob22.TabIndex = 368
        Me.CheckBox_ITEMJob22.Text = "十字军（骑宠）"
        Me.CheckBox_ITEMJob22.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob21
        '
        Me.CheckBox_ITEMJob21.AutoSize = True
        Me.CheckBox_ITEMJob21.Location = New System.Drawing.Point(76, 174)
        Me.CheckBox_ITEMJob21.Name = "CheckBox_ITEMJob21"
        Me.CheckBox_ITEMJob21.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob21.TabIndex = 367
        Me.CheckBox_ITEMJob21.Text = "舞者"
        Me.CheckBox_ITEMJob21.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob20
        '
        Me.CheckBox_ITEMJob20.AutoSize = True
        Me.CheckBox_ITEMJob20.Location = New System.Drawing.Point(76, 156)
        Me.CheckBox_ITEMJob20.Name = "CheckBox_ITEMJob20"
        Me.CheckBox_ITEMJob20.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob20.TabIndex = 366
        Me.CheckBox_ITEMJob20.Text = "诗人"
        Me.CheckBox_ITEMJob20.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob19
        '
        Me.CheckBox_ITEMJob19.AutoSize = True
        Me.CheckBox_ITEMJob19.Location = New System.Drawing.Point(76, 138)
        Me.CheckBox_ITEMJob19.Name = "CheckBox_ITEMJob19"
        Me.CheckBox_ITEMJob19.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob19.TabIndex = 365
        Me.CheckBox_ITEMJob19.Text = "炼金术士"
        Me.CheckBox_ITEMJob19.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob24
        '
        Me.CheckBox_ITEMJob24.AutoSize = True
        Me.CheckBox_ITEMJob24.Location = New System.Drawing.Point(184, 30)
        Me.CheckBox_ITEMJob24.Name = "CheckBox_ITEMJob24"
        Me.CheckBox_ITEMJob24.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ITEMJob24.TabIndex = 364
        Me.CheckBox_ITEMJob24.Text = "超级初心者"
        Me.CheckBox_ITEMJob24.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob18
        '
        Me.CheckBox_ITEMJob18.AutoSize = True
        Me.CheckBox_ITEMJob18.Location = New System.Drawing.Point(76, 120)
        Me.CheckBox_ITEMJob18.Name = "CheckBox_ITEMJob18"
        Me.CheckBox_ITEMJob18.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob18.TabIndex = 363
        Me.CheckBox_ITEMJob18.Text = "流氓"
        Me.CheckBox_ITEMJob18.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob23
        '
        Me.CheckBox_ITEMJob23.AutoSize = True
        Me.CheckBox_ITEMJob23.Location = New System.Drawing.Point(184, 12)
        Me.CheckBox_ITEMJob23.Name = "CheckBox_ITEMJob23"
        Me.CheckBox_ITEMJob23.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_ITEMJob23.TabIndex = 362
        Me.CheckBox_ITEMJob23.Text = "结婚造型"
        Me.CheckBox_ITEMJob23.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob17
        '
        Me.CheckBox_ITEMJob17.AutoSize = True
        Me.CheckBox_ITEMJob17.Location = New System.Drawing.Point(76, 102)
        Me.CheckBox_ITEMJob17.Name = "CheckBox_ITEMJob17"
        Me.CheckBox_ITEMJob17.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob17.TabIndex = 361
        Me.CheckBox_ITEMJob17.Text = "贤者"
        Me.CheckBox_ITEMJob17.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob14
        '
        Me.CheckBox_ITEMJob14.AutoSize = True
        Me.CheckBox_ITEMJob14.Location = New System.Drawing.Point(76, 48)
        Me.CheckBox_ITEMJob14.Name = "CheckBox_ITEMJob14"
        Me.CheckBox_ITEMJob14.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_ITEMJob14.TabIndex = 360
        Me.CheckBox_ITEMJob14.Text = "骑士（骑宠）"
        Me.CheckBox_ITEMJob14.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob13
        '
        Me.CheckBox_ITEMJob13.AutoSize = True
        Me.CheckBox_ITEMJob13.Location = New System.Drawing.Point(76, 30)
        Me.CheckBox_ITEMJob13.Name = "CheckBox_ITEMJob13"
        Me.CheckBox_ITEMJob13.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob13.TabIndex = 359
        Me.CheckBox_ITEMJob13.Text = "刺客"
        Me.CheckBox_ITEMJob13.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob12
        '
        Me.CheckBox_ITEMJob12.AutoSize = True
        Me.CheckBox_ITEMJob12.Location = New System.Drawing.Point(76, 12)
        Me.CheckBox_ITEMJob12.Name = "CheckBox_ITEMJob12"
        Me.CheckBox_ITEMJob12.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob12.TabIndex = 358
        Me.CheckBox_ITEMJob12.Text = "猎人"
        Me.CheckBox_ITEMJob12.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob11
        '
        Me.CheckBox_ITEMJob11.AutoSize = True
        Me.CheckBox_ITEMJob11.Location = New System.Drawing.Point(11, 192)
        Me.CheckBox_ITEMJob11.Name = "CheckBox_ITEMJob11"
        Me.CheckBox_ITEMJob11.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob11.TabIndex = 357
        Me.CheckBox_ITEMJob11.Text = "铁匠"
        Me.CheckBox_ITEMJob11.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob16
        '
        Me.CheckBox_ITEMJob16.AutoSize = True
        Me.CheckBox_ITEMJob16.Location = New System.Drawing.Point(76, 84)
        Me.CheckBox_ITEMJob16.Name = "CheckBox_ITEMJob16"
        Me.CheckBox_ITEMJob16.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob16.TabIndex = 356
        Me.CheckBox_ITEMJob16.Text = "武僧"
        Me.CheckBox_ITEMJob16.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob10
        '
        Me.CheckBox_ITEMJob10.AutoSize = True
        Me.CheckBox_ITEMJob10.Location = New System.Drawing.Point(11, 174)
        Me.CheckBox_ITEMJob10.Name = "CheckBox_ITEMJob10"
        Me.CheckBox_ITEMJob10.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMJob10.TabIndex = 355
        Me.CheckBox_ITEMJob10.Text = "魔法师"
        Me.CheckBox_ITEMJob10.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob15
        '
        Me.CheckBox_ITEMJob15.AutoSize = True
        Me.CheckBox_ITEMJob15.Location = New System.Drawing.Point(76, 66)
        Me.CheckBox_ITEMJob15.Name = "CheckBox_ITEMJob15"
        Me.CheckBox_ITEMJob15.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMJob15.TabIndex = 354
        Me.CheckBox_ITEMJob15.Text = "十字军"
        Me.CheckBox_ITEMJob15.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob09
        '
        Me.CheckBox_ITEMJob09.AutoSize = True
        Me.CheckBox_ITEMJob09.Location = New System.Drawing.Point(11, 156)
        Me.CheckBox_ITEMJob09.Name = "CheckBox_ITEMJob09"
        Me.CheckBox_ITEMJob09.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob09.TabIndex = 353
        Me.CheckBox_ITEMJob09.Text = "牧师"
        Me.CheckBox_ITEMJob09.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob06
        '
        Me.CheckBox_ITEMJob06.AutoSize = True
        Me.CheckBox_ITEMJob06.Location = New System.Drawing.Point(11, 102)
        Me.CheckBox_ITEMJob06.Name = "CheckBox_ITEMJob06"
        Me.CheckBox_ITEMJob06.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob06.TabIndex = 352
        Me.CheckBox_ITEMJob06.Text = "商人"
        Me.CheckBox_ITEMJob06.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob05
        '
        Me.CheckBox_ITEMJob05.AutoSize = True
        Me.CheckBox_ITEMJob05.Location = New System.Drawing.Point(11, 84)
        Me.CheckBox_ITEMJob05.Name = "CheckBox_ITEMJob05"
        Me.CheckBox_ITEMJob05.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob05.TabIndex = 351
        Me.CheckBox_ITEMJob05.Text = "服士"
        Me.CheckBox_ITEMJob05.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob04
        '
        Me.CheckBox_ITEMJob04.AutoSize = True
        Me.CheckBox_ITEMJob04.Location = New System.Drawing.Point(11, 66)
        Me.CheckBox_ITEMJob04.Name = "CheckBox_ITEMJob04"
        Me.CheckBox_ITEMJob04.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMJob04.TabIndex = 350
        Me.CheckBox_ITEMJob04.Text = "弓箭手"
        Me.CheckBox_ITEMJob04.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob03
        '
        Me.CheckBox_ITEMJob03.AutoSize = True
        Me.CheckBox_ITEMJob03.Location = New System.Drawing.Point(11, 48)
        Me.CheckBox_ITEMJob03.Name = "CheckBox_ITEMJob03"
        Me.CheckBox_ITEMJob03.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob03.TabIndex = 349
        Me.CheckBox_ITEMJob03.Text = "法师"
        Me.CheckBox_ITEMJob03.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob08
        '
        Me.CheckBox_ITEMJob08.AutoSize = True
        Me.CheckBox_ITEMJob08.Location = New System.Drawing.Point(11, 138)
        Me.CheckBox_ITEMJob08.Name = "CheckBox_ITEMJob08"
        Me.CheckBox_ITEMJob08.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob08.TabIndex = 348
        Me.CheckBox_ITEMJob08.Text = "骑士"
        Me.CheckBox_ITEMJob08.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob02
        '
        Me.CheckBox_ITEMJob02.AutoSize = True
        Me.CheckBox_ITEMJob02.Location = New System.Drawing.Point(11, 30)
        Me.CheckBox_ITEMJob02.Name = "CheckBox_ITEMJob02"
        Me.CheckBox_ITEMJob02.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob02.TabIndex = 347
        Me.CheckBox_ITEMJob02.Text = "剑士"
        Me.CheckBox_ITEMJob02.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob07
        '
        Me.CheckBox_ITEMJob07.AutoSize = True
        Me.CheckBox_ITEMJob07.Location = New System.Drawing.Point(11, 120)
        Me.CheckBox_ITEMJob07.Name = "CheckBox_ITEMJob07"
        Me.CheckBox_ITEMJob07.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_ITEMJob07.TabIndex = 346
        Me.CheckBox_ITEMJob07.Text = "盗贼"
        Me.CheckBox_ITEMJob07.UseVisualStyleBackColor = True
        '
        'CheckBox_ITEMJob01
        '
        Me.CheckBox_ITEMJob01.AutoSize = True
        Me.CheckBox_ITEMJob01.Location = New System.Drawing.Point(11, 12)
        Me.CheckBox_ITEMJob01.Name = "CheckBox_ITEMJob01"
        Me.CheckBox_ITEMJob01.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox_ITEMJob01.TabIndex = 345
        Me.CheckBox_ITEMJob01.Text = "初学者"
        Me.CheckBox_ITEMJob01.UseVisualStyleBackColor = True
        '
        'FrmITEMJob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(279, 249)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_ITEMJobReverse)
        Me.Controls.Add(Me.Button_ITEMJobCancel)
        Me.Controls.Add(Me.Button_ITEMJobSure)
        Me.Controls.Add(Me.CheckBox_ITEMJob32)
        Me.Controls.Add(Me.CheckBox_ITEMJob31)
        Me.Controls.Add(Me.CheckBox_ITEMJob30)
        Me.Controls.Add(Me.CheckBox_ITEMJob29)
        Me.Controls.Add(Me.CheckBox_ITEMJob28)
        Me.Controls.Add(Me.CheckBox_ITEMJob25)
        Me.Controls.Add(Me.CheckBox_ITEMJob27)
        Me.Controls.Add(Me.CheckBox_ITEMJob26)
        Me.Controls.Add(Me.CheckBox_ITEMJob22)
        Me.Controls.Add(Me.CheckBox_ITEMJob21)
        Me.Controls.Add(Me.CheckBox_ITEMJob20)
        Me.Controls.Add(Me.CheckBox_ITEMJob19)
        Me.Controls.Add(Me.CheckBox_ITEMJob24)
        Me.Controls.Add(Me.CheckBox_ITEMJob18)
        Me.Controls.Add(Me.CheckBox_ITEMJob23)
        Me.Controls.Add(Me.CheckBox_ITEMJob17)
        Me.Controls.Add(Me.CheckBox_ITEMJob14)
        Me.Controls.Add(Me.CheckBox_ITEMJob13)
        Me.Controls.Add(Me.CheckBox_ITEMJob12)
        Me.Controls.Add(Me.CheckBox_ITEMJob11)
        Me.Controls.Add(Me.CheckBox_ITEMJob16)
        Me.Controls.Add(Me.CheckBox_ITEMJob10)
        Me.Controls.Add(Me.CheckBox_ITEMJob15)
        Me.Controls.Add(Me.CheckBox_ITEMJob09)
        Me.Controls.Add(Me.CheckBox_ITEMJob06)
        Me.Controls.Add(Me.CheckBox_ITEMJob05)
        Me.Controls.Add(Me.CheckBox_ITEMJob04)
        Me.Controls.Add(Me.CheckBox_ITEMJob03)
        Me.Controls.Add(Me.CheckBox_ITEMJob08)
        Me.Controls.Add(Me.CheckBox_ITEMJob02)
        Me.Controls.Add(Me.CheckBox_ITEMJob07)
        Me.Controls.Add(Me.CheckBox_ITEMJob01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmITEMJob"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "职业"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_ITEMJobReverse As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMJobCancel As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMJobSure As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ITEMJob32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob09 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob06 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob05 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob04 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob03 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob08 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob02 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob07 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ITEMJob01 As System.Windows.Forms.CheckBox
End Class

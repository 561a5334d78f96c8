<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeList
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
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ListBoxUnit = New System.Windows.Forms.ListBox()
        Me.TextBoxUnit = New System.Windows.Forms.TextBox()
        Me.LabelUnitFind = New System.Windows.Forms.Label()
        Me.ButtonCodeDel = New System.Windows.Forms.Button()
        Me.ButtonCodeAdd = New System.Windows.Forms.Button()
        Me.ButtonCodeChange = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(283, 337)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 25)
        Me.ButtonOK.TabIndex = 55
        Me.ButtonOK.TabStop = False
        Me.ButtonOK.Text = "确定"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(397, 337)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancel.TabIndex = 54
        Me.ButtonCancel.TabStop = False
        Me.ButtonCancel.Text = "取消"
        '
        'ListBoxUnit
        '
        Me.ListBoxUnit.FormattingEnabled = True
        Me.ListBoxUnit.ItemHeight = 12
        Me.ListBoxUnit.Location = New System.Drawing.Point(12, 24)
        Me.ListBoxUnit.Name = "ListBoxUnit"
        Me.ListBoxUnit.Size = New System.Drawing.Size(460, 292)
        Me.ListBoxUnit.TabIndex = 97
        '
        'TextBoxUnit
        '
        Me.TextBoxUnit.Location = New System.Drawing.Point(12, 341)
        Me.TextBoxUnit.Name = "TextBoxUnit"
        Me.TextBoxUnit.Size = New System.Drawing.Size(236, 21)
        Me.TextBoxUnit.TabIndex = 98
        '
        'LabelUnitFind
        '
        Me.LabelUnitFind.AutoSize = True
        Me.LabelUnitFind.Location = New System.Drawing.Point(254, 345)
        Me.LabelUnitFind.Name = "LabelUnitFind"
        Me.LabelUnitFind.Size = New System.Drawing.Size(23, 12)
        Me.LabelUnitFind.TabIndex = 99
        Me.LabelUnitFind.Text = "查找"
        '
        'ButtonCodeDel
        '
        Me.ButtonCodeDel.Location = New System.Drawing.Point(336, 322)
        Me.ButtonCodeDel.Name = "ButtonCodeDel"
        Me.ButtonCodeDel.Size = New System.Drawing.Size(42, 17)
        Me.ButtonCodeDel.TabIndex = 101
        Me.ButtonCodeDel.Text = "删除"
        '
        'ButtonCodeAdd
        '
        Me.ButtonCodeAdd.Location = New System.Drawing.Point(383, 322)
        Me.ButtonCodeAdd.Name = "ButtonCodeAdd"
        Me.ButtonCodeAdd.Size = New System.Drawing.Size(43, 17)
        Me.ButtonCodeAdd.TabIndex = 100
        Me.ButtonCodeAdd.Text = "添加"
        '
        'ButtonCodeChange
        '
        Me.ButtonCodeChange.Location = New System.Drawing.Point(428, 322)
        Me.ButtonCodeChange.Name = "ButtonCodeChange"
        Me.ButtonCodeChange.Size = New System.Drawing.Size(44, 17)
        Me.ButtonCodeChange.TabIndex = 102
        Me.ButtonCodeChange.Text = "修改"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "标识"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(254, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(126, 21)
        Me.TextBox1.TabIndex = 103
        '
        'CodeList
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(484, 373)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonCodeChange)
        Me.Controls.Add(Me.ButtonCodeDel)
        Me.Controls.Add(Me.ButtonCodeAdd)
        Me.Controls.Add(Me.LabelUnitFind)
        Me.Controls.Add(Me.TextBoxUnit)
        Me.Controls.Add(Me.ListBoxUnit)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = Global.Editor.My.Resources.Resources.EditorICO
        Me.MinimizeBox = False
        Me.Name = "CodeList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "代码列表"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Public WithEvents ListBoxUnit As System.Windows.Forms.ListBox
    Public WithEvents TextBoxUnit As System.Windows.Forms.TextBox
    Public WithEvents LabelUnitFind As System.Windows.Forms.Label
    Public WithEvents ButtonCodeDel As System.Windows.Forms.Button
    Public WithEvents ButtonCodeAdd As System.Windows.Forms.Button
    Public WithEvents ButtonCodeChange As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class

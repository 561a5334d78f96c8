<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button_ITEMModify As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMDelete As System.Windows.Forms.Button
    Friend WithEvents Button_OutputITEMDATA As System.Windows.Forms.Button
    ''' <summary>
    ''' Like the other dialog fields, this one instance is reused, so settings from an earlier save
    ''' carry over unless they are reassigned.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RichTextBox_itemdesctable As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Inputidnum2itemdesctable As System.Windows.Forms.Button
    Friend WithEvents Button_Outputidnum2itemdesctable As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMDesc As System.Windows.Forms.Button
    Friend WithEvents Button_SCHEmptyDesc As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Mobster As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_MobsterFile As System.Windows.Forms.ListBox
    Friend WithEvents RichTextBox_Mobster As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_DeleteFile As System.Windows.Forms.Button
    Friend WithEvents Button_AppendFile As System.Windows.Forms.Button
    Friend WithEvents ListBox_Mobster As System.Windows.Forms.ListBox
    Friend WithEvents Button_DescHelp As System.Windows.Forms.Button
    Friend WithEvents Button_MobRet As System.Windows.Forms.Button
    Friend WithEvents Button_SaveFile As System.Windows.Forms.Button
    Friend WithEvents Button_MobFileUpdate As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button_LoadPath As System.Windows.Forms.Button
    Friend WithEvents Button_SavePath As System.Windows.Forms.Button
    Friend WithEvents TextBox_MOBSTakll As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents RadioAthena3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAthena2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label107 As System.Windows.Forms.Label

    '----------------------------------------
    Private PointItem As DBPoint
    ''' <summary>
    ''' Each DBPoint is paired with a field of the same name plus a 2 suffix. Code that updates one
    ''' member of a pair must be checked against the matching member.
    ''' </summary>
    Private PointItem2 As DBPoint

    Private PointMob As DBPoint
    Private PointMob2 As DBPoint

    Private PointMobSk As DBPoint
    Private PointMobSk2 As DBPoint
    '----------------------------------------
    Private PointItemDrop As DBPoint
    ''' <summary>
    ''' PointDropPer is declared next to PointItemDrop, and PointDropPer2 next to PointItemDrop2, so
    ''' these four form two pairs. Keep each pair together when either one changes.
    ''' </summary>
    Private PointDropPer As DBPoint

    Private PointItemDrop2 As DBPoint
    Private PointDropPer2 As DBPoint
    '----------------------------------------

    Private PointMobInfo As DBMobPoint
    '----------------------------------------

    '----------------------------------------
End Class

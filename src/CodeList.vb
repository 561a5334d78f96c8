Imports System.Windows.Forms

''' <summary>
''' ListStyle selects what the list shows; ListButton tracks the edit state.
''' </summary>
Public Class CodeList
    '定义变量，显示模式0为物品，1为随机属性，2为装备类型
    Public ListStyle As Integer
    '这是变量，是修改，天加，0可用， 1是修改状态， 2是添加
    Public ListButton As Integer
End Class

' Holds the editor form's index and counter fields and frees its designer components when the form
' is disposed.
Imports System.Windows.Forms

Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at -1, unlike the zeroed counters.
    ''' </summary>
    Dim PointMobFile As Integer = -1
    Dim PointDesc As Integer = 0
    Dim SaveDesc As Integer = 0

    Dim saveMobFile As Integer = 0
    Dim MobItemIndex As Integer = -1

    Dim SaveItemSum As Integer = 0
    Dim SaveMobSum As Integer = 0
    Dim SaveMobSkSum As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form는 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips cleanup when components is Nothing; Finally still disposes the base form if
            ' this throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

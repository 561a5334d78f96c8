' Edits a bit-flag number held in FrmEditor.TextBox_ITEMLoc through checkboxes, each standing for
' one bit. Showing the form clears every checkbox and ticks those whose bits are set in the text.
' The confirm button rebuilds the number from the ticked boxes, writes it back and hides the form,
' while cancel hides it without writing.
Option Explicit On
Public Class FrmITEMLoc

    '取消
    Private Sub Button_ITEMLocCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMLocCancel.Click
        '出错则无任何操作
        On Error Resume Next '出错时跳过一句代码运行
        Me.Visible = False
    End Sub

    '确定
    Private Sub Button_ITEMLocSure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ITEMLocSure.Click

        On Error GoTo ErrHandler

        Dim obj As Control
        Dim ITEMLoc As Integer = 0
        Dim ITEMLocPart As Integer

        '遍历所有控件
        For Each obj In Me.Controls
            If TypeOf obj Is CheckBox AndAlso DirectCast(obj, CheckBox).Checked = True Then
                ' The last two characters of the name give the bit position, e.g.
                ' CheckBox_ITEMLoc16 gives 16 and adds 2^15 = 32768; a name not ending in two
                ' digits raises an error, so the handler shows it and nothing is written.
                ITEMLocPart = Microsoft.VisualBasic.Right(DirectCast(obj, CheckBox).Name, 2)
                ITEMLoc = ITEMLoc + 2 ^ (ITEMLocPart - 1)
            End If
        Next

        FrmEditor.TextBox_ITEMLoc.Text = ITEMLoc
        Me.Visible = False

        Exit Sub
ErrHandler:
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub

    '可见是读取
    Private Sub FrmITEMLoc_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error GoTo ErrHandler

        ' Hiding the form also raises this event, and leaving here keeps the boxes from being
        ' reset.
        If Me.Visible = False Then Exit Sub

        Dim obj As Control

        '遍历部件清理
        For Each obj In Me.Controls
            If TypeOf obj Is CheckBox Then
                DirectCast(obj, CheckBox).Checked = False
            End If
        Next

        '读取
        If IsNumeric(FrmEditor.TextBox_ITEMLoc.Text) Then
            Dim data As Integer = FrmEditor.TextBox_ITEMLoc.Text
            Dim r As Integer
            ' Only bits 1 to 10, with or without bit 16, are decoded; zero or any other value
            ' leaves every box cleared.
            If data >= 1 And data <= 1023 Or data >= 32768 And data <= 33791 Then
                For r = 1 To 16
                    If data = 0 Then Exit For
                    If data Mod 2 = 1 Then

                        Select Case r
                            Case 1 : CheckBox_ITEMLoc01.Checked = True
                            Case 2 : CheckBox_ITEMLoc02.Checked = True
                            Case 3 : CheckBox_ITEMLoc03.Checked = True
                            Case 4 : CheckBox_ITEMLoc04.Checked = True
                            Case 5 : CheckBox_ITEMLoc05.Checked = True
                            Case 6 : CheckBox_ITEMLoc06.Checked = True
                            Case 7 : CheckBox_ITEMLoc07.Checked = True
                            Case 8 : CheckBox_ITEMLoc08.Checked = True
                            Case 9 : CheckBox_ITEMLoc09.Checked = True
                            Case 10 : CheckBox_ITEMLoc10.Checked = True
                            Case 16 : CheckBox_ITEMLoc16.Checked = True
                        End Select
                    End If
                    ' Shifts right one bit, so e.g. 32771 ticks boxes 01 and 02, then box 16 when
                    ' r reaches 16.
                    data \= 2
                Next
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub

End Class

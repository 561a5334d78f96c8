''' <summary>
''' Lets the user edit the number in FrmEditor.TextBox_MOBMode as eight checkboxes, where the
''' checkbox whose name ends in digit n stands for bit value 2^(n-1). Showing the form decodes the
''' current text into ticked boxes. Confirming encodes the ticked boxes back into the text box and
''' hides the form. Cancel hides it without writing anything.
''' </summary>
Public Class FrmMOBMode
    Private Sub Button_MOBModeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBModeCancel.Click
        On Error Resume Next
        ' Hiding raises VisibleChanged, which returns early while invisible, so nothing is decoded
        ' here.
        Me.Visible = False
    End Sub

    Private Sub Button_MOBModeSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBModeSure.Click
        On Error GoTo Err
        Dim ctl As Control, modeValue As Integer, bitIndex As Integer
        modeValue = 0
        For Each ctl In Me.Controls
            If TypeOf ctl Is CheckBox Then        'ctl控件 是 复选按钮
                If CType(ctl, CheckBox).Checked = True Then
                    ' The last character of the name gives the bit, so CheckBox_MOBMode3 maps to
                    ' 3.
                    bitIndex = CInt(Microsoft.VisualBasic.Right(CType(ctl, CheckBox).Name, 1))
                    ' Ticking boxes 1 and 3 gives 1 + 4 = 5.
                    modeValue += 2 ^ (bitIndex - 1)
                End If
            End If
        Next
        FrmEditor.TextBox_MOBMode.Text = modeValue
        Me.Visible = False
        Exit Sub
Err:
        ' On an error the text box is left unchanged and the form stays visible.
        MsgBox("错误信息：" & vbNewLine & Err.Description, vbInformation, "提示")
    End Sub

    Private Sub FrmMOBMode_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error GoTo Err
        ' Decoding runs only when the form is being shown.
        If Me.Visible = False Then Exit Sub
        Dim ctl As Control, modeValue As Integer, bitIndex As Integer
        For Each ctl In Me.Controls
            If TypeOf ctl Is CheckBox Then        'ctl控件 是 复选按钮
                CType(ctl, CheckBox).Checked = False
            End If
        Next
        bitIndex = 1
        If IsNumeric(FrmEditor.TextBox_MOBMode.Text) Then
            modeValue = CInt(FrmEditor.TextBox_MOBMode.Text)
            ' Non-numeric text, 0, or values outside 1 to 255 leave every box cleared.
            If modeValue >= 1 And modeValue <= 255 Then
                ' Example: 5 ticks box 1, then 2 ticks nothing, then 1 ticks box 3, then 0 stops.
                Do Until modeValue = 0
                    If modeValue Mod 2 = 1 Then
                        Select Case bitIndex
                            Case 1 : CheckBox_MOBMode1.Checked = True
                            Case 2 : CheckBox_MOBMode2.Checked = True
                            Case 3 : CheckBox_MOBMode3.Checked = True
                            Case 4 : CheckBox_MOBMode4.Checked = True
                            Case 5 : CheckBox_MOBMode5.Checked = True
                            Case 6 : CheckBox_MOBMode6.Checked = True
                            Case 7 : CheckBox_MOBMode7.Checked = True
                            Case 8 : CheckBox_MOBMode8.Checked = True
                        End Select
                    End If
                    ' Integer division drops the lowest bit, so the next pass tests the next box.
                    modeValue \= 2
                    bitIndex += 1
                Loop
            End If
        End If
        Exit Sub
Err:
        MsgBox("错误信息：" & vbNewLine & Err.Description, vbInformation, "提示")
    End Sub
End Class

''' <summary>
''' Lets the user edit a number as a set of bit flags, each checkbox standing for one bit. The
''' number is shared with the editor through FrmEditor.TextBox_ITEMUpper. Showing the form resets
''' the boxes and decodes that text into checks. Confirming encodes the checked boxes back into the
''' text and hides the form. Cancelling hides it and writes nothing.
''' </summary>
Public Class FrmITEMUpper

    Private Sub Button_ITEMUpperSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_ITEMUpperSure.Click
        On Error GoTo ErrHandler
        Dim ctl As Control
        Dim I As Integer
        Dim N As Integer = 0
        For Each ctl In Controls
            If TypeOf ctl Is CheckBox Then
                If CType(ctl, CheckBox).Checked = True Then
                    ' The bit number comes from the last character of the box's name. If that
                    ' character is not a digit, the conversion raises an error and the handler
                    ' runs before the text box is written.
                    I = Strings.Right(CType(ctl, CheckBox).Name, 1)
                    ' Example: with boxes 1 and 3 checked, N = 2^0 + 2^2 = 5.
                    N = N + 2 ^ (I - 1)
                End If
            End If
        Next
        FrmEditor.TextBox_ITEMUpper.Text = CStr(N)
        ' The form is hidden, not closed, so the next show raises VisibleChanged and reloads the
        ' boxes.
        Me.Visible = False
        Exit Sub
ErrHandler:
        MsgBox("错误信息：" + vbCrLf + Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    Private Sub Button_ITEMUpperCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_ITEMUpperCancel.Click
        On Error Resume Next
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' This also fires on hide, so everything after the first test runs only on show. Every box is
    ''' cleared, then refilled from the editor's text box.
    ''' </summary>
    Private Sub FrmITEMUpper_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.VisibleChanged
        On Error GoTo ErrHandler
        If Me.Visible = False Then Exit Sub
        FrmITEMUpper2.Visible = False

        Dim ctl As Control
        Dim I, N As Integer
        For Each ctl In Controls
            If TypeOf ctl Is CheckBox Then
                CType(ctl, CheckBox).Checked = False
            End If
        Next
        ' Non-numeric text leaves every box unchecked.
        If IsNumeric(FrmEditor.TextBox_ITEMUpper.Text) = False Then
            Exit Sub
        End If
        I = CInt(FrmEditor.TextBox_ITEMUpper.Text)
        ' Only values from 1 to 255 are decoded, so 0 or anything larger leaves every box cleared.
        If I >= 1 And I <= 255 Then
            N = 1
            While I <> 0
                ' Example: I = 5 is odd, so box 1 is checked. It then halves to 2, which is even,
                ' and then to 1, which checks box 3.
                If I Mod 2 = 1 Then
                    Select Case N
                        Case 1
                            CheckBox_ITEMUpper1.Checked = True
                        Case 2
                            CheckBox_ITEMUpper2.Checked = True
                        Case 3
                            CheckBox_ITEMUpper3.Checked = True
                        Case 4
                            CheckBox_ITEMUpper4.Checked = True
                        Case 5
                            CheckBox_ITEMUpper5.Checked = True
                        Case 6
                            CheckBox_ITEMUpper6.Checked = True
                        Case 7
                            CheckBox_ITEMUpper7.Checked = True
                        Case 8
                            CheckBox_ITEMUpper8.Checked = True
                    End Select
                End If
                I = I \ 2
                N = N + 1
            End While
        End If
        Exit Sub
ErrHandler:
        MsgBox("错误信息：" + vbCrLf + Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
End Class

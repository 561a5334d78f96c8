''' <summary>
''' Edits the editor's ITEMUpper field as a bit mask through check boxes. Each time the form is
''' shown, it hides FrmITEMUpper, clears every check box and ticks boxes 1 to 3 from the field's
''' binary digits. OK adds 2^(n-1) for each ticked box, writes the total back to the field and hides
''' the form. Cancel only hides the form, so its ticks are rebuilt from the field on the next
''' showing.
''' </summary>
Public Class FrmITEMUpper2

    Private Sub Button_ITEMUpper2Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMUpper2Cancel.Click
        On Error Resume Next
        Me.Visible = False
    End Sub

    Private Sub Button_ITEMUpper2Sure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMUpper2Sure.Click
        On Error GoTo ErrHandler
        Dim enumControl As Control
        Dim number As Integer = 0
        Dim bitIndex As Integer
        For Each enumControl In Me.Controls
            If TypeOf enumControl Is CheckBox Then
                If CType(enumControl, CheckBox).Checked = True Then
                    ' The last character of the box's name is converted implicitly to the bit
                    ' index, so CheckBox_ITEMUpper23 gives 3; a non-digit suffix raises an error
                    ' that goes to ErrHandler.
                    bitIndex = Microsoft.VisualBasic.Right(CType(enumControl, CheckBox).Name, 1)
                    ' The Double power is added into the Integer sum; ticking boxes 1 and 3 gives
                    ' 1 + 4 = 5.
                    number += 2 ^ (bitIndex - 1)
                End If
            End If
        Next
        FrmEditor.TextBox_ITEMUpper.Text = CStr(number)
        Me.Visible = False
        ' Leaving here keeps the message box from showing after success.
        Exit Sub
ErrHandler:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

  
    ''' <summary>
    ''' Also fires on hiding, so the rest runs only on showing: the boxes are cleared and reloaded
    ''' from the editor field each time.
    ''' </summary>
    Private Sub FrmITEMUpper2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error GoTo ErrHandler
        If Me.Visible = False Then Exit Sub
        FrmITEMUpper.Visible = False
        Dim enumControl As Control
        For Each enumControl In Me.Controls
            If TypeOf enumControl Is CheckBox Then
                CType(enumControl, CheckBox).Checked = False
            End If
        Next
        Dim number As Integer
        Dim bitIndex As Integer
        If IsNumeric(FrmEditor.TextBox_ITEMUpper.Text) Then
            number = CInt(FrmEditor.TextBox_ITEMUpper.Text)
            ' A value of 0, or any value outside 1 to 7, leaves every box cleared. For 6, bit 1 is
            ' 0, and bits 2 and 3 tick boxes 22 and 23.
            If number >= 1 And number <= 7 Then
                bitIndex = 1
                While number <> 0
                    If number Mod 2 = 1 Then
                        Select Case bitIndex
                            Case 1
                                CheckBox_ITEMUpper21.Checked = True
                            Case 2
                                CheckBox_ITEMUpper22.Checked = True
                            Case 3
                                CheckBox_ITEMUpper23.Checked = True
                        End Select

                    End If
                    ' Integer division moves to the next bit, keeping bitIndex in step with
                    ' the name suffix.
                    number \= 2
                    bitIndex += 1
                End While
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
End Class

''' <summary>
''' Edits a job bitmask held in FrmEditor.TextBox_ITEMJob through a grid of check boxes whose names
''' end in a two-digit box number, with box n standing for bit n-1. The shared ItemStyle value
''' chooses the text form: 19 and 20 use a decimal integer, and 21 uses a "0x" string of eight hex
''' digits whose last four hold boxes 1–16 and whose first four hold boxes 17–32. Showing the form
''' triggers VisibleChanged, which clears every box and decodes the editor text back into ticks. The
''' OK button encodes the ticked boxes into the text box and hides the form, while Cancel hides it
''' without writing. Each handler that can fail reports the error description in a message box.
''' </summary>
Public Class FrmITEMJob
    Private Sub Button_ITEMJobCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMJobCancel.Click
        On Error Resume Next
        ' Hiding is the whole effect: TextBox_ITEMJob keeps its text, and the next showing
        ' rebuilds the boxes from that text.
        Me.Visible = False
    End Sub
    Private Sub Button_ITEMJobReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMJobReverse.Click
        On Error GoTo Err_Handle
        ' Inverts only enabled check boxes, so disabled ones keep their state; the new ticks reach
        ' the editor only when OK is pressed.
        For Each ctlControl As Control In Me.Controls
            If TypeOf ctlControl Is CheckBox AndAlso DirectCast(ctlControl, CheckBox).Enabled = True Then
                DirectCast(ctlControl, CheckBox).Checked = Not DirectCast(ctlControl, CheckBox).Checked
            End If
        Next
        Exit Sub
Err_Handle:
        MsgBox("错误信息：" + vbCrLf + Err.Description, vbInformation, "提示")
    End Sub
    Private Sub Button_ITEMJobSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMJobSure.Click
        ' An error raised before the end jumps straight to Err_Handle, skipping the hide, so the
        ' form stays open after a failed encode.
        On Error GoTo Err_Handle
        Dim strHex, strJob1, strJob2 As String
        Dim intSum, boxNumber, intSum1, intSum2 As Integer
        '-----------------------------------------------
        Select Case ItemStyle
            ' Decimal form: each ticked box adds 2^(n-1) to the sum, so boxes 01 and 03 give 1 + 4
            ' = 5. Only the name suffix counts, not the box's place on the form or its enabled
            ' state. For any ItemStyle outside 19 to 21, nothing is written but the form still
            ' hides.
            Case 19, 20
                intSum = 0
                For Each ctlControl As Control In Me.Controls
                    If TypeOf ctlControl Is CheckBox AndAlso DirectCast(ctlControl, CheckBox).Checked = True Then
                        ' Right(...,2) takes the two-digit suffix, so "CheckBox_ITEMJob07" yields
                        ' 7 and adds 64; a ticked check box whose name does not end in digits
                        ' makes CInt fail and lands in Err_Handle.
                        boxNumber = CInt(Microsoft.VisualBasic.Right(DirectCast(ctlControl, CheckBox).Name, 2))
                        intSum += 2 ^ (boxNumber - 1)
                    End If
                Next
                FrmEditor.TextBox_ITEMJob.Text = intSum
            Case 21
                ' Hex form splits the boxes into two 16-bit halves: boxes 1–16 set bits 0–15 of
                ' intSum1, and boxes 17–32 set bits 0–15 of intSum2 by subtracting 17, so each
                ' half is at most 65535.
                intSum1 = 0
                intSum2 = 0
                For Each ctlControl As Control In Me.Controls
                    If TypeOf ctlControl Is CheckBox AndAlso DirectCast(ctlControl, CheckBox).Checked = True Then
                        boxNumber = CInt(Microsoft.VisualBasic.Right(DirectCast(ctlControl, CheckBox).Name, 2))
                        Select Case boxNumber
                            Case 1 To 16
                                intSum1 += 2 ^ (boxNumber - 1)
                            Case 17 To 32
                                intSum2 += 2 ^ (boxNumber - 17)
                        End Select
                    End If
                Next
                ' Format with "X" gives uppercase hex with no padding, and each half is then
                ' left-padded to four digits with the high half (boxes 17–32) first. Boxes 01 and
                ' 17 ticked give intSum1 = 1 and intSum2 = 1, so the text becomes "0x00010001".
                strJob1 = Format(intSum1, "X")
                strJob2 = Format(intSum2, "X")
                strHex = StrDup(4 - Len(strJob2), "0") & strJob2
                strHex &= StrDup(4 - Len(strJob1), "0") & strJob1
                FrmEditor.TextBox_ITEMJob.Text = "0x" & strHex
        End Select
        '-----------------------------------------------
        Me.Visible = False
        Exit Sub
Err_Handle:
        MsgBox("错误信息：" + vbCrLf + Err.Description, vbInformation, "提示")
    End Sub
    Private Sub FrmITEMJob_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error GoTo Err_Handle
        ' VisibleChanged also fires when the form is hidden; only the showing path goes on to
        ' rebuild the grid.
        If Me.Visible = False Then Exit Sub
        '-----------------------------------------------
        FrmITEMLoc.Visible = False
        FrmITEMUpper.Visible = False
        FrmITEMUpper2.Visible = False
        '-----------------------------------------------
        For Each ctlControl As Control In Me.Controls
            If TypeOf ctlControl Is CheckBox Then DirectCast(ctlControl, CheckBox).Checked = False
        Next
        '-----------------------------------------------
        Dim jobMask As Integer
        Select Case ItemStyle
            Case 19, 20
                ' Text that is not numeric, or a value below 1 or above the fixed upper limit,
                ' exits with all boxes cleared, so a stored 0 also shows no ticks.
                If Not IsNumeric(FrmEditor.TextBox_ITEMJob.Text) Then Exit Sub
                jobMask = CInt(FrmEditor.TextBox_ITEMJob.Text)
                If jobMask < 1 Or jobMask > 1000333311 Then Exit Sub
                Dim boxNumber As Integer = 1
                ' Walks the bits from least significant upward. boxNumber is the bit number plus
                ' one, and each odd remainder ticks the matching box.
                Do While Not jobMask = 0
                    If jobMask Mod 2 = 1 Then
                        Select Case boxNumber
                            Case 1
                                CheckBox_ITEMJob01.Checked = True
                            Case 2
                                CheckBox_ITEMJob02.Checked = True
                            Case 3
                                CheckBox_ITEMJob03.Checked = True
                            Case 4
                                CheckBox_ITEMJob04.Checked = True
                            Case 5
                                CheckBox_ITEMJob05.Checked = True
                            Case 6
                                CheckBox_ITEMJob06.Checked = True
                            Case 7
                                CheckBox_ITEMJob07.Checked = True
                            Case 8
                                CheckBox_ITEMJob08.Checked = True
                            Case 9
                                CheckBox_ITEMJob09.Checked = True
                            Case 10
                                CheckBox_ITEMJob10.Checked = True
                            Case 11
                                CheckBox_ITEMJob11.Checked = True
                            Case 12
                                CheckBox_ITEMJob12.Checked = True
                            Case 13
                                CheckBox_ITEMJob13.Checked = True
                            Case 14
                                CheckBox_ITEMJob14.Checked = False
                            Case 15
                                CheckBox_ITEMJob15.Checked = True
                            Case 16
                                CheckBox_ITEMJob16.Checked = True
                            Case 17
                                CheckBox_ITEMJob17.Checked = True
                            Case 18
                                CheckBox_ITEMJob18.Checked = True
                            Case 19
                                CheckBox_ITEMJob19.Checked = True
                            Case 20
                                CheckBox_ITEMJob20.Checked = True
                            Case 21
                                CheckBox_ITEMJob21.Checked = True
                            Case 22
                                CheckBox_ITEMJob22.Checked = False
                            Case 23
                                CheckBox_ITEMJob23.Checked = False
                            Case 24
                                CheckBox_ITEMJob24.Checked = True
                            Case 25
                                CheckBox_ITEMJob25.Checked = True
                            Case 26
                                CheckBox_ITEMJob26.Checked = True
                            Case 27
                                CheckBox_ITEMJob27.Checked = False
                            Case 28
                                CheckBox_ITEMJob28.Checked = True
                            Case 29
                                CheckBox_ITEMJob29.Checked = True
                            Case 30
                                CheckBox_ITEMJob30.Checked = True
                        End Select
                    End If
                    ' Integer division by 2 drops the bit just tested; the loop stops as soon as
                    ' no set bits remain.
                    jobMask \= 2
                    boxNumber += 1
                Loop
            Case 21
                ' Hex form accepts only text exactly ten characters long that starts with "0x" in
                ' either case, such as "0x00010001"; anything else leaves the grid cleared.
                If Not Len(FrmEditor.TextBox_ITEMJob.Text) = 10 Or Not Microsoft.VisualBasic.Left(UCase(FrmEditor.TextBox_ITEMJob.Text), 2) = "0X" Then Exit Sub
                ' Swapping the prefix for "&H" lets IsNumeric judge the eight digits as a hex
                ' literal, so text with non-hex characters exits here.
                If Not IsNumeric(Replace(UCase(FrmEditor.TextBox_ITEMJob.Text), "0X", "&H")) Then Exit Sub
                '-----------------------------------------------
                jobMask = CInt("&H" & Mid(FrmEditor.TextBox_ITEMJob.Text, 7))
                ' Mid from position 7 took the last four hex digits, the low half written by OK;
                ' for "0x00010001" that is "0001", value 1, which ticks box 01. Four digits keep
                ' the value between 0 and 65535, so it stays positive and the halving loop ends.
                Dim boxNumber As Integer = 1
                Do While Not jobMask = 0
                    ' Same bit walk as the decimal case, with bit k of the low half ticking box
                    ' k+1.
                    If jobMask Mod 2 = 1 Then
                        Select Case boxNumber
                            Case 1
                                CheckBox_ITEMJob01.Checked = True
                            Case 2
                                CheckBox_ITEMJob02.Checked = True
                            Case 3
                                CheckBox_ITEMJob03.Checked = True
                            Case 4
                                CheckBox_ITEMJob04.Checked = True
                            Case 5
                                CheckBox_ITEMJob05.Checked = True
                            Case 6
                                CheckBox_ITEMJob06.Checked = True
                            Case 7
                                CheckBox_ITEMJob07.Checked = True
                            Case 8
                                CheckBox_ITEMJob08.Checked = True
                            Case 9
                                CheckBox_ITEMJob09.Checked = True
                            Case 10
                                CheckBox_ITEMJob10.Checked = True
                            Case 11
                                CheckBox_ITEMJob11.Checked = True
                            Case 12
                                CheckBox_ITEMJob12.Checked = True
                            Case 13
                                CheckBox_ITEMJob13.Checked = True
                            Case 14
                                CheckBox_ITEMJob14.Checked = True
                            Case 15
                                CheckBox_ITEMJob15.Checked = True
                            Case 16
                                CheckBox_ITEMJob16.Checked = True
                        End Select
                    End If
                    jobMask \= 2
                    boxNumber += 1
                Loop
                '-----------------------------------------------
                jobMask = CInt("&H" & Mid(FrmEditor.TextBox_ITEMJob.Text, 3, 4))
                ' Mid(...,3,4) took the four digits right after "0x", the high half; counting from
                ' 17 maps its bit 0 to box 17, so "0x00010001" also ticks box 17.
                boxNumber = 17
                Do While Not jobMask = 0
                    If jobMask Mod 2 = 1 Then
                        Select Case boxNumber
                            Case 17
                                CheckBox_ITEMJob17.Checked = True
                            Case 18
                                CheckBox_ITEMJob18.Checked = True
                            Case 19
                                CheckBox_ITEMJob19.Checked = True
                            Case 20
                                CheckBox_ITEMJob20.Checked = True
                            Case 21
                                CheckBox_ITEMJob21.Checked = True
                            Case 22
                                CheckBox_ITEMJob22.Checked = True
                            Case 23
                                CheckBox_ITEMJob23.Checked = True
                            Case 24
                                CheckBox_ITEMJob24.Checked = True
                            Case 25
                                CheckBox_ITEMJob25.Checked = True
                            Case 26
                                CheckBox_ITEMJob26.Checked = True
                            Case 27
                                CheckBox_ITEMJob27.Checked = True
                            Case 28
                                CheckBox_ITEMJob28.Checked = True
                            Case 29
                                CheckBox_ITEMJob29.Checked = True
                            Case 30
                                CheckBox_ITEMJob30.Checked = True
                            Case 31
                                CheckBox_ITEMJob31.Checked = True
                            Case 32
                                CheckBox_ITEMJob32.Checked = True
                        End Select
                    End If
                    jobMask \= 2
                    boxNumber += 1
                Loop
        End Select
        '-----------------------------------------------
        Exit Sub
Err_Handle:
        ' Boxes ticked before the error stay ticked, and the form stays shown with a partly
        ' decoded grid.
        MsgBox("错误信息：" + vbCrLf + Err.Description, vbInformation, "提示")
    End Sub
End Class

''' <summary>
''' Lets the user pick an element and a level with two radio-button groups, and converts between
''' that pair and the numeric code in FrmEditor.TextBox_MOBElement. Each time the form is shown, it
''' clears both groups and decodes the editor's current text into checked buttons. On confirm, it
''' encodes the checked pair back into that text box and hides itself. Both buttons hide the form
''' instead of closing it, so VisibleChanged decodes again on every later show.
''' </summary>
Public Class FrmMOBElement

    Private Sub Button_MOBElementCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBElementCancel.Click
        ' Errors are ignored, so cancel just hides the form and leaves the editor's text box
        ' unchanged.
        On Error Resume Next
        Me.Visible = False
    End Sub

    Private Sub Button_MOBElementSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBElementSure.Click
        On Error GoTo LErr

        Dim SelectedObj As Control
        Dim nMOBElementNameIndex, nMOBElementLvIndex As Integer
        nMOBElementNameIndex = 0
        nMOBElementLvIndex = 0


        ' The element index comes from the last two characters of the checked button's name, so
        ' suffixes 01 to 10 give 1 to 10. A non-numeric suffix raises an error that jumps to LErr
        ' and leaves the form open.
        For Each SelectedObj In GroupBox_MOBElemenName.Controls
            If TypeOf SelectedObj Is RadioButton AndAlso CType(SelectedObj, RadioButton).Checked Then
                nMOBElementNameIndex = CType(Microsoft.VisualBasic.Right(CType(SelectedObj, RadioButton).Name, 2), Integer)
                Exit For
            End If
        Next

        ' Only the final character is read here, giving 1 to 4 for the Lv1 to Lv4 buttons.
        For Each SelectedObj In GroupBox_MOBElemenLv.Controls
            If TypeOf SelectedObj Is RadioButton AndAlso CType(SelectedObj, RadioButton).Checked Then
                nMOBElementLvIndex = CType(Microsoft.VisualBasic.Right(CType(SelectedObj, RadioButton).Name, 1), Integer)
                Exit For
            End If
        Next

        ' A zero means that group had no checked button, so either group left empty clears the
        ' editor's code. Example: Name03 with Lv2 gives 3 - 1 + 2*20 = 42.
        If (nMOBElementNameIndex > 0) And (nMOBElementLvIndex > 0) Then
            ''计算属性代码
            ''计算规则: 属性索引=属性代号(0,1,2...9)+属性等级(1,2,3,4)*20
            FrmEditor.TextBox_MOBElement.Text = CType(nMOBElementNameIndex - 1 + nMOBElementLvIndex * 20, String)
        Else
            '找不到设置
            FrmEditor.TextBox_MOBElement.Text = ""
        End If

        ' The next show raises VisibleChanged again and reloads the selection from the text box.
        Me.Visible = False

        Exit Sub

LErr:
        ' The error text is shown and the hide is skipped, so the form stays visible.
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub

    Private Sub FrmMOBElement_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error GoTo LErr

        Dim SelectedObj As Control
        Dim nMOBElement, nMOBElementIndex, nMOBElementLvIndex As Integer

        ' VisibleChanged also fires on hiding; only the transition to visible reloads the buttons.
        If Not Me.Visible Then
            Exit Sub
        End If

        ' Both groups are cleared first, so a code that cannot be decoded leaves nothing checked
        ' instead of a stale choice.
        For Each SelectedObj In GroupBox_MOBElemenName.Controls
            If TypeOf SelectedObj Is RadioButton Then
                CType(SelectedObj, RadioButton).Checked = False
            End If
        Next

        For Each SelectedObj In GroupBox_MOBElemenLv.Controls
            If TypeOf SelectedObj Is RadioButton Then
                CType(SelectedObj, RadioButton).Checked = False
            End If
        Next

        If IsNumeric(FrmEditor.TextBox_MOBElement.Text) Then
            nMOBElement = CType(FrmEditor.TextBox_MOBElement.Text, Integer)

            ' Only the ten codes for each level 1 to 4 are accepted; values such as 30 or 90 leave
            ' both groups empty.
            If (nMOBElement >= 20 And nMOBElement <= 29) Or _
                (nMOBElement >= 40 And nMOBElement <= 49) Or _
                (nMOBElement >= 60 And nMOBElement <= 69) Or _
                (nMOBElement >= 80 And nMOBElement <= 89) Then

                ' This inverts the encoding: 42 Mod 20 = 2 selects Name03, and 42 \ 20 = 2 selects
                ' Lv2.
                nMOBElementIndex = nMOBElement Mod 20
                nMOBElementLvIndex = nMOBElement \ 20

                Select Case nMOBElementIndex
                    Case 0
                        RadioButton_MOBElemenName01.Checked = True
                    Case 1
                        RadioButton_MOBElemenName02.Checked = True
                    Case 2
                        RadioButton_MOBElemenName03.Checked = True
                    Case 3
                        RadioButton_MOBElemenName04.Checked = True
                    Case 4
                        RadioButton_MOBElemenName05.Checked = True
                    Case 5
                        RadioButton_MOBElemenName06.Checked = True
                    Case 6
                        RadioButton_MOBElemenName07.Checked = True
                    Case 7
                        RadioButton_MOBElemenName08.Checked = True
                    Case 8
                        RadioButton_MOBElemenName09.Checked = True
                    Case 9
                        RadioButton_MOBElemenName10.Checked = True
                End Select

                Select Case nMOBElementLvIndex
                    Case 1
                        RadioButton_MOBElemenLv1.Checked = True
                    Case 2
                        RadioButton_MOBElemenLv2.Checked = True
                    Case 3
                        RadioButton_MOBElemenLv3.Checked = True
                    Case 4
                        RadioButton_MOBElemenLv4.Checked = True
                End Select
            End If
        End If

        Exit Sub

LErr:
        ' A failure while loading is reported here, and the form still opens with whatever was
        ' checked before the error.
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub
End Class

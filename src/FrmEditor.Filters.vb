' Searches the monster, monster-skill and item tables shown in the editor, writes one value into
' many selected rows at once, and copies the item and monster edit boxes back into a row of an
' in-memory table. Each text-changed handler clears its list box, then fills it from the primary
' table and after that from the secondary one. Every search appends matched row numbers to
' PointIndex from position 1 and counts them in DBSum. The batch buttons compare a 1-based list
' position with the primary DBSum to find the table and row a selection belongs to. Edits raise
' SaveMobSum or SaveItemSum.
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    '查询怪物
    '=====================================================
    Private Sub SchMobList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
        On Error GoTo INITerr
        ' Resets the result map before searching. PointIndex keeps an unused slot 0 and grows by
        ' one per match, so the n-th match from this table sits at PointIndex(n) and DBSum ends
        ' equal to the match count.
        PointDB.PointIndex = Nothing

        PointDB.DBSum = 0
        ReDim PointDB.PointIndex(PointDB.DBSum)

        Dim x, y As Integer
        Dim Filter As Integer   '过滤列
        Dim Compare As Integer  '过滤结果
        Dim SchString As String
        ' The first two characters of the combo text are the column choice, e.g. "23 ..." gives
        ' 23. A prefix that is not a number raises an error that ends in the handler. Matching
        ' ignores case because the search text and each compared value are both uppercased.
        Filter = CInt(Microsoft.VisualBasic.Left(ComboBox_MOBFilter.Text, 2))
        SchString = UCase(TextBox_MOBFilter.Text)
        ' In the 56-column layout every column from 3 on sits one lower than in the 57-column
        ' layout. From 2 on, the number is shifted up to pick the case, then shifted back inside
        ' each case to read the real column; 0 and 1 pick the name search in either layout.
        ' Example: choice 23 in the 56 layout selects case 24 and then reads column 23.
        If MobStyle = 56 And Filter > 1 Then
            Filter = Filter + 1
        End If
        Select Case Filter
            Case 0, 1 '编号或英文名
                If MobStyle = 56 Then
                    Filter = Filter - 1
                End If
                ' Rows are numbered from 1. A row is searched only if it exists and its column
                ' count equals the current monster layout, so rows of the other layout are
                ' skipped.
                For y = 1 To DBObjEx.DBRows
                    If DBObjName(y).RowExist Then
                        If DBObjName(y).ColLength = MobStyle Then
                            ' Columns 0, 1 and 2 are joined and matched as one string, so text
                            ' that spans the joint of two adjacent columns also counts as a hit.
                            If InStr(UCase(DBObjName(y).ColString(0) & DBObjName(y).ColString(1) & DBObjName(y).ColString(2)), SchString) > 0 Then
                                ' The list text is column 0 and column 2 joined by "|". Each Add
                                ' is paired with one PointIndex entry, so list order and map order
                                ' stay the same.
                                ListBox_Mob.Items.Add(DBObjName(y).ColString(0) & "|" & DBObjName(y).ColString(2))
                                PointDB.DBSum = PointDB.DBSum + 1
                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                PointDB.PointIndex(PointDB.DBSum) = y
                            End If
                        End If
                    End If
                Next
            ' Reached by choices 22 and 23 in the 57 layout and by 21 and 22 in the 56 layout.
            ' After the shift back, both layouts read the same form field, as the column order in
            ' TextBoxToMemory_Mob shows.
            Case 22, 23 '特殊属性搜索
                If MobStyle = 56 Then
                    Filter = Filter - 1
                End If
                For y = 1 To DBObjEx.DBRows
                    If DBObjName(y).RowExist Then
                        If DBObjName(y).ColLength = MobStyle Then
                            ' Substring match inside the single chosen column; an empty column
                            ' never matches, because the search text is never empty here.
                            If InStr(UCase(DBObjName(y).ColString(Filter)), SchString) > 0 Then
                                ListBox_Mob.Items.Add(DBObjName(y).ColString(0) & "|" & DBObjName(y).ColString(2))
                                PointDB.DBSum = PointDB.DBSum + 1
                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                PointDB.PointIndex(PointDB.DBSum) = y
                            End If
                        End If
                    End If
                Next
            ' Reached by choice 24 in the 57 layout or by choice 23 in the 56 layout.
            Case 24 '拆分特殊属性按位搜索
                If MobStyle = 56 Then
                    Filter = Filter - 1
                End If
                For y = 1 To DBObjEx.DBRows
                    If DBObjName(y).RowExist Then
                        If DBObjName(y).ColLength = MobStyle Then
                            ' Splits the column value and the search number into a remainder below
                            ' 20 and a quotient by 20. A row matches when the remainders are equal
                            ' and the column's quotient has every bit set that the search's
                            ' quotient has. Example: column 145 with search 65 gives 5 + (7 And 3)
                            ' * 20 = 65, a match. Column 105 gives 5 + (5 And 3) * 20 = 25, no
                            ' match. Non-numeric text raises a conversion error.
                            Compare = DBObjName(y).ColString(Filter) Mod 20
                            x = (CLng(DBObjName(y).ColString(Filter)) \ 20 And CLng(SchString) \ 20)
                            Compare = Compare + (x * 20)
                            If Compare = CDbl(SchString) Then
                                ListBox_Mob.Items.Add(DBObjName(y).ColString(0) & "|" & DBObjName(y).ColString(2))
                                PointDB.DBSum = PointDB.DBSum + 1
                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                PointDB.PointIndex(PointDB.DBSum) = y
                            End If
                        End If
                    End If
                Next
            ' Any other choice, such as 2 to 21 or 25 and up in the 57 layout, is compared
            ' bitwise.
            Case Else   '数据比较
                If MobStyle = 56 Then
                    Filter = Filter - 1
                End If
                For y = 1 To DBObjEx.DBRows
                    If DBObjName(y).RowExist Then
                        If DBObjName(y).ColLength = MobStyle Then
                            ' The row matches when every bit set in the search number is also set
                            ' in the column. Example: column 13 (binary 1101) And search 5 (0101)
                            ' gives 5, a match; search 2 gives 0, no match. A search of 0 matches
                            ' every row whose column is numeric. A non-numeric search raises a
                            ' conversion error.
                            Compare = DBObjName(y).ColString(Filter) And CLng(SchString)
                            If Compare = CDbl(SchString) Then
                                ListBox_Mob.Items.Add(DBObjName(y).ColString(0) & "|" & DBObjName(y).ColString(2))
                                PointDB.DBSum = PointDB.DBSum + 1
                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                PointDB.PointIndex(PointDB.DBSum) = y
                            End If
                        End If
                    End If
                Next
        End Select
        Exit Sub
INITerr:
        ' On any error the search stops where it is. Matches already added stay in the list and in
        ' PointIndex, and the message shows the raw text of the row at loop index y.
        Call MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(y).RowString, MsgBoxStyle.Exclamation, "提示")
    End Sub
    ''' <summary>
    ''' Uses the same result-map scheme as SchMobList, for the monster-skill table. Only choice 0 is
    ''' handled: it matches the search against columns 0 and 1 joined. Any other choice leaves this
    ''' table's part of the list empty, with DBSum at 0.
    ''' </summary>
    Private Sub SchMobSkList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
        On Error GoTo INITerr
        PointDB.PointIndex = Nothing

        PointDB.DBSum = 0
        ReDim PointDB.PointIndex(PointDB.DBSum)

        Dim x As Integer
        Dim Filter As Integer   '过滤列
        Dim SchString As String
        Filter = CInt(Microsoft.VisualBasic.Left(ComboBox_MOBSKFilter.Text, 2))
        SchString = UCase(TextBox_MOBSKFilter.Text)
        Select Case Filter
            Case 0 '英文名
                For x = 1 To DBObjEx.DBRows
                    If DBObjName(x).RowExist Then
                        ' Only rows whose column count equals MobskStyle are searched.
                        If DBObjName(x).ColLength = MobskStyle Then
                            If InStr(UCase(DBObjName(x).ColString(0) & DBObjName(x).ColString(1)), SchString) > 0 Then
                                ListBox_MobSk.Items.Add(DBObjName(x).ColString(0) & "|" & DBObjName(x).ColString(1))
                                PointDB.DBSum = PointDB.DBSum + 1
                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                PointDB.PointIndex(PointDB.DBSum) = x
                            End If
                        End If
                    End If
                Next
        End Select
        Exit Sub
INITerr:
        ' Matches found before the error are kept; the message shows the raw text of the row at
        ' loop index x.
        Call MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(x).RowString, MsgBoxStyle.Exclamation, "提示")
    End Sub
    ''' <summary>
    ''' Rebuilds the item list on every change of the box. Clearing first is needed because both
    ''' calls only append. The primary table fills the top of the list and the secondary table
    ''' follows, which is the order the item batch button relies on when it compares a list position
    ''' with PointItem.DBSum.
    ''' </summary>
    Private Sub TextBox_ITEMFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ITEMFilter.TextChanged
        On Error GoTo INITerr

        ListBox_Item.Items.Clear()
        If Len(TextBox_ITEMFilter.Text) = 0 Then
            Call ViewItemList(DBItem, DBItemEx, PointItem)
            Call ViewItemList(DBItem2, DBItemEx2, PointItem2)
        Else
            Call SchItemList(DBItem, DBItemEx, PointItem)
            Call SchItemList(DBItem2, DBItemEx2, PointItem2)
        End If

        Exit Sub
INITerr:
        Call MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub
    ''' <summary>
    ''' The same two-table rebuild for monsters. When the filter choice begins with "**", the raw,
    ''' not uppercased, text goes to ViewDropMob for both tables instead of SchMobList. Each table
    ''' keeps its own PointMob map.
    ''' </summary>
    Private Sub TextBox_MOBFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MOBFilter.TextChanged
        On Error GoTo INITerr

        ListBox_Mob.Items.Clear()
        If Len(TextBox_MOBFilter.Text) = 0 Then
            Call ViewMobList(DBMob, DBMobEx, PointMob)
            Call ViewMobList(DBMob2, DBMobEx2, PointMob2)
        Else
            If Microsoft.VisualBasic.Left(ComboBox_MOBFilter.Text, 2) = "**" Then
                Call ViewDropMob(DBMob, DBMobEx, PointMob, TextBox_MOBFilter.Text)
                Call ViewDropMob(DBMob2, DBMobEx2, PointMob2, TextBox_MOBFilter.Text)
            Else
                Call SchMobList(DBMob, DBMobEx, PointMob)
                Call SchMobList(DBMob2, DBMobEx2, PointMob2)
            End If
        End If

        Exit Sub
INITerr:
        Call MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub
    ''' <summary>
    ''' The same rebuild for the monster-skill list; an empty box lists rows through ViewMobSkList
    ''' for both tables.
    ''' </summary>
    Private Sub TextBox_MOBSKFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MOBSKFilter.TextChanged
        On Error GoTo INITerr

        ListBox_MobSk.Items.Clear()
        If Len(TextBox_MOBSKFilter.Text) = 0 Then
            Call ViewMobSkList(DBMobSk, DBMobSkEx, PointMobSk)
            Call ViewMobSkList(DBMobSk2, DBMobSkEx2, PointMobSk2)
        Else
            Call SchMobSkList(DBMobSk, DBMobSkEx, PointMobSk)
            Call SchMobSkList(DBMobSk2, DBMobSkEx2, PointMobSk2)
        End If

        Exit Sub
INITerr:
        Call MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    '怪物掉落道具批量设置
    Private Sub Button_DropObjectSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DropObjectSure.Click
        ' Writes one value into the selected entries of ListBox_ItemDrop. Nothing happens when the
        ' list is empty or nothing is selected.
        On Error GoTo INITerr

        If ListBox_ItemDrop.Items.Count = 0 Then
            Exit Sub
        End If
        If ListBox_ItemDrop.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim y, x As Integer
        Dim IN1 As String
        Dim DropPoint As Integer    '怪物掉落坐标

        IN1 = TextBox_DropObject.Text
        ' Numeric input is normalized through CInt, e.g. "007" becomes "7" and "2.6" becomes "3".
        ' Any other text is written unchanged.
        If IsNumeric(IN1) Then
            IN1 = CStr(CInt(IN1))
        End If
        ' The combo position is an offset subtracted from the column stored in PointDropPer for
        ' each entry. Example: stored column 31 with index 1 writes column 30, and index 0 writes
        ' column 31 itself.
        y = ComboBox_DropObject.SelectedIndex
        ' Nothing is changed until the user confirms; answering No leaves every row as it was.
        If (MsgBox("确定对所选择的" & ListBox_ItemDrop.SelectedItems.Count & "项数据统一设置为：'" & IN1 & "'？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No) Then
            Exit Sub
        End If

        For x = 0 To ListBox_ItemDrop.SelectedItems.Count - 1
            ' SelectedIndices is 0-based and PointIndex is 1-based, hence the +1. Positions past
            ' PointItemDrop.DBSum belong to the secondary table. Example: with 4 primary entries,
            ' selected index 5 becomes 6, then 2, and addresses PointItemDrop2.PointIndex(2) in
            ' DBMob2.
            DropPoint = ListBox_ItemDrop.SelectedIndices(x) + 1
            If DropPoint > PointItemDrop.DBSum Then
                DropPoint = DropPoint - PointItemDrop.DBSum
                DBMob2(PointItemDrop2.PointIndex(DropPoint)).ColString(PointDropPer2.PointIndex(DropPoint) - y) = IN1
            Else
                DBMob(PointItemDrop.PointIndex(DropPoint)).ColString(PointDropPer.PointIndex(DropPoint) - y) = IN1
            End If
        Next
        Call MsgBox("设置完成!", MsgBoxStyle.Information, "提示")
        ' Raised once per batch, however many rows were written.
        SaveMobSum = SaveMobSum + 1
        Exit Sub
INITerr:
        Call MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    '道具批量设置
    Private Sub Button_ITEMObjectSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMObjectSure.Click
        ' Batch edit for the selected item entries; the combo prefix decides where the value goes.
        On Error GoTo INITerr

        If ListBox_Item.Items.Count = 0 Then
            Exit Sub
        End If
        If ListBox_Item.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim y, x As Integer
        Dim IN1, IN2 As String
        Dim ItemPoint As Integer

        IN1 = TextBox_ITEMObject.Text
        If IsNumeric(IN1) Then
            ' The same numeric normalization as the drop batch.
            IN1 = CStr(CInt(IN1))
        End If
        If (MsgBox("确定对所选择的" & ListBox_Item.SelectedItems.Count & "项数据统一设置为：'" & IN1 & "'？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No) Then
            Exit Sub
        End If

        IN2 = Microsoft.VisualBasic.Left(ComboBox_ITEMObject.Text, 2)
        ' A "**" choice writes into monster rows, not the item. The ID in column 0 of each
        ' selected item is passed with the value to SetDropPer for both monster tables, and
        ' SaveMobSum rises once per selected item.
        If IN2 = "**" Then
            For x = 0 To ListBox_Item.SelectedItems.Count - 1
                ' Maps the list position to a table and row in the same way as the drop batch,
                ' split at PointItem.DBSum.
                ItemPoint = ListBox_Item.SelectedIndices(x) + 1
                If ItemPoint > PointItem.DBSum Then
                    ItemPoint = ItemPoint - PointItem.DBSum
                    IN2 = DBItem2(PointItem2.PointIndex(ItemPoint)).ColString(0)
                Else
                    IN2 = DBItem(PointItem.PointIndex(ItemPoint)).ColString(0)
                End If
                Call SetDropPer(DBMob, DBMobEx, IN2, IN1)
                Call SetDropPer(DBMob2, DBMobEx2, IN2, IN1)
                SaveMobSum = SaveMobSum + 1
            Next
        Else
            ' Otherwise the two-digit prefix is the item column to set, e.g. "04 ..." writes
            ' column 4 of every selected row. A non-numeric prefix raises an error after the
            ' confirmation but before any row is written.
            y = CInt(Microsoft.VisualBasic.Left(ComboBox_ITEMObject.Text, 2))
            For x = 0 To ListBox_Item.SelectedItems.Count - 1
                ItemPoint = ListBox_Item.SelectedIndices(x) + 1
                If ItemPoint > PointItem.DBSum Then
                    ItemPoint = ItemPoint - PointItem.DBSum
                    DBItem2(PointItem2.PointIndex(ItemPoint)).ColString(y) = IN1
                Else
                    DBItem(PointItem.PointIndex(ItemPoint)).ColString(y) = IN1
                End If
            Next
            ' Raised once for the whole batch.
            SaveItemSum = SaveItemSum + 1
        End If
        Call MsgBox("设置完成!", MsgBoxStyle.Information, "提示")

        Exit Sub
INITerr:
        Call MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    '道具窗口的数据保存到缓存
    Private Sub TextBoxToMemory_Item(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
        ' Copies the item edit boxes into row DBIndex of the given table. Columns 0 to 11 are the
        ' same in every layout, and the rest depends on ItemStyle. ItemStyle equals the highest
        ' column written, e.g. layout 20 fills columns 0 to 20. Any other ItemStyle writes only
        ' columns 0 to 11.
        On Error GoTo INITerr

        DBObjName(DBIndex).ColString(0) = TextBox_ITEMID.Text
        DBObjName(DBIndex).ColString(1) = TextBox_ITEMEName.Text
        DBObjName(DBIndex).ColString(2) = TextBox_ITEMJName.Text
        DBObjName(DBIndex).ColString(3) = TextBox_ITEMType.Text
        DBObjName(DBIndex).ColString(4) = TextBox_ITEMPrice.Text
        DBObjName(DBIndex).ColString(5) = TextBox_ITEMSell.Text
        DBObjName(DBIndex).ColString(6) = TextBox_ITEMWeight.Text
        DBObjName(DBIndex).ColString(7) = TextBox_ITEMATK.Text
        DBObjName(DBIndex).ColString(8) = TextBox_ITEMDEF.Text
        DBObjName(DBIndex).ColString(9) = TextBox_ITEMRange.Text
        DBObjName(DBIndex).ColString(10) = TextBox_ITEMSlot.Text
        DBObjName(DBIndex).ColString(11) = TextBox_ITEMJob.Text
        Select Case ItemStyle
            Case 19
                DBObjName(DBIndex).ColString(12) = TextBox_ITEMGender.Text
                DBObjName(DBIndex).ColString(13) = TextBox_ITEMLoc.Text
                DBObjName(DBIndex).ColString(14) = TextBox_ITEMwLV.Text
                DBObjName(DBIndex).ColString(15) = TextBox_ITEMeLV.Text
                DBObjName(DBIndex).ColString(16) = TextBox_ITEMView.Text
                DBObjName(DBIndex).ColString(17) = TextBox_ITEMRefine.Text
                DBObjName(DBIndex).ColString(18) = TextBox_ITEMScript.Text
                DBObjName(DBIndex).ColString(19) = TextBox_ITEMEquip_Script.Text
            ' Layout 20 inserts Upper at column 18, which moves the two scripts to 19 and 20.
            Case 20
                DBObjName(DBIndex).ColString(12) = TextBox_ITEMGender.Text
                DBObjName(DBIndex).ColString(13) = TextBox_ITEMLoc.Text
                DBObjName(DBIndex).ColString(14) = TextBox_ITEMwLV.Text
                DBObjName(DBIndex).ColString(15) = TextBox_ITEMeLV.Text
                DBObjName(DBIndex).ColString(16) = TextBox_ITEMView.Text
                DBObjName(DBIndex).ColString(17) = TextBox_ITEMRefine.Text
                DBObjName(DBIndex).ColString(18) = TextBox_ITEMUpper.Text
                DBObjName(DBIndex).ColString(19) = TextBox_ITEMScript.Text
                DBObjName(DBIndex).ColString(20) = TextBox_ITEMEquip_Script.Text
            ' Layout 21 puts Upper first at column 12, swaps Refine and View to 17 and 18, and
            ' adds the unequip script at 21.
            Case 21
                DBObjName(DBIndex).ColString(12) = TextBox_ITEMUpper.Text
                DBObjName(DBIndex).ColString(13) = TextBox_ITEMGender.Text
                DBObjName(DBIndex).ColString(14) = TextBox_ITEMLoc.Text
                DBObjName(DBIndex).ColString(15) = TextBox_ITEMwLV.Text
                DBObjName(DBIndex).ColString(16) = TextBox_ITEMeLV.Text
                DBObjName(DBIndex).ColString(17) = TextBox_ITEMRefine.Text
                DBObjName(DBIndex).ColString(18) = TextBox_ITEMView.Text
                DBObjName(DBIndex).ColString(19) = TextBox_ITEMScript.Text
                DBObjName(DBIndex).ColString(20) = TextBox_ITEMEquip_Script.Text
                DBObjName(DBIndex).ColString(21) = TextBox_ITEMUnequip_Script.Text
        End Select
        Exit Sub
INITerr:
        ' Fields copied before the error stay in the row; the message shows the row's raw text.
        Call MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "警告")
    End Sub

    '怪物窗口数据保存到缓存
    Private Sub TextBoxToMemory_Mob(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
        ' Copies the monster edit boxes into row DBIndex. MobStyle equals the highest column
        ' written: 56 fills columns 0 to 56 and 57 fills 0 to 57. Any other value writes only
        ' columns 0 to 2.
        On Error GoTo INITerr
        DBObjName(DBIndex).ColString(0) = TextBox_MOBID.Text
        DBObjName(DBIndex).ColString(1) = TextBox_MOBName.Text
        DBObjName(DBIndex).ColString(2) = TextBox_MOBKName.Text
        Select Case MobStyle
            ' In layout 56 the nine drops and the card drop take columns 29 to 48. MEXP, ExpPer
            ' and the three MVP pairs follow at 49 to 56.
            Case 56
                DBObjName(DBIndex).ColString(3) = TextBox_MOBLV.Text
                DBObjName(DBIndex).ColString(4) = TextBox_MOBHP.Text
                DBObjName(DBIndex).ColString(5) = TextBox_MOBSP.Text
                DBObjName(DBIndex).ColString(6) = TextBox_MOBEXP.Text
                DBObjName(DBIndex).ColString(7) = TextBox_MOBJEXP.Text
                DBObjName(DBIndex).ColString(8) = TextBox_MOBRange1.Text
                DBObjName(DBIndex).ColString(9) = TextBox_MOBATK1.Text
                DBObjName(DBIndex).ColString(10) = TextBox_MOBATK2.Text
                DBObjName(DBIndex).ColString(11) = TextBox_MOBDEF.Text
                DBObjName(DBIndex).ColString(12) = TextBox_MOBMDEF.Text
                DBObjName(DBIndex).ColString(13) = TextBox_MOBSTR.Text
                DBObjName(DBIndex).ColString(14) = TextBox_MOBAGI.Text
                DBObjName(DBIndex).ColString(15) = TextBox_MOBVIT.Text
                DBObjName(DBIndex).ColString(16) = TextBox_MOBINT.Text
                DBObjName(DBIndex).ColString(17) = TextBox_MOBDEX.Text
                DBObjName(DBIndex).ColString(18) = TextBox_MOBLUK.Text
                DBObjName(DBIndex).ColString(19) = TextBox_MOBRange2.Text
                DBObjName(DBIndex).ColString(20) = TextBox_MOBRange3.Text
                DBObjName(DBIndex).ColString(21) = TextBox_MOBScale.Text
                DBObjName(DBIndex).ColString(22) = TextBox_MOBRace.Text
                DBObjName(DBIndex).ColString(23) = TextBox_MOBElement.Text
                DBObjName(DBIndex).ColString(24) = TextBox_MOBMode.Text
                DBObjName(DBIndex).ColString(25) = TextBox_MOBSpeed.Text
                DBObjName(DBIndex).ColString(26) = TextBox_MOBADelay.Text
                DBObjName(DBIndex).ColString(27) = TextBox_MOBaMotion.Text
                DBObjName(DBIndex).ColString(28) = TextBox_MOBdMotion.Text
                DBObjName(DBIndex).ColString(29) = TextBox_MOBDrop1id.Text
                DBObjName(DBIndex).ColString(30) = TextBox_MOBDrop1per.Text
                DBObjName(DBIndex).ColString(31) = TextBox_MOBDrop2id.Text
                DBObjName(DBIndex).ColString(32) = TextBox_MOBDrop2per.Text
                DBObjName(DBIndex).ColString(33) = TextBox_MOBDrop3id.Text
                DBObjName(DBIndex).ColString(34) = TextBox_MOBDrop3per.Text
                DBObjName(DBIndex).ColString(35) = TextBox_MOBDrop4id.Text
                DBObjName(DBIndex).ColString(36) = TextBox_MOBDrop4per.Text
                DBObjName(DBIndex).ColString(37) = TextBox_MOBDrop5id.Text
                DBObjName(DBIndex).ColString(38) = TextBox_MOBDrop5per.Text
                DBObjName(DBIndex).ColString(39) = TextBox_MOBDrop6id.Text
                DBObjName(DBIndex).ColString(40) = TextBox_MOBDrop6per.Text
                DBObjName(DBIndex).ColString(41) = TextBox_MOBDrop7id.Text
                DBObjName(DBIndex).ColString(42) = TextBox_MOBDrop7per.Text
                DBObjName(DBIndex).ColString(43) = TextBox_MOBDrop8id.Text
                DBObjName(DBIndex).ColString(44) = TextBox_MOBDrop8per.Text
                DBObjName(DBIndex).ColString(45) = TextBox_MOBDrop9id.Text
                DBObjName(DBIndex).ColString(46) = TextBox_MOBDrop9per.Text
                DBObjName(DBIndex).ColString(47) = TextBox_MOBDropCardid.Text
                DBObjName(DBIndex).ColString(48) = TextBox_MOBDropCardper.Text
                DBObjName(DBIndex).ColString(49) = TextBox_MOBMEXP.Text
                DBObjName(DBIndex).ColString(50) = TextBox_MOBExpPer.Text
                DBObjName(DBIndex).ColString(51) = TextBox_MOBMVP1id.Text
                DBObjName(DBIndex).ColString(52) = TextBox_MOBMVP1per.Text
                DBObjName(DBIndex).ColString(53) = TextBox_MOBMVP2id.Text
                DBObjName(DBIndex).ColString(54) = TextBox_MOBMVP2per.Text
                DBObjName(DBIndex).ColString(55) = TextBox_MOBMVP3id.Text
                DBObjName(DBIndex).ColString(56) = TextBox_MOBMVP3per.Text
            ' Layout 57 adds IName at column 3, which moves every field up to dMotion one column
            ' higher. MEXP, ExpPer and the MVP pairs then take 30 to 37, ahead of the drops at 38
            ' to 57.
            Case 57
                DBObjName(DBIndex).ColString(3) = TextBox_MOBIName.Text
                DBObjName(DBIndex).ColString(4) = TextBox_MOBLV.Text
                DBObjName(DBIndex).ColString(5) = TextBox_MOBHP.Text
                DBObjName(DBIndex).ColString(6) = TextBox_MOBSP.Text
                DBObjName(DBIndex).ColString(7) = TextBox_MOBEXP.Text
                DBObjName(DBIndex).ColString(8) = TextBox_MOBJEXP.Text
                DBObjName(DBIndex).ColString(9) = TextBox_MOBRange1.Text
                DBObjName(DBIndex).ColString(10) = TextBox_MOBATK1.Text
                DBObjName(DBIndex).ColString(11) = TextBox_MOBATK2.Text
                DBObjName(DBIndex).ColString(12) = TextBox_MOBDEF.Text
                DBObjName(DBIndex).ColString(13) = TextBox_MOBMDEF.Text
                DBObjName(DBIndex).ColString(14) = TextBox_MOBSTR.Text
                DBObjName(DBIndex).ColString(15) = TextBox_MOBAGI.Text
                DBObjName(DBIndex).ColString(16) = TextBox_MOBVIT.Text
                DBObjName(DBIndex).ColString(17) = TextBox_MOBINT.Text
                DBObjName(DBIndex).ColString(18) = TextBox_MOBDEX.Text
                DBObjName(DBIndex).ColString(19) = TextBox_MOBLUK.Text
                DBObjName(DBIndex).ColString(20) = TextBox_MOBRange2.Text
                DBObjName(DBIndex).ColString(21) = TextBox_MOBRange3.Text
                DBObjName(DBIndex).ColString(22) = TextBox_MOBScale.Text
                DBObjName(DBIndex).ColString(23) = TextBox_MOBRace.Text
                DBObjName(DBIndex).ColString(24) = TextBox_MOBElement.Text
                DBObjName(DBIndex).ColString(25) = TextBox_MOBMode.Text
                DBObjName(DBIndex).ColString(26) = TextBox_MOBSpeed.Text
                DBObjName(DBIndex).ColString(27) = TextBox_MOBADelay.Text
                DBObjName(DBIndex).ColString(28) = TextBox_MOBaMotion.Text
                DBObjName(DBIndex).ColString(29) = TextBox_MOBdMotion.Text
                DBObjName(DBIndex).ColString(30) = TextBox_MOBMEXP.Text
                DBObjName(DBIndex).ColString(31) = TextBox_MOBExpPer.Text
                DBObjName(DBIndex).ColString(32) = TextBox_MOBMVP1id.Text
                DBObjName(DBIndex).ColString(33) = TextBox_MOBMVP1per.Text
                DBObjName(DBIndex).ColString(34) = TextBox_MOBMVP2id.Text
                DBObjName(DBIndex).ColString(35) = TextBox_MOBMVP2per.Text
                DBObjName(DBIndex).ColString(36) = TextBox_MOBMVP3id.Text
                DBObjName(DBIndex).ColString(37) = TextBox_MOBMVP3per.Text
                DBObjName(DBIndex).ColString(38) = TextBox_MOBDrop1id.Text
                DBObjName(DBIndex).ColString(39) = TextBox_MOBDrop1per.Text
                DBObjName(DBIndex).ColString(40) = TextBox_MOBDrop2id.Text
                DBObjName(DBIndex).ColString(41) = TextBox_MOBDrop2per.Text
                DBObjName(DBIndex).ColString(42) = TextBox_MOBDrop3id.Text
                DBObjName(DBIndex).ColString(43) = TextBox_MOBDrop3per.Text
                DBObjName(DBIndex).ColString(44) = TextBox_MOBDrop4id.Text
                DBObjName(DBIndex).ColString(45) = TextBox_MOBDrop4per.Text
                DBObjName(DBIndex).ColString(46) = TextBox_MOBDrop5id.Text
                DBObjName(DBIndex).ColString(47) = TextBox_MOBDrop5per.Text
                DBObjName(DBIndex).ColString(48) = TextBox_MOBDrop6id.Text
                DBObjName(DBIndex).ColString(49) = TextBox_MOBDrop6per.Text
                DBObjName(DBIndex).ColString(50) = TextBox_MOBDrop7id.Text
                DBObjName(DBIndex).ColString(51) = TextBox_MOBDrop7per.Text
                DBObjName(DBIndex).ColString(52) = TextBox_MOBDrop8id.Text
                DBObjName(DBIndex).ColString(53) = TextBox_MOBDrop8per.Text
                DBObjName(DBIndex).ColString(54) = TextBox_MOBDrop9id.Text
                DBObjName(DBIndex).ColString(55) = TextBox_MOBDrop9per.Text
                DBObjName(DBIndex).ColString(56) = TextBox_MOBDropCardid.Text
                DBObjName(DBIndex).ColString(57) = TextBox_MOBDropCardper.Text
        End Select
        Exit Sub
INITerr:
        ' Fields copied before the error stay in the row; the message shows the row's raw text.
        Call MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "警告")
    End Sub

End Class

' Edits the in-memory item, monster and monster-skill tables behind the editor form. Each kind has
' a main table (DBItem, DBMob, DBMobSk) and a secondary one (the same names ending in 2), and both
' are shown in one list box with the main rows first. Modify handlers copy the text boxes back
' into the row behind the selected entry. Delete handlers flag rows as gone and rebuild the list,
' and append handlers grow a table through DBAppend, fill the new row from the text boxes and
' rebuild the list. Every change raises a per-kind counter, which the save handlers reset after
' writing both tables through DBOutput.
Imports System.IO
Imports System.Text
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the 19 skill text boxes into columns 0 to 18 of row DBIndex, in the table's column
    ''' order. The row's ColString must hold at least 19 entries. Otherwise the error message shows
    ''' the row's RowString.
    ''' </summary>
    Private Sub TextBoxToMemory_MobSk(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
        ' Errors jump to Err_, so if ColString is too short, the columns written before the
        ' failing one keep their new values.
        On Error GoTo Err_

        DBObjName(DBIndex).ColString(0) = TextBox_MOBSKID.Text
        DBObjName(DBIndex).ColString(1) = TextBox_MOBSKinfo.Text
        DBObjName(DBIndex).ColString(2) = TextBox_MOBSKSTATE.Text
        DBObjName(DBIndex).ColString(3) = TextBox_MOBSKSKILL_ID.Text
        DBObjName(DBIndex).ColString(4) = TextBox_MOBSKSKILL_LV.Text
        DBObjName(DBIndex).ColString(5) = TextBox_MOBSKrate.Text
        DBObjName(DBIndex).ColString(6) = TextBox_MOBSKcasttime.Text
        DBObjName(DBIndex).ColString(7) = TextBox_MOBSKdelay.Text
        DBObjName(DBIndex).ColString(8) = TextBox_MOBSKcancelable.Text
        DBObjName(DBIndex).ColString(9) = TextBox_MOBSKtarget.Text
        DBObjName(DBIndex).ColString(10) = TextBox_MOBSKcondition_type.Text
        DBObjName(DBIndex).ColString(11) = TextBox_MOBSKcondition_value.Text
        DBObjName(DBIndex).ColString(12) = TextBox_MOBSKval1.Text
        DBObjName(DBIndex).ColString(13) = TextBox_MOBSKval2.Text
        DBObjName(DBIndex).ColString(14) = TextBox_MOBSKval3.Text
        DBObjName(DBIndex).ColString(15) = TextBox_MOBSKval4.Text
        DBObjName(DBIndex).ColString(16) = TextBox_MOBSKval5.Text
        DBObjName(DBIndex).ColString(17) = TextBox_MOBSKemotion.Text
        DBObjName(DBIndex).ColString(18) = TextBox_MOBSKtalk.Text

        Exit Sub
Err_:
        MsgBox(Err.Description & vbNewLine & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "警告")
    End Sub

    ''' <summary>
    ''' Writes the text boxes back into the row behind the selected list entry, then replaces that
    ''' entry's text in place so the list shows the new ID and name.
    ''' </summary>
    Private Sub Button_ITEMModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMModify.Click
        On Error GoTo Err_
        Dim ListText As String, PointTemp As Integer
        If ListBox_Item.Items.Count = 0 Then Exit Sub
        If ListBox_Item.SelectedItems.Count = 0 Then Exit Sub

        ' List positions are made 1-based and split between the tables. With PointItem.DBSum at
        ' 10, list index 12 gives PointTemp 13, which is above 10, so the row is
        ' PointItem2.PointIndex(3) in DBItem2. List index 4 gives PointItem.PointIndex(5) in
        ' DBItem.
        PointTemp = ListBox_Item.SelectedIndex + 1
        If PointTemp > PointItem.DBSum Then
            TextBoxToMemory_Item(DBItem2, PointItem2.PointIndex(PointTemp - PointItem.DBSum))
        Else
            TextBoxToMemory_Item(DBItem, PointItem.PointIndex(PointTemp))
        End If
        ' The slot suffix is added only when the slot box holds a number. ID 1201, name Knife and
        ' slot 3 give "1201|Knife[3]", while an empty slot box gives "1201|Knife".
        ListText = IIf(IsNumeric(TextBox_ITEMSlot.Text) = False, "", "[" & TextBox_ITEMSlot.Text & "]")
        ListText = TextBox_ITEMID.Text & "|" & TextBox_ITEMJName.Text & ListText

        PointTemp = ListBox_Item.SelectedIndex
        ' Clearing first leaves only the rewritten entry selected. The insert at the old position
        ' pushes the old entry to PointTemp + 1, where it is then removed.
        ListBox_Item.ClearSelected()
        ListBox_Item.Items.Insert(PointTemp, ListText)
        ListBox_Item.SelectedIndex = PointTemp
        ListBox_Item.Items.RemoveAt(PointTemp + 1)
        ' Counts changes since the last save; the save handler sets it back to 0.
        SaveItemSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    ''' <summary>
    ''' Same steps as the item modify handler, for the monster tables. The entry text is the ID and
    ''' the TextBox_MOBKName text, with no slot suffix.
    ''' </summary>
    Private Sub Button_MOBModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBModify.Click
        On Error GoTo Err_
        Dim ListText As String, PointTemp As Integer
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        If ListBox_Mob.SelectedItems.Count = 0 Then Exit Sub

        PointTemp = ListBox_Mob.SelectedIndex + 1
        If PointTemp > PointMob.DBSum Then
            TextBoxToMemory_Mob(DBMob2, PointMob2.PointIndex(PointTemp - PointMob.DBSum))
        Else
            TextBoxToMemory_Mob(DBMob, PointMob.PointIndex(PointTemp))
        End If
        ListText = TextBox_MOBID.Text & "|" & TextBox_MOBKName.Text

        PointTemp = ListBox_Mob.SelectedIndex
        ListBox_Mob.ClearSelected()
        ListBox_Mob.Items.Insert(PointTemp, ListText)
        ListBox_Mob.SelectedIndex = PointTemp
        ListBox_Mob.Items.RemoveAt(PointTemp + 1)
        SaveMobSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub
    ''' <summary>
    ''' Same steps for the monster-skill tables, writing through TextBoxToMemory_MobSk. The entry
    ''' text is the ID and the info box.
    ''' </summary>
    Private Sub Button_MOBSKModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBSKModify.Click
        On Error GoTo Err_

        Dim ListText As String, PointTemp As Integer
        If ListBox_MobSk.Items.Count = 0 Then Exit Sub
        If ListBox_MobSk.SelectedItems.Count = 0 Then Exit Sub

        PointTemp = ListBox_MobSk.SelectedIndex + 1
        If PointTemp > PointMobSk.DBSum Then
            TextBoxToMemory_MobSk(DBMobSk2, PointMobSk2.PointIndex(PointTemp - PointMobSk.DBSum))
        Else
            TextBoxToMemory_MobSk(DBMobSk, PointMobSk.PointIndex(PointTemp))
        End If
        ListText = TextBox_MOBSKID.Text & "|" & TextBox_MOBSKinfo.Text
        PointTemp = ListBox_MobSk.SelectedIndex
        ListBox_MobSk.ClearSelected()
        ListBox_MobSk.Items.Insert(PointTemp, ListText)
        ListBox_MobSk.SelectedIndex = PointTemp
        ListBox_MobSk.Items.RemoveAt(PointTemp + 1)
        SaveMobSkSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Deletes only by clearing RowExist, so the arrays keep their size. The PointIndex lookups
    ''' made inside the loop therefore stay valid for every selected entry.
    ''' </summary>
    Private Sub Button_ItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMDelete.Click
        On Error GoTo Err_

        Dim i As Integer, PointTemp As Integer
        If ListBox_Item.Items.Count = 0 Then Exit Sub
        If ListBox_Item.SelectedItems.Count = 0 Then Exit Sub

        ' Nothing changes unless the user answers Yes. The number in the question is the count of
        ' selected entries.
        If MsgBox("确定对所选择的" & ListBox_Item.SelectedItems.Count & "项数据进行删除？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
            Exit Sub
        End If

        For i = 0 To ListBox_Item.SelectedItems.Count - 1
            ' Each selected list index becomes a row of the main or the secondary table, split at
            ' PointItem.DBSum as in the modify handler.
            PointTemp = ListBox_Item.SelectedIndices(i) + 1
            If PointTemp > PointItem.DBSum Then
                PointTemp -= PointItem.DBSum
                DBItem2(PointItem2.PointIndex(PointTemp)).RowExist = False
            Else
                DBItem(PointItem.PointIndex(PointTemp)).RowExist = False
            End If
        Next
        MsgBox("操作完成!", MsgBoxStyle.Information, "提示")
        ' The list is rebuilt from both tables, main first, which keeps the main-then-secondary
        ' order that the index split depends on.
        ListBox_Item.Items.Clear()
        ViewItemList(DBItem, DBItemEx, PointItem)
        ViewItemList(DBItem2, DBItemEx2, PointItem2)
        SaveItemSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub
    ''' <summary>
    ''' Same flag-and-rebuild steps as the item delete handler, for the monster tables.
    ''' </summary>
    Private Sub Button_MOBDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBDelete.Click
        On Error GoTo Err_

        Dim i As Integer, PointTemp As Integer
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        If ListBox_Mob.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("确定对所选择的" & ListBox_Mob.SelectedItems.Count & "项数据进行删除？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub

        For i = 0 To ListBox_Mob.SelectedItems.Count - 1
            PointTemp = ListBox_Mob.SelectedIndices(i) + 1
            If PointTemp > PointMob.DBSum Then
                PointTemp -= PointMob.DBSum
                DBMob2(PointMob2.PointIndex(PointTemp)).RowExist = False
            Else
                DBMob(PointMob.PointIndex(PointTemp)).RowExist = False
            End If
        Next
        MsgBox("操作完成!", MsgBoxStyle.Information, "提示")
        ListBox_Mob.Items.Clear()
        ViewMobList(DBMob, DBMobEx, PointMob)
        ViewMobList(DBMob2, DBMobEx2, PointMob2)
        SaveMobSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub
    ''' <summary>
    ''' Same flag-and-rebuild steps as the item delete handler, for the monster-skill tables.
    ''' </summary>
    Private Sub Button_MobSkDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBSKDelete.Click
        On Error GoTo Err_

        Dim i As Integer, PointTemp As Integer
        If ListBox_MobSk.Items.Count = 0 Then Exit Sub
        If ListBox_MobSk.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("确定对所选择的" & ListBox_MobSk.SelectedItems.Count & "项数据进行删除？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub

        For i = 0 To ListBox_MobSk.SelectedItems.Count - 1
            PointTemp = ListBox_MobSk.SelectedIndices(i) + 1
            If PointTemp > PointMobSk.DBSum Then
                PointTemp -= PointMobSk.DBSum
                DBMobSk2(PointMobSk2.PointIndex(PointTemp)).RowExist = False
            Else
                DBMobSk(PointMobSk.PointIndex(PointTemp)).RowExist = False
            End If
        Next
        MsgBox("操作完成!", MsgBoxStyle.Information, "提示")
        ListBox_MobSk.Items.Clear()
        ViewMobSkList(DBMobSk, DBMobSkEx, PointMobSk)
        ViewMobSkList(DBMobSk2, DBMobSkEx2, PointMobSk2)
        SaveMobSkSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Adds one empty row at the end of a table: both row counters go up by one, the array grows to
    ''' the new DBRows, and that last slot gets RowExist True and DBStyle as its column count.
    ''' </summary>
    Private Sub DBAppend(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByVal DBStyle As Integer)
        On Error GoTo Err_

        DBObjEx.DBRows += 1
        DBObjEx.DBARows += 1
        ' The array is passed ByRef because ReDim Preserve gives the variable a new, larger array.
        ' The caller's variable has to receive it, or the new row would be lost.
        ReDim Preserve DBObjName(DBObjEx.DBRows)
        DBObjName(DBObjEx.DBRows).RowExist = True
        DBObjName(DBObjEx.DBRows).ColLength = DBStyle
        ' ColString(DBStyle) has indexes 0 to DBStyle, so DBStyle + 1 entries; with DBStyle 22
        ' that is 23 columns.
        ReDim DBObjName(DBObjEx.DBRows).ColString(DBStyle)
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    ''' <summary>
    ''' Adds a row to item_db or item_db2 as a copy of the fields on screen, with its first three
    ''' columns set to a placeholder. It then shifts the description slots, rebuilds the list and
    ''' selects the new entry.
    ''' </summary>
    Private Sub Button_ItemAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMAppend.Click
        On Error GoTo Err_

        Dim PointTemp As Integer, TempValue As Integer
        TempValue = 0
        ' TempValue holds which files exist: 1 for the main file, 2 for the secondary one, 3 for
        ' both. The user is asked only when both exist.
        If My.Computer.FileSystem.FileExists(DBItemEx.DBPath) Then TempValue = 1
        If My.Computer.FileSystem.FileExists(DBItemEx2.DBPath) Then TempValue += 2
        If TempValue = 0 Then
            MsgBox("未启用任何设置,请确保文件已经打开!", MsgBoxStyle.Information, "提示")
            Exit Sub
        ElseIf TempValue = 3 Then
            TempValue = MsgBox("按'YES'将数据添加到：'Item_db',按'NO'添加到：'Item_db2',或者取消操作！ ", MsgBoxStyle.YesNoCancel, "提示")
            If TempValue = MsgBoxResult.Cancel Then Exit Sub
        End If

        ' The Yes and No answers are mapped back onto 1 (main) and 2 (secondary). Cancel is
        ' handled where it is answered, as its value 2 is also the flag of the secondary file alone.
        If TempValue = MsgBoxResult.Yes Then
            TempValue = 1
        ElseIf TempValue = MsgBoxResult.No Then
            TempValue = 2
        End If

        ' TempValue is now 1 or 2; the value 2 (only the secondary file, or the answer No) takes
        ' the Else branch.
        If TempValue = 1 Then
            DBAppend(DBItem, DBItemEx, ItemStyle)
            ' The new row first takes every field from the text boxes. The placeholder then
            ' replaces columns 0 to 2, so those columns do not repeat the source entry's values.
            TextBoxToMemory_Item(DBItem, DBItemEx.DBRows)
            DBItem(DBItemEx.DBRows).ColString(0) = "～待定～"
            DBItem(DBItemEx.DBRows).ColString(1) = "～待定～"
            DBItem(DBItemEx.DBRows).ColString(2) = "～待定～"
        Else
            DBAppend(DBItem2, DBItemEx2, ItemStyle)
            TextBoxToMemory_Item(DBItem2, DBItemEx2.DBRows)
            DBItem2(DBItemEx2.DBRows).ColString(0) = "～待定～"
            DBItem2(DBItemEx2.DBRows).ColString(1) = "～待定～"
            DBItem2(DBItemEx2.DBRows).ColString(2) = "～待定～"
        End If
        ' The description slots follow the row numbers: they grow with the table, and a row added
        ' to item_db moves the item_db2 slots up by one.
        DBdescRows = DBItemEx.DBRows + DBItemEx2.DBRows
        ReDim Preserve DBdesc(DBdescRows)
        ' With 100 main and 20 secondary rows, a main append makes DBRows 101 and DBdescRows 121.
        ' Slots 101 to 120 move to 102 to 121, and slot 101 becomes "". Array.Copy handles the
        ' overlapping ranges. A secondary append needs no shift, because its slot is the one ReDim
        ' Preserve adds at the end.
        If TempValue = 1 Then Array.Copy(DBdesc, DBItemEx.DBRows, DBdesc, DBItemEx.DBRows + 1, DBItemEx2.DBRows) : DBdesc(DBItemEx.DBRows) = ""

        ListBox_Item.Items.Clear()
        ViewItemList(DBItem, DBItemEx, PointItem)
        ViewItemList(DBItem2, DBItemEx2, PointItem2)
        ' The rebuilt list leaves deleted rows out; the new row is the last entry of its table:
        ' the last main entry, or the last entry of the list, as secondary rows follow main ones.
        If TempValue = 1 Then PointTemp = PointItem.DBSum - 1 Else PointTemp = ListBox_Item.Items.Count - 1
        ' With PointItem.DBSum at 50 after the rebuild, a main append selects index 49. A
        ' secondary append selects the last index of the whole list.
        ListBox_Item.SelectedIndex = PointTemp
        SaveItemSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    ''' <summary>
    ''' Same file check, choice and steps as the item append, for mob_db and mob_db2. Mob rows have
    ''' no description slots to shift.
    ''' </summary>
    Private Sub Button_MOBAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBAppend.Click

        On Error GoTo Err_

        Dim PointTemp As Integer, TempValue As Integer
        TempValue = 0
        If My.Computer.FileSystem.FileExists(DBMobEx.DBPath) Then TempValue = 1
        If My.Computer.FileSystem.FileExists(DBMobEx2.DBPath) Then TempValue += 2
        If TempValue = 0 Then
            MsgBox("未启用任何设置,请确保文件已经打开!", MsgBoxStyle.Information, "提示")
            Exit Sub
        ElseIf TempValue = 3 Then
            TempValue = MsgBox("按'YES'将数据添加到：'mob_db',按'NO'添加到：'mob_db2',或者取消操作！ ", MsgBoxStyle.YesNoCancel, "提示")
            If TempValue = MsgBoxResult.Cancel Then Exit Sub
        End If

        If TempValue = MsgBoxResult.Yes Then
            TempValue = 1
        ElseIf TempValue = MsgBoxResult.No Then
            TempValue = 2
        End If

        If TempValue = 1 Then
            DBAppend(DBMob, DBMobEx, MobStyle)
            TextBoxToMemory_Mob(DBMob, DBMobEx.DBRows)
            DBMob(DBMobEx.DBRows).ColString(0) = "～待定～"
            DBMob(DBMobEx.DBRows).ColString(1) = "～待定～"
            DBMob(DBMobEx.DBRows).ColString(2) = "～待定～"
            ' Only when MobStyle is 57 is column 3 also set to the placeholder.
            If MobStyle = 57 Then
                DBMob(DBMobEx.DBRows).ColString(3) = "～待定～"
            End If
        Else
            DBAppend(DBMob2, DBMobEx2, MobStyle)
            TextBoxToMemory_Mob(DBMob2, DBMobEx2.DBRows)
            DBMob2(DBMobEx2.DBRows).ColString(0) = "～待定～"
            DBMob2(DBMobEx2.DBRows).ColString(1) = "～待定～"
            DBMob2(DBMobEx2.DBRows).ColString(2) = "～待定～"
            If MobStyle = 57 Then
                DBMob2(DBMobEx2.DBRows).ColString(3) = "～待定～"
            End If
        End If

        ListBox_Mob.Items.Clear()
        ViewMobList(DBMob, DBMobEx, PointMob)
        ViewMobList(DBMob2, DBMobEx2, PointMob2)
        If TempValue = 1 Then PointTemp = PointMob.DBSum - 1 Else PointTemp = ListBox_Mob.Items.Count - 1
        ListBox_Mob.SelectedIndex = PointTemp
        SaveMobSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    ''' <summary>
    ''' Same file check, choice and steps as the item append, for the two monster-skill tables,
    ''' writing through TextBoxToMemory_MobSk.
    ''' </summary>
    Private Sub Button_MOBSkAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBSKAppend.Click
        On Error GoTo Err_

        Dim PointTemp As Integer, TempValue As Integer
        TempValue = 0
        If My.Computer.FileSystem.FileExists(DBMobSkEx.DBPath) Then TempValue = 1
        If My.Computer.FileSystem.FileExists(DBMobSkEx2.DBPath) Then TempValue += 2
        If TempValue = 0 Then
            MsgBox("未启用任何设置,请确保文件已经打开!", MsgBoxStyle.Information, "提示")
            Exit Sub
        ElseIf TempValue = 3 Then
            TempValue = MsgBox("按'YES'将数据添加到：'mob_skill_db',按'NO'添加到：'mob_Skill_db2',或者取消操作！ ", MsgBoxStyle.YesNoCancel, "提示")
            If TempValue = MsgBoxResult.Cancel Then Exit Sub
        End If

        If TempValue = MsgBoxResult.Yes Then
            TempValue = 1
        ElseIf TempValue = MsgBoxResult.No Then
            TempValue = 2
        End If

        If TempValue = 1 Then
            DBAppend(DBMobSk, DBMobSkEx, MobskStyle)
            TextBoxToMemory_MobSk(DBMobSk, DBMobSkEx.DBRows)
            DBMobSk(DBMobSkEx.DBRows).ColString(0) = "～待定～"
            DBMobSk(DBMobSkEx.DBRows).ColString(1) = "～待定～"
            DBMobSk(DBMobSkEx.DBRows).ColString(2) = "～待定～"
        Else
            DBAppend(DBMobSk2, DBMobSkEx2, MobskStyle)
            TextBoxToMemory_MobSk(DBMobSk2, DBMobSkEx2.DBRows)
            DBMobSk2(DBMobSkEx2.DBRows).ColString(0) = "～待定～"
            DBMobSk2(DBMobSkEx2.DBRows).ColString(1) = "～待定～"
            DBMobSk2(DBMobSkEx2.DBRows).ColString(2) = "～待定～"
        End If

        ListBox_MobSk.Items.Clear()
        ViewMobSkList(DBMobSk, DBMobSkEx, PointMobSk)
        ViewMobSkList(DBMobSk2, DBMobSkEx2, PointMobSk2)
        If TempValue = 1 Then PointTemp = PointMobSk.DBSum - 1 Else PointTemp = ListBox_MobSk.Items.Count - 1
        ListBox_MobSk.SelectedIndex = PointTemp
        SaveMobSkSum += 1
        Exit Sub
Err_:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' On Error Resume Next lets the second DBOutput run even if the first one raises an error. The
    ''' counter is set to 0 in either case.
    ''' </summary>
    Private Sub Button_ItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMSave.Click
        On Error Resume Next
        DBOutput(DBItem, DBItemEx, ItemStyle)
        DBOutput(DBItem2, DBItemEx2, ItemStyle)
        SaveItemSum = 0
    End Sub
    ''' <summary>
    ''' Same two writes and counter reset for the monster tables.
    ''' </summary>
    Private Sub Button_MOBSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBSave.Click
        On Error Resume Next
        DBOutput(DBMob, DBMobEx, MobStyle)
        DBOutput(DBMob2, DBMobEx2, MobStyle)
        SaveMobSum = 0
    End Sub
    ''' <summary>
    ''' Same two writes and counter reset for the monster-skill tables.
    ''' </summary>
    Private Sub Button_MobSKSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MOBSKSave.Click
        On Error Resume Next
        DBOutput(DBMobSk, DBMobSkEx, MobskStyle)
        DBOutput(DBMobSk2, DBMobSkEx2, MobskStyle)
        SaveMobSkSum = 0
    End Sub

    ''' <summary>
    ''' e.Location is relative to the text box, and Show takes a point relative to the control it is
    ''' given, so the menu opens where the click landed.
    ''' </summary>
    Private Sub TextBox_ITEMType_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMType.MouseClick
        ContextMenuStrip_ITEMType.Show(TextBox_ITEMType, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the refine box.
    ''' </summary>
    Private Sub TextBox_ITEMRefine_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMRefine.MouseClick
        ContextMenuStrip_ITEMRefine.Show(TextBox_ITEMRefine, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the gender box.
    ''' </summary>
    Private Sub TextBox_ITEMGender_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMGender.MouseClick
        ContextMenuStrip_ITEMGender.Show(TextBox_ITEMGender, e.Location)
    End Sub

    ''' <summary>
    ''' Same pattern for the monster scale box.
    ''' </summary>
    Private Sub TextBox_MOBScale_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBScale.MouseClick
        ContextMenuStrip_MOBScale.Show(TextBox_MOBScale, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the monster race box.
    ''' </summary>
    Private Sub TextBox_MOBRace_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBRace.MouseClick
        ContextMenuStrip_MOBRace.Show(TextBox_MOBRace, e.Location)
    End Sub


    ''' <summary>
    ''' Same pattern for the monster-skill state box.
    ''' </summary>
    Private Sub TextBox_MOBSKSTATE_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBSKSTATE.MouseClick
        ContextMenuStrip_MOBSKSTATE.Show(TextBox_MOBSKSTATE, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the monster-skill target box.
    ''' </summary>
    Private Sub TextBox_MOBSKtarget_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBSKtarget.MouseClick
        ContextMenuStrip_MOBSKtarget.Show(TextBox_MOBSKtarget, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the monster-skill cancelable box.
    ''' </summary>
    Private Sub TextBox_MOBSKcancelable_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBSKcancelable.MouseClick
        ContextMenuStrip_MOBSKcancelable.Show(TextBox_MOBSKcancelable, e.Location)
    End Sub
    ''' <summary>
    ''' Same pattern for the monster-skill condition type box.
    ''' </summary>
    Private Sub TextBox_MOBSKcondition_type_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBSKcondition_type.MouseClick
        ContextMenuStrip_MOBSKcondition_type.Show(TextBox_MOBSKcondition_type, e.Location)
    End Sub


    ''' <summary>
    ''' Shared by the edit and filter boxes of all three tabs, so hovering over any of them makes
    ''' its whole value ready to overtype.
    ''' </summary>
    Private Sub TextBoxS_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    TextBox_DropObject.MouseHover,
    TextBox_ITEMView.MouseHover,
    TextBox_ITEMRefine.MouseHover,
    TextBox_ITEMeLV.MouseHover,
    TextBox_ITEMwLV.MouseHover,
    TextBox_ITEMLoc.MouseHover,
    TextBox_ITEMGender.MouseHover,
    TextBox_ITEMUpper.MouseHover,
    TextBox_ITEMJob.MouseHover,
    TextBox_ITEMSlot.MouseHover,
    TextBox_ITEMRange.MouseHover,
    TextBox_ITEMJName.MouseHover,
    TextBox_ITEMEName.MouseHover,
    TextBox_ITEMUnequip_Script.MouseHover,
    TextBox_ITEMEquip_Script.MouseHover,
    TextBox_ITEMScript.MouseHover,
    TextBox_ITEMDEF.MouseHover,
    TextBox_ITEMATK.MouseHover,
    TextBox_ITEMWeight.MouseHover,
    TextBox_ITEMSell.MouseHover,
    TextBox_ITEMPrice.MouseHover,
    TextBox_ITEMType.MouseHover,
    TextBox_ITEMID.MouseHover,
    TextBox_ITEMFilter.MouseHover,
    TextBox_ITEMObject.MouseHover,
    TextBox_MOBDropCardper.MouseHover,
    TextBox_MOBDrop9per.MouseHover,
    TextBox_MOBDrop8per.MouseHover,
    TextBox_MOBDrop3per.MouseHover,
    TextBox_MOBDrop4per.MouseHover,
    TextBox_MOBDrop7per.MouseHover,
    TextBox_MOBDrop2per.MouseHover,
    TextBox_MOBDrop5per.MouseHover,
    TextBox_MOBDrop6per.MouseHover,
    TextBox_MOBDrop1per.MouseHover,
    TextBox_MOBDropCardid.MouseHover,
    TextBox_MOBDrop9id.MouseHover,
    TextBox_MOBDrop8id.MouseHover,
    TextBox_MOBDrop3id.MouseHover,
    TextBox_MOBDrop4id.MouseHover,
    TextBox_MOBDrop7id.MouseHover,
    TextBox_MOBDrop2id.MouseHover,
    TextBox_MOBDrop5id.MouseHover,
    TextBox_MOBDrop6id.MouseHover,
    TextBox_MOBDrop1id.MouseHover,
    TextBox_MOBExpPer.MouseHover,
    TextBox_MOBMEXP.MouseHover,
    TextBox_MOBMVP3per.MouseHover,
    TextBox_MOBMVP2per.MouseHover,
    TextBox_MOBMVP1per.MouseHover,
    TextBox_MOBMVP3id.MouseHover,
    TextBox_MOBMVP2id.MouseHover,
    TextBox_MOBMVP1id.MouseHover,
    TextBox_MOBFilter.MouseHover,
    TextBox_MOBRace.MouseHover,
    TextBox_MOBScale.MouseHover,
    TextBox_MOBMode.MouseHover,
    TextBox_MOBElement.MouseHover,
    TextBox_MOBRange3.MouseHover,
    TextBox_MOBdMotion.MouseHover,
    TextBox_MOBaMotion.MouseHover,
    TextBox_MOBLUK.MouseHover,
    TextBox_MOBADelay.MouseHover,
    TextBox_MOBSpeed.MouseHover,
    TextBox_MOBDEX.MouseHover,
    TextBox_MOBINT.MouseHover,
    TextBox_MOBVIT.MouseHover,
    TextBox_MOBAGI.MouseHover,
    TextBox_MOBSTR.MouseHover,
    TextBox_MOBRange2.MouseHover,
    TextBox_MOBIName.MouseHover,
    TextBox_MOBKName.MouseHover,
    TextBox_MOBName.MouseHover,
    TextBox_MOBMDEF.MouseHover,
    TextBox_MOBDEF.MouseHover,
    TextBox_MOBATK1.MouseHover,
    TextBox_MOBATK2.MouseHover,
    TextBox_MOBRange1.MouseHover,
    TextBox_MOBJEXP.MouseHover,
    TextBox_MOBEXP.MouseHover,
    TextBox_MOBSP.MouseHover,
    TextBox_MOBHP.MouseHover,
    TextBox_MOBLV.MouseHover,
    TextBox_MOBID.MouseHover,
    TextBox_MOBSKFilter.MouseHover,
    TextBox_MOBSKval3.MouseHover,
    TextBox_MOBSKval5.MouseHover,
    TextBox_MOBSKval2.MouseHover,
    TextBox_MOBSKcondition_value.MouseHover,
    TextBox_MOBSKdelay.MouseHover,
    TextBox_MOBSKSKILL_LV.MouseHover,
    TextBox_MOBSKrate.MouseHover,
    TextBox_MOBSKval4.MouseHover,
    TextBox_MOBSKval1.MouseHover,
    TextBox_MOBSKcasttime.MouseHover,
    TextBox_MOBSKSKILL_ID.MouseHover,
    TextBox_MOBSKcancelable.MouseHover,
    TextBox_MOBSKSTATE.MouseHover,
    TextBox_MOBSKcondition_type.MouseHover,
    TextBox_MOBSKtarget.MouseHover,
    TextBox_MOBSKinfo.MouseHover,
    TextBox_MOBSKID.MouseHover,
    TextBox_MOBSKemotion.MouseHover

        ' Select gives the box focus and SelectAll highlights its text, so typing after a hover
        ' replaces the whole value. The cast works because every control in the Handles list is a
        ' TextBox.
        CType(sender, TextBox).Select()
        CType(sender, TextBox).SelectAll()


    End Sub

    ''' <summary>
    ''' Writes one line per live item row, main table first and then the secondary one, to a text
    ''' file the user picks. Each line is column 0 and column 2 joined by '#', with a slot suffix
    ''' and a closing '#'.
    ''' </summary>
    Private Sub OutPutidnum2itemdisplaynametable(ByVal AddNameComments As Boolean)
        On Error GoTo Err_

        Dim DataLog As System.IO.StreamWriter
        Dim i As Integer, j As Integer, SlotText As String

        With SaveFileDialog
            .Title = "保存"
            ' The preset name is only the default. After ShowDialog, FileName holds the path the
            ' user chose.
            .FileName = "idnum2itemdisplaynametable.txt"
            ' Cancelling exits before any file is opened.
            If (.ShowDialog = DialogResult.Cancel) Then Exit Sub

            ' The second argument False overwrites an existing file instead of appending to it.
            ' The text is written with Encoding.Default.
            DataLog = My.Computer.FileSystem.OpenTextFileWriter(.FileName, False, System.Text.Encoding.Default)
        End With
        '输出内容到本文输出流
        For i = 1 To DBItemEx.DBRows
            ' Rows flagged as deleted, and rows whose column count differs from ItemStyle, are
            ' skipped. The loop runs from 1 to DBRows, as the tables are used from index 1 up.
            If DBItem(i).RowExist = True AndAlso DBItem(i).ColLength = ItemStyle Then
                ' Val reads the leading number of column 10 and gives 0 for text that does not
                ' start with one. Columns "1201", "Knife" and "3" give "1201#Knife[3S]#", while
                ' "0" or an empty column gives "1201#Knife#".
                j = Val(DBItem(i).ColString(10))
                SlotText = IIf(j > 0, "[" & j & "S]", "")
                DataLog.WriteLine(DBItem(i).ColString(0) & "#" & DBItem(i).ColString(2) & SlotText & "#")
            End If
        Next
        ' The secondary table follows with the same filter and line format, so its lines come
        ' after all main-table lines.
        For i = 1 To DBItemEx2.DBRows
            If DBItem2(i).RowExist = True AndAlso DBItem2(i).ColLength = ItemStyle Then
                j = Val(DBItem2(i).ColString(10))
                SlotText = IIf(j > 0, "[" & j & "S]", "")
                DataLog.WriteLine(DBItem2(i).ColString(0) & "#" & DBItem2(i).ColString(2) & SlotText & "#")
            End If
        Next

        ' Disposing the writer flushes the buffered lines and closes the file.
        DataLog.Dispose()
        Exit Sub
Err_:
        ' Any failure while choosing, opening or writing the file ends here with the error text.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub
End Class

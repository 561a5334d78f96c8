' Connects the item, monster and monster-skill list boxes to their edit fields, and lets the user
' jump between an item, the monsters that drop it, and a monster's drop slots. Each list box shows
' the entries from the first table followed by those from the second. A pointer structure maps
' each 1-based list position back to a table row, and its DBSum marks where the second table's
' entries begin. Clicking a drop-slot name box records the slot in MobItemIndex and switches to
' the item list. Double-clicking an item then writes that item's id back into the recorded slot.
' SchItemList fills the item list and the first pointer structure together, so their positions
' stay in step.
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Second step of slot filling: MobItemIndex must already hold a slot number from
    ''' TextBox_MOBDrop1Name_MouseClick, otherwise nothing is written.
    ''' </summary>
    Private Sub ListBox_Item_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Item.MouseDoubleClick
        On Error GoTo errh
        If ListBox_Item.Items.Count = 0 Then Exit Sub
        If ListBox_Item.SelectedItems.Count = 0 Then Exit Sub

        ' MobItemIndex stays at zero or below until a name box has been clicked, so a plain
        ' double-click while browsing items is ignored.
        If MobItemIndex <= 0 Then Exit Sub

        ' SelectedIndex is 0-based but PointIndex is 1-based. For example, with PointItem.DBSum =
        ' 5, selecting index 6 gives TMPIndex 7, which is past the first table, so the row comes
        ' from PointItem2.PointIndex(2).
        Dim TMPIndex As Integer = ListBox_Item.SelectedIndex + 1
        Dim TMPItemId As String
        If TMPIndex > PointItem.DBSum Then
            GroupBox_ITEMList.Text = "道具列表|item_db2"
            TMPItemId = DBItem2(PointItem2.PointIndex(TMPIndex - PointItem.DBSum)).ColString(0)
        Else
            GroupBox_ITEMList.Text = "道具列表|item_db"
            TMPItemId = DBItem(PointItem.PointIndex(TMPIndex)).ColString(0)
        End If
        ' Slots 1 to 9 are normal drops, 10 is the card and 11 to 13 are MVP rewards. These are
        ' the same numbers that the name boxes carry in their Tag. Writing the id raises
        ' TextChanged, which fills in the matching name box.
        Select Case MobItemIndex
            Case 1
                TextBox_MOBDrop1id.Text = TMPItemId
            Case 2
                TextBox_MOBDrop2id.Text = TMPItemId
            Case 3
                TextBox_MOBDrop3id.Text = TMPItemId
            Case 4
                TextBox_MOBDrop4id.Text = TMPItemId
            Case 5
                TextBox_MOBDrop5id.Text = TMPItemId
            Case 6
                TextBox_MOBDrop6id.Text = TMPItemId
            Case 7
                TextBox_MOBDrop7id.Text = TMPItemId
            Case 8
                TextBox_MOBDrop8id.Text = TMPItemId
            Case 9
                TextBox_MOBDrop9id.Text = TMPItemId
            Case 10
                TextBox_MOBDropCardid.Text = TMPItemId
            Case 11
                TextBox_MOBMVP1id.Text = TMPItemId
            Case 12
                TextBox_MOBMVP2id.Text = TMPItemId
            Case 13
                TextBox_MOBMVP3id.Text = TMPItemId
        End Select
        ' Passes Button_MOB to the view-switch handler so the editor returns to the monster data
        ' with the filled slot visible.
        Button_ITEM_Click(Button_MOB, e)
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub

    ''' <summary>
    ''' Shows the selected item in the edit fields and its description text, then lists every
    ''' monster in either monster table that drops it.
    ''' </summary>
    Private Sub ListBox_Item_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Item.SelectedIndexChanged
        On Error GoTo errh
        If ListBox_Item.Items.Count = 0 Then Exit Sub
        If ListBox_Item.SelectedItems.Count = 0 Then Exit Sub

        '关闭道具辅助表
        FrmITEMJob.Visible = False
        FrmITEMLoc.Visible = False
        FrmITEMUpper.Visible = False
        FrmITEMUpper2.Visible = False

        Dim TMPIndex As Integer = ListBox_Item.SelectedIndex + 1
        Dim TMPItemId As String
        If TMPIndex > PointItem.DBSum Then
            GroupBox_ITEMList.Text = "道具列表|item_db2"
            MemoryToTextBox_Item(DBItem2, PointItem2.PointIndex(TMPIndex - PointItem.DBSum))
            ' DBdesc holds the descriptions for the first item table's rows first, then the second
            ' table's rows. A second-table row is therefore offset by DBItemEx.DBRows. PointDesc
            ' is kept at form level for later use.
            PointDesc = PointItem2.PointIndex(TMPIndex - PointItem.DBSum) + DBItemEx.DBRows
            RichTextBox_itemdesctable.Text = DBdesc(PointDesc)
            TMPItemId = DBItem2(PointItem2.PointIndex(TMPIndex - PointItem.DBSum)).ColString(0)
        Else
            GroupBox_ITEMList.Text = "道具列表|item_db"
            MemoryToTextBox_Item(DBItem, PointItem.PointIndex(TMPIndex))
            PointDesc = PointItem.PointIndex(TMPIndex)
            RichTextBox_itemdesctable.Text = DBdesc(PointDesc)
            TMPItemId = DBItem(PointItem.PointIndex(TMPIndex)).ColString(0)
        End If

        ' The drop list is cleared once and then appended to twice, so its entries from the first
        ' monster table come before those from the second. This matches the split that
        ' ListBox_ItemDrop_MouseDoubleClick expects through PointItemDrop.DBSum.
        ListBox_ItemDrop.Items.Clear()
        ViewDropList(DBMob, DBMobEx, PointItemDrop, PointDropPer, TMPItemId)
        ViewDropList(DBMob2, DBMobEx2, PointItemDrop2, PointDropPer2, TMPItemId)
        Exit Sub

errh:     '发生错误时执行的动作
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub

    ''' <summary>
    ''' Switches to the selected monster's skills: the skill filter is set to its first option with
    ''' the monster id as the key.
    ''' </summary>
    Private Sub ListBox_Mob_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Mob.MouseDoubleClick
        On Error GoTo errh
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        If ListBox_Mob.SelectedItems.Count = 0 Then Exit Sub

        Dim TMPIndex As Integer = ListBox_Mob.SelectedIndex + 1
        Dim TMPItemId As String
        If TMPIndex > PointMob.DBSum Then
            GroupBox_MOBList.Text = "魔物列表|mob_db2"
            TMPItemId = DBMob2(PointMob2.PointIndex(TMPIndex - PointMob.DBSum)).ColString(0)
        Else
            GroupBox_MOBList.Text = "魔物列表|mob_db"
            TMPItemId = DBMob(PointMob.PointIndex(TMPIndex)).ColString(0)
        End If

        ' The filter mode is set before the key text, so the id is matched under the first filter
        ' option.
        ComboBox_MOBSKFilter.SelectedIndex = 0
        TextBox_MOBSKFilter.Text = TMPItemId
        ' If no skill entries are listed after the filter change, the view stays where it is.
        ' Otherwise the first skill is selected and the skill view is shown.
        If ListBox_MobSk.Items.Count = 0 Then Exit Sub
        ListBox_MobSk.SelectedIndex = 0
        Button_ITEM_Click(Button_MOBSK, e)
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox(Err.Description, vbExclamation, "提示")
    End Sub

    ''' <summary>
    ''' Loads the selected monster into the edit fields. SchMobPath then receives the monster id
    ''' from column 0 of the same row.
    ''' </summary>
    Private Sub ListBox_Mob_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Mob.SelectedIndexChanged
        On Error GoTo errh
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        If ListBox_Mob.SelectedItems.Count = 0 Then Exit Sub


        Dim TMPIndex As Integer = ListBox_Mob.SelectedIndex + 1
        If TMPIndex > PointMob.DBSum Then
            GroupBox_MOBList.Text = "魔物列表|mob_db2"
            MemoryToTextBox_Mob(DBMob2, PointMob2.PointIndex(TMPIndex - PointMob.DBSum))
            SchMobPath(DBMob2(PointMob2.PointIndex(TMPIndex - PointMob.DBSum)).ColString(0))
        Else
            GroupBox_MOBList.Text = "魔物列表|mob_db"
            MemoryToTextBox_Mob(DBMob, PointMob.PointIndex(TMPIndex))
            SchMobPath(DBMob(PointMob.PointIndex(TMPIndex)).ColString(0))
        End If
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub

    ''' <summary>
    ''' Maps the list position to a skill table row the same way as the item and monster lists, with
    ''' PointMobSk.DBSum as the boundary between the two tables.
    ''' </summary>
    Private Sub ListBox_MobSk_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_MobSk.SelectedIndexChanged
        On Error GoTo errh
        If ListBox_MobSk.Items.Count = 0 Then Exit Sub
        If ListBox_MobSk.SelectedItems.Count = 0 Then Exit Sub

        Dim TMPIndex As Integer = ListBox_MobSk.SelectedIndex + 1
        If TMPIndex > PointMobSk.DBSum Then
            GroupBox_MobSkList.Text = "魔物技能列表|mob_skill_db2"
            MemoryToTextBox_MobSk(DBMobSk2, PointMobSk2.PointIndex(TMPIndex - PointMobSk.DBSum))
        Else
            GroupBox_MobSkList.Text = "魔物技能列表|mob_skill_db"
            MemoryToTextBox_MobSk(DBMobSk, PointMobSk.PointIndex(TMPIndex))
        End If
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox("错误信息：" & vbCrLf & Err.Description, vbInformation, "提示")
    End Sub


    ''' <summary>
    ''' One handler for all 13 drop-slot id boxes. It refreshes the read-only name box paired with
    ''' whichever id box changed.
    ''' </summary>
    Private Sub TextBox_MOBDrop1id_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MOBDrop1id.TextChanged, TextBox_MOBDrop2id.TextChanged, TextBox_MOBDrop3id.TextChanged, TextBox_MOBDrop4id.TextChanged, TextBox_MOBDrop5id.TextChanged, TextBox_MOBDrop6id.TextChanged, TextBox_MOBDrop7id.TextChanged, TextBox_MOBDrop8id.TextChanged, TextBox_MOBDrop9id.TextChanged, TextBox_MOBDropCardid.TextChanged, TextBox_MOBMVP1id.TextChanged, TextBox_MOBMVP2id.TextChanged, TextBox_MOBMVP3id.TextChanged
        On Error GoTo errh
        ' The name is cleared first, so an id that is non-numeric or not found leaves the name box
        ' empty.
        Select Case CType(sender, TextBox).Name
            Case TextBox_MOBDrop1id.Name
                TextBox_MOBDrop1Name.Text = ""
            Case TextBox_MOBDrop2id.Name
                TextBox_MOBDrop2Name.Text = ""
            Case TextBox_MOBDrop3id.Name
                TextBox_MOBDrop3Name.Text = ""
            Case TextBox_MOBDrop4id.Name
                TextBox_MOBDrop4Name.Text = ""
            Case TextBox_MOBDrop5id.Name
                TextBox_MOBDrop5Name.Text = ""
            Case TextBox_MOBDrop6id.Name
                TextBox_MOBDrop6Name.Text = ""
            Case TextBox_MOBDrop7id.Name
                TextBox_MOBDrop7Name.Text = ""
            Case TextBox_MOBDrop8id.Name
                TextBox_MOBDrop8Name.Text = ""
            Case TextBox_MOBDrop9id.Name
                TextBox_MOBDrop9Name.Text = ""
            Case TextBox_MOBDropCardid.Name
                TextBox_MOBDropCardName.Text = ""
            Case TextBox_MOBMVP1id.Name
                TextBox_MOBMVP1Name.Text = ""
            Case TextBox_MOBMVP2id.Name
                TextBox_MOBMVP2Name.Text = ""
            Case TextBox_MOBMVP3id.Name
                TextBox_MOBMVP3Name.Text = ""
        End Select

        ' Non-numeric text stops here. CInt then strips formatting, so "0501" becomes the string
        ' "501" before comparison, because StrKey is a String. A value too large for Integer
        ' raises an error that goes to errh.
        Dim StrKey As String = CType(sender, TextBox).Text
        If Not IsNumeric(StrKey) Then Exit Sub
        StrKey = CInt(StrKey)

        Dim i As Integer
        ' The first item table is searched before the second. The first row with the id wins and
        ' the handler returns, so a duplicate id in the second table is never shown. Only rows
        ' whose ColLength equals ItemStyle are considered.
        For i = 1 To DBItemEx.DBRows
            If DBItem(i).RowExist = True AndAlso DBItem(i).ColLength = ItemStyle Then
                If DBItem(i).ColString(0) = StrKey Then
                    ' StrKey is reused here for the slot suffix: column 10 becomes "[n]" when
                    ' numeric, otherwise it is left out. For example, name "Apple" with column 10
                    ' "0" shows "Apple[0]".
                    StrKey = IIf(IsNumeric(DBItem(i).ColString(10)) = False, "", "[" & DBItem(i).ColString(10) & "]")
                    Select Case CType(sender, TextBox).Name
                        Case TextBox_MOBDrop1id.Name
                            TextBox_MOBDrop1Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop2id.Name
                            TextBox_MOBDrop2Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop3id.Name
                            TextBox_MOBDrop3Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop4id.Name
                            TextBox_MOBDrop4Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop5id.Name
                            TextBox_MOBDrop5Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop6id.Name
                            TextBox_MOBDrop6Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop7id.Name
                            TextBox_MOBDrop7Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop8id.Name
                            TextBox_MOBDrop8Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop9id.Name
                            TextBox_MOBDrop9Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBDropCardid.Name
                            TextBox_MOBDropCardName.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP1id.Name
                            TextBox_MOBMVP1Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP2id.Name
                            TextBox_MOBMVP2Name.Text = DBItem(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP3id.Name
                            TextBox_MOBMVP3Name.Text = DBItem(i).ColString(2) & StrKey
                    End Select
                    Exit Sub
                End If
            End If
        Next
        ' Reached only when no row in the first table matched. It applies the same name and slot
        ' formatting to the second table.
        For i = 1 To DBItemEx2.DBRows
            If DBItem2(i).RowExist = True AndAlso DBItem2(i).ColLength = ItemStyle Then
                If DBItem2(i).ColString(0) = StrKey Then
                    StrKey = IIf(IsNumeric(DBItem2(i).ColString(10)) = False, "", "[" & DBItem2(i).ColString(10) & "]")
                    Select Case CType(sender, TextBox).Name
                        Case TextBox_MOBDrop1id.Name
                            TextBox_MOBDrop1Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop2id.Name
                            TextBox_MOBDrop2Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop3id.Name
                            TextBox_MOBDrop3Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop4id.Name
                            TextBox_MOBDrop4Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop5id.Name
                            TextBox_MOBDrop5Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop6id.Name
                            TextBox_MOBDrop6Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop7id.Name
                            TextBox_MOBDrop7Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop8id.Name
                            TextBox_MOBDrop8Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDrop9id.Name
                            TextBox_MOBDrop9Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBDropCardid.Name
                            TextBox_MOBDropCardName.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP1id.Name
                            TextBox_MOBMVP1Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP2id.Name
                            TextBox_MOBMVP2Name.Text = DBItem2(i).ColString(2) & StrKey
                        Case TextBox_MOBMVP3id.Name
                            TextBox_MOBMVP3Name.Text = DBItem2(i).ColString(2) & StrKey
                    End Select
                    Exit Sub
                End If
            End If
        Next
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox(Err.Description, vbExclamation, "提示")
    End Sub

    ''' <summary>
    ''' Jumps from a drop entry to that monster in the monster list and selects it, which loads its
    ''' fields through ListBox_Mob_SelectedIndexChanged.
    ''' </summary>
    Private Sub ListBox_ItemDrop_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_ItemDrop.MouseDoubleClick
        On Error GoTo errh
        If ListBox_ItemDrop.Items.Count = 0 Then Exit Sub
        If ListBox_ItemDrop.SelectedItems.Count = 0 Then Exit Sub

        ' A filtered monster list has fewer entries than the total existing rows (DBARows) of both
        ' tables. In that case it is rebuilt unfiltered, so the target monster is sure to have a
        ' position.
        If (DBMobEx.DBARows + DBMobEx2.DBARows) > ListBox_Mob.Items.Count Then
            ListBox_Mob.Items.Clear()
            ViewMobList(DBMob, DBMobEx, PointMob)
            ViewMobList(DBMob2, DBMobEx2, PointMob2)
        End If
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        ' The selection is cleared first so that setting SelectedIndex below always raises a
        ' change, even if the same position was selected before.
        ListBox_Mob.ClearSelected()
        Button_ITEM_Click(Button_MOB, e)  '跳转到魔物数据库
        Dim i, MobRow As Integer

        ' PointItemDrop holds monster table rows, not list positions. The monster list is
        ' therefore searched for the position whose PointIndex equals that row.
        Dim TMPIndex As Integer = ListBox_ItemDrop.SelectedIndex + 1
        If TMPIndex > PointItemDrop.DBSum Then
            MobRow = PointItemDrop2.PointIndex(TMPIndex - PointItemDrop.DBSum)
            For i = 1 To PointMob2.DBSum
                If PointMob2.PointIndex(i) = MobRow Then
                    ' Second-table monsters follow the first table's PointMob.DBSum entries. For
                    ' example, with DBSum 100 and a match at i = 3, the list index is 3 + 100 - 1
                    ' = 102.
                    ListBox_Mob.SelectedIndex = i + PointMob.DBSum - 1
                    ListBox_Mob.TopIndex = ListBox_Mob.SelectedIndex
                    Exit For
                End If
            Next
        Else
            MobRow = PointItemDrop.PointIndex(TMPIndex)
            For i = 1 To PointMob.DBSum
                If PointMob.PointIndex(i) = MobRow Then
                    ListBox_Mob.SelectedIndex = i - 1
                    ListBox_Mob.TopIndex = ListBox_Mob.SelectedIndex
                    Exit For
                End If
            Next
        End If
        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox(Err.Description, vbExclamation, "提示")
    End Sub

    ''' <summary>
    ''' First step of slot filling. The clicked name box's Tag gives the slot number, 1 to 13. The
    ''' item list is then shown with the slot's current item selected, ready for a double-click in
    ''' ListBox_Item_MouseDoubleClick.
    ''' </summary>
    Private Sub TextBox_MOBDrop1Name_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBDrop1Name.MouseClick, TextBox_MOBDrop2Name.MouseClick, TextBox_MOBDrop3Name.MouseClick, TextBox_MOBDrop4Name.MouseClick, TextBox_MOBDrop5Name.MouseClick, TextBox_MOBDrop6Name.MouseClick, TextBox_MOBDrop7Name.MouseClick, TextBox_MOBDrop8Name.MouseClick, TextBox_MOBDrop9Name.MouseClick, TextBox_MOBDropCardName.MouseClick, TextBox_MOBMVP1Name.MouseClick, TextBox_MOBMVP2Name.MouseClick, TextBox_MOBMVP3Name.MouseClick
        On Error GoTo errh
        If ListBox_Mob.Items.Count = 0 Then Exit Sub
        ' As with the monster list, a filtered item list is rebuilt in full so that any item id
        ' can be found.
        If (DBItemEx.DBARows + DBItemEx2.DBARows) > ListBox_Item.Items.Count Then
            ListBox_Item.Items.Clear()
            ViewItemList(DBItem, DBItemEx, PointItem)
            ViewItemList(DBItem2, DBItemEx2, PointItem2)
        End If

        If ListBox_Item.Items.Count = 0 Then Exit Sub

        ' Tag is converted implicitly to Integer. A name box without a numeric Tag raises an error
        ' here and goes to errh before the tab switch.
        MobItemIndex = CType(sender, TextBox).Tag

        Dim TMPItemId As String = ""
        Select Case MobItemIndex
            Case 1
                TMPItemId = TextBox_MOBDrop1id.Text
            Case 2
                TMPItemId = TextBox_MOBDrop2id.Text
            Case 3
                TMPItemId = TextBox_MOBDrop3id.Text
            Case 4
                TMPItemId = TextBox_MOBDrop4id.Text
            Case 5
                TMPItemId = TextBox_MOBDrop5id.Text
            Case 6
                TMPItemId = TextBox_MOBDrop6id.Text
            Case 7
                TMPItemId = TextBox_MOBDrop7id.Text
            Case 8
                TMPItemId = TextBox_MOBDrop8id.Text
            Case 9
                TMPItemId = TextBox_MOBDrop9id.Text
            Case 10
                TMPItemId = TextBox_MOBDropCardid.Text
            Case 11
                TMPItemId = TextBox_MOBMVP1id.Text
            Case 12
                TMPItemId = TextBox_MOBMVP2id.Text
            Case 13
                TMPItemId = TextBox_MOBMVP3id.Text
        End Select

        ' The tab switches and the selection is cleared even when the slot holds no valid id, so
        ' an empty slot opens the item list with nothing selected.
        TabControl_Editor.SelectTab("TabPage_ITEM")
        ListBox_Item.ClearSelected()

        ' The id text is compared as typed, against column 0 of each row pointed to by the list.
        ' The first table is searched first, and its positions map directly to i - 1.
        If Not IsNumeric(TMPItemId) Then Exit Sub

        Dim i As Integer
        For i = 1 To PointItem.DBSum
            If DBItem(PointItem.PointIndex(i)).ColString(0) = TMPItemId Then
                ListBox_Item.SelectedIndex = i - 1
                ListBox_Item.TopIndex = ListBox_Item.SelectedIndex
                Exit Sub
            End If
        Next
        ' Positions for second-table items are shifted past the first table's PointItem.DBSum
        ' entries, as in the monster list.
        For i = 1 To PointItem2.DBSum
            If DBItem2(PointItem2.PointIndex(i)).ColString(0) = TMPItemId Then
                ListBox_Item.SelectedIndex = i + PointItem.DBSum - 1
                ListBox_Item.TopIndex = ListBox_Item.SelectedIndex
                Exit Sub
            End If
        Next

        Exit Sub
errh:     '发生错误时执行的动作
        MsgBox(Err.Description, vbExclamation, "提示")
    End Sub

    ''' <summary>
    ''' Appends the item rows of one table that pass the current filter to ListBox_Item, and records
    ''' each row number in PointDB in the same order. Position n of this table's block therefore
    ''' maps to PointDB.PointIndex(n).
    ''' </summary>
    Private Sub SchItemList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
        On Error GoTo errh
        ' Resets to a one-element array. Index 0 is never used and DBSum is 0, so an empty result
        ' still leaves a valid array.
        PointDB.PointIndex = Nothing
        PointDB.DBSum = 0
        ReDim PointDB.PointIndex(PointDB.DBSum)
        Dim i, intTmp As Integer
        Dim SlotText As String
        Dim KeyName As String

        ' The filter mode is the number in the first two characters of the combo text. For
        ' example, text starting "03" gives column 3. A non-numeric prefix raises an error and
        ' goes to errh.
        Dim SchFilter As Integer = CInt(Microsoft.VisualBasic.Left(ComboBox_ITEMFilter.Text, 2))
        KeyName = UCase(TextBox_ITEMFilter.Text)

        ' Mode 0 is a free-text search. Modes 3 and 18 to 21 are a substring search in that
        ' column. Any other mode treats both the column and the key as bit flags.
        Select Case SchFilter
            Case 0
                For i = 1 To DBObjEx.DBRows
                    ' The id, column 1 and column 2 are joined before searching. Both sides are
                    ' uppercased, so the match ignores case. An empty key always matches because
                    ' InStr returns 1.
                    If DBObjName(i).RowExist = True AndAlso DBObjName(i).ColLength = ItemStyle AndAlso InStr(UCase(DBObjName(i).ColString(0) & DBObjName(i).ColString(1) & DBObjName(i).ColString(2)), KeyName) > 0 Then

                        SlotText = IIf(IsNumeric(DBObjName(i).ColString(10)) = False, "", "[" & DBObjName(i).ColString(10) & "]")
                        ListBox_Item.Items.Add(DBObjName(i).ColString(0) & "|" & DBObjName(i).ColString(2) & SlotText)
                        PointDB.DBSum += 1
                        ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                        PointDB.PointIndex(PointDB.DBSum) = i
                    End If
                Next
            ' Same entry format as mode 0, but only the chosen column is searched.
            Case 3, 18 To 21
                For i = 1 To DBObjEx.DBRows
                    If DBObjName(i).RowExist = True AndAlso DBObjName(i).ColLength = ItemStyle AndAlso InStr(UCase(DBObjName(i).ColString(SchFilter)), KeyName) > 0 Then
                        SlotText = IIf(IsNumeric(DBObjName(i).ColString(10)) = False, "", "[" & DBObjName(i).ColString(10) & "]")
                        ListBox_Item.Items.Add(DBObjName(i).ColString(0) & "|" & DBObjName(i).ColString(2) & SlotText)
                        PointDB.DBSum += 1
                        ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                        PointDB.PointIndex(PointDB.DBSum) = i
                    End If
                Next
            ' Matches rows where every bit set in the key is also set in the column. For example,
            ' key 6 with column value 14 gives 14 And 6 = 6, a match; column value 4 gives 4 And 6
            ' = 4, no match.
            Case Else
                For i = 1 To DBObjEx.DBRows
                    If DBObjName(i).RowExist = True AndAlso DBObjName(i).ColLength = ItemStyle Then
                        ' An empty or non-numeric key, or a column value that cannot convert,
                        ' raises an error here. The handler then reports that row's text.
                        intTmp = CLng(DBObjName(i).ColString(SchFilter)) And CLng(KeyName)
                        If intTmp = KeyName Then
                            SlotText = IIf(IsNumeric(DBObjName(i).ColString(10)) = False, "", "[" & DBObjName(i).ColString(10) & "]")
                            ListBox_Item.Items.Add(DBObjName(i).ColString(0) & "|" & DBObjName(i).ColString(2) & SlotText)
                            PointDB.DBSum += 1
                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                            PointDB.PointIndex(PointDB.DBSum) = i
                        End If
                    End If
                Next
        End Select
        Exit Sub
errh:     '发生错误时执行的动作
        ' i still holds the row being processed when the error happened, so the message shows that
        ' row's raw text.
        MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(i).RowString, vbExclamation, "提示")
    End Sub

End Class

' Fills the editor's item, monster and monster-skill list boxes and edit boxes from in-memory row
' arrays, and rewrites monster drop rates. Each list method walks rows 1 to DBObjEx.DBRows and
' keeps only existing rows whose ColLength equals the active style value (ItemStyle, MobStyle or
' MobskStyle). For each kept row it appends a line to a list box and stores the row number in a
' DBPoint, so the n-th added entry's row is PointIndex(n). The MemoryToTextBox methods take such a
' row number and copy its columns into text boxes, placing them by the same style value. Every
' method traps errors with On Error and shows the message together with the text of the row being
' handled.
Option Strict Off
Option Explicit On

Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

#Region "刷新下拉物品列表"
	''' <summary>
	''' Lists every drop slot, in any monster row of the active layout, whose item id equals SCHID.
	''' Each match appends "monster id|monster name&lt;Tab&gt;掉率：rate" to ListBox_ItemDrop. Under
	''' the same counter n it stores the row number in PointDropItem.PointIndex(n) and the rate's
	''' column number in PointDropPer.PointIndex(n), so together they locate the exact rate cell.
	''' Entries are appended to whatever ListBox_ItemDrop already holds.
	''' </summary>
	Private Sub ViewDropList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDropItem As DBPoint, ByRef PointDropPer As DBPoint, ByVal SCHID As String)
		On Error GoTo ErrorHandle
        Dim Index As Integer
		Dim DropIndex As Integer
		Dim i As Integer

        ' Both pointers are emptied first so no row or column numbers from an earlier search
        ' survive.
        PointDropItem.PointIndex = Nothing
        PointDropPer.PointIndex = Nothing


        ' DropIndex counts matches and is raised before each store, so the first match lands in
        ' slot 1.
        DropIndex = 0 '下拉物品列表
        PointDropItem.DBSum = 0
        PointDropPer.DBSum = 0
		' Resizing to one element leaves only the unused slot 0, so a search with no match ends
		' with DBSum 0 and no real entries.
		ReDim PointDropItem.PointIndex(DropIndex)
		ReDim PointDropPer.PointIndex(DropIndex)

        ' MobStyle picks the column layout; a value other than 56 or 57 matches no case, so
        ' nothing is listed and both DBSum stay 0.
        Select Case MobStyle
            Case 56
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                ' Rows whose ColLength differs from the active layout are skipped,
                                ' so the drop columns below are only read from rows of that
                                ' layout.
                                If .ColLength = MobStyle Then
                                    ' In the 56 layout, item ids sit at the odd columns 29, 31,
                                    ' ..., 47 (ten slots), each rate in the next column, 30 to 48.
                                    ' Columns 49 and 50 are not an id/rate pair, so a second loop
                                    ' picks up from 51.
                                    For i = 29 To 47 Step 2
                                        If .ColString(i) = SCHID Then
                                            With ListBox_ItemDrop
                                                ' Example: a row with column 0 = 1002, a name in
                                                ' column 2, SCHID in column 33 and 500 in column 34
                                                ' adds "1002|name<Tab>掉率：500".
                                                .Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2) & vbTab & "掉率：" & DBObjName(Index).ColString(i + 1))
                                            End With
                                            DropIndex = DropIndex + 1
                                            ' Both arrays grow by one element per match, keeping
                                            ' PointDropItem and PointDropPer the same length and
                                            ' aligned by slot.
                                            ReDim Preserve PointDropItem.PointIndex(DropIndex)
                                            PointDropItem.PointIndex(DropIndex) = Index
                                            ReDim Preserve PointDropPer.PointIndex(DropIndex)
                                            ' The column number i + 1 is stored, not the rate
                                            ' value itself; a match at column 33 records 34.
                                            PointDropPer.PointIndex(DropIndex) = i + 1
                                        End If
                                    Next i
                                    ' The remaining three pairs of the 56 layout are at columns
                                    ' 51/52, 53/54 and 55/56. A row that names SCHID in several
                                    ' slots yields one entry per slot.
                                    For i = 51 To 55 Step 2
                                        If .ColString(i) = SCHID Then
                                            With ListBox_ItemDrop
                                                .Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2) & vbTab & "掉率：" & DBObjName(Index).ColString(i + 1))
                                            End With
                                            DropIndex = DropIndex + 1
                                            ReDim Preserve PointDropItem.PointIndex(DropIndex)
                                            PointDropItem.PointIndex(DropIndex) = Index
                                            ReDim Preserve PointDropPer.PointIndex(DropIndex)
                                            PointDropPer.PointIndex(DropIndex) = i + 1
                                        End If
                                    Next i
                                End If
                            End If
                        End With
                    Next Index
                End With
            Case 57
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                If .ColLength = MobStyle Then
                                    ' In the 57 layout all thirteen id columns 32, 34, ..., 56 are
                                    ' contiguous, each with its rate in the next column (33 to
                                    ' 57), so a single loop covers them.
                                    For i = 32 To 56 Step 2
                                        If .ColString(i) = SCHID Then
                                            With ListBox_ItemDrop
                                                .Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2) & vbTab & "掉率：" & DBObjName(Index).ColString(i + 1))
                                            End With
                                            DropIndex = DropIndex + 1
                                            ReDim Preserve PointDropItem.PointIndex(DropIndex)
                                            PointDropItem.PointIndex(DropIndex) = Index
                                            ReDim Preserve PointDropPer.PointIndex(DropIndex)
                                            PointDropPer.PointIndex(DropIndex) = i + 1
                                        End If
                                    Next i
                                End If
                            End If
                        End With
                    Next Index
                End With
        End Select


        ' DBSum is written only after the scan because DropIndex is a local counter; the error
        ' handler repeats these two assignments so the pointers still count the entries added
        ' before a failure.
        PointDropItem.DBSum = DropIndex
        PointDropPer.DBSum = DropIndex
        
		Exit Sub
ErrorHandle: 
		' RowString of the row at Index is appended to show which data line was being read when
		' the error occurred.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")
		PointDropItem.DBSum = DropIndex
        PointDropPer.DBSum = DropIndex
		
	End Sub
#End Region
	
#Region "依次设置掉率"
	''' <summary>
	''' Overwrites, with SETPER, the rate column beside every drop slot that holds SCHID in every
	''' monster row of the active layout. It scans the same column ranges as ViewDropList but needs
	''' no pointers and changes all matching slots in one pass. If no slot matches, no row changes.
	''' SETPER is stored as given, with no numeric check.
	''' </summary>
	Private Sub SetDropPer(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByVal SCHID As String, ByVal SETPER As String)
		On Error GoTo ErrorHandle
		Dim Index As Integer
		Dim i As Integer

        ' With MobStyle other than 56 or 57 no case matches and nothing is written.
        Select Case MobStyle
            Case 56
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                If .ColLength = MobStyle Then
                                    For i = 29 To 47 Step 2
                                        If .ColString(i) = SCHID Then
                                            ' The rate always sits right after its id, so an id
                                            ' found at column 35 sets column 36.
                                            .ColString(i + 1) = SETPER
                                        End If
                                    Next i
                                    ' The three pairs at columns 51 to 56 are handled here,
                                    ' skipping columns 49 and 50, which are not drop pairs.
                                    For i = 51 To 55 Step 2
                                        If .ColString(i) = SCHID Then
                                            .ColString(i + 1) = SETPER
                                        End If
                                    Next i
                                End If
                            End If
                        End With
                    Next Index
                End With
            Case 57
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                If .ColLength = MobStyle Then
                                    ' In the 57 layout, ids at 32 to 56 cover every slot; an id
                                    ' found at column 40 sets column 41.
                                    For i = 32 To 56 Step 2
                                        If .ColString(i) = SCHID Then
                                            .ColString(i + 1) = SETPER
                                        End If
                                    Next i
                                End If
                            End If
                        End With
                    Next Index
                End With
        End Select

		Exit Sub
ErrorHandle: 
		' Rows already changed before an error keep their new rate; processing stops at the
		' failing row.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")
	End Sub
#End Region
	
#Region "刷新怪物掉落列表"
	''' <summary>
	''' Lists each monster row of the active layout that drops SCHID in any slot, appending
	''' "id|name" to ListBox_Mob and the row number to PointDB.PointIndex(DBSum). Unlike
	''' ViewDropList, a monster appears at most once however many slots name the item, and no rate
	''' column is recorded. DBSum rises with each entry, so it already counts the entries made if an
	''' error stops the scan.
	''' </summary>
	Private Sub ViewDropMob(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint, ByVal SCHID As String)
		On Error GoTo ErrorHandle
		
        Dim Index As Integer
        Dim i As Integer
        Dim FoundIT As Boolean

        ' The old pointer array is dropped, then resized to one element so real entries start at
        ' slot 1.
        PointDB.PointIndex = Nothing

        PointDB.DBSum = 0
		ReDim PointDB.PointIndex(PointDB.DBSum)
        Select Case MobStyle
            Case 56
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                If .ColLength = MobStyle Then
                                    ' FoundIT is reset for each row, so a hit among the ten
                                    ' ordinary slots suppresses the scan of the three slots at 51
                                    ' to 55 for that row only.
                                    FoundIT = False
                                    For i = 29 To 47 Step 2
                                        If .ColString(i) = SCHID Then
                                            ListBox_Mob.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2))
                                            PointDB.DBSum = PointDB.DBSum + 1
                                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)

                                            PointDB.PointIndex(PointDB.DBSum) = Index

                                            FoundIT = True
                                            ' Leaving the loop at the first hit keeps a single
                                            ' entry per monster.
                                            Exit For
                                        End If
                                    Next i
                                    If FoundIT = False Then
                                        For i = 51 To 55 Step 2
                                            If .ColString(i) = SCHID Then
                                                ListBox_Mob.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2))
                                                PointDB.DBSum = PointDB.DBSum + 1
                                                ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                                PointDB.PointIndex(PointDB.DBSum) = Index
                                                Exit For
                                            End If
                                        Next i
                                    End If
                                End If
                            End If
                        End With
                    Next Index
                End With
            Case 57
                With DBObjEx
                    For Index = 1 To .DBRows
                        With DBObjName(Index)
                            If .RowExist Then
                                If .ColLength = MobStyle Then
                                    ' No flag is needed here because one loop covers all thirteen
                                    ' slots, and Exit For alone stops at the first hit.
                                    For i = 32 To 56 Step 2
                                        If .ColString(i) = SCHID Then
                                            ListBox_Mob.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2))
                                            PointDB.DBSum = PointDB.DBSum + 1
                                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                                            PointDB.PointIndex(PointDB.DBSum) = Index
                                            Exit For
                                        End If
                                    Next i
                                End If
                            End If
                        End With
                    Next Index
                End With
        End Select

		Exit Sub
ErrorHandle: 
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
#End Region
	
	''' <summary>
	''' Lists every existing row whose ColLength equals ItemStyle as "id|name", plus the value of
	''' column 10 in brackets when it is numeric. Each entry is mapped to its row through
	''' PointDB.PointIndex(1 to DBSum). No content filter applies; every row of the right length is
	''' listed.
	''' </summary>
	Private Sub ViewItemList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
		On Error GoTo ErrorHandle
		Dim Index As Integer
        Dim SlotText As String

        PointDB.PointIndex = Nothing

        PointDB.DBSum = 0
		' The single slot 0 stays unused, so DBSum doubles as the count of listed rows.
		ReDim PointDB.PointIndex(PointDB.DBSum)
		With DBObjEx
			For Index = 1 To .DBRows
				With DBObjName(Index)
                    If .RowExist Then
                        If .ColLength = ItemStyle Then
                            ' Example: column 10 = "3" gives "id|name[3]"; an empty or non-numeric
                            ' value adds nothing after the name.
                            If IsNumeric(DBObjName(Index).ColString(10)) Then 'num<ItemSlot>
                                SlotText = "[" & DBObjName(Index).ColString(10) & "]"
                            Else
                                SlotText = ""
                            End If
                            ListBox_Item.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2) & SlotText)
                            PointDB.DBSum = PointDB.DBSum + 1
                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                            PointDB.PointIndex(PointDB.DBSum) = Index
                        End If
                    End If

				End With
			Next Index
		End With
		
		Exit Sub
ErrorHandle: 
		' Index identifies the failing row; because DBSum is raised with each entry, the pointer
		' already covers the rows listed before it.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
	
	''' <summary>
	''' Lists monster rows whose ColLength equals MobStyle as columns 0 and 2, following the same
	''' pattern as ViewItemList. No Select Case is needed because both the 56 and the 57 layout read
	''' id and name from those columns.
	''' </summary>
	Private Sub ViewMobList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
		On Error GoTo ErrorHandle
		Dim Index As Integer
        PointDB.PointIndex = Nothing
        PointDB.DBSum = 0
		ReDim PointDB.PointIndex(PointDB.DBSum)
		With DBObjEx
			For Index = 1 To .DBRows
                With DBObjName(Index)
                    If .RowExist Then
                        ' Unlike the drop searches, any MobStyle value works here: rows are kept
                        ' only by length, with no layout case.
                        If .ColLength = MobStyle Then
                            ListBox_Mob.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(2))
                            PointDB.DBSum = PointDB.DBSum + 1
                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                            PointDB.PointIndex(PointDB.DBSum) = Index
                        End If
                    End If
                End With
			Next Index
		End With
		
		Exit Sub
ErrorHandle: 
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
    ''' <summary>
    ''' Lists monster-skill rows whose ColLength equals MobskStyle, showing columns 0 and 1 (not 2
    ''' as the item and monster lists do), and fills PointDB the same way.
    ''' </summary>
    Private Sub ViewMobSkList(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByRef PointDB As DBPoint)
        On Error GoTo ErrorHandle
        Dim Index As Integer
        PointDB.PointIndex = Nothing
        PointDB.DBSum = 0
        ReDim PointDB.PointIndex(PointDB.DBSum)
        With DBObjEx
            For Index = 1 To .DBRows
                With DBObjName(Index)
                    If .RowExist Then
                        If .ColLength = MobskStyle Then
                            ListBox_MobSk.Items.Add(DBObjName(Index).ColString(0) & "|" & DBObjName(Index).ColString(1))
                            PointDB.DBSum = PointDB.DBSum + 1
                            ReDim Preserve PointDB.PointIndex(PointDB.DBSum)
                            PointDB.PointIndex(PointDB.DBSum) = Index
                        End If
                    End If
                End With
            Next Index
        End With

        Exit Sub
ErrorHandle:
        ' Entries added before the failure stay in ListBox_MobSk and are already counted in DBSum.
        MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(Index).RowString, MsgBoxStyle.Exclamation, "提示")

    End Sub
		
	''' <summary>
	''' Copies row DBIndex into the item edit boxes. Columns 0 to 11 have the same position in every
	''' layout, so they are assigned before ItemStyle is examined; the remaining columns depend on
	''' it.
	''' </summary>
	Private Sub MemoryToTextBox_Item(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
		On Error GoTo ErrorHandle
		
		TextBox_ITEMID.Text = DBObjName(DBIndex).ColString(0)
		TextBox_ITEMEName.Text = DBObjName(DBIndex).ColString(1)
		TextBox_ITEMJName.Text = DBObjName(DBIndex).ColString(2)
		TextBox_ITEMType.Text = DBObjName(DBIndex).ColString(3)
		TextBox_ITEMPrice.Text = DBObjName(DBIndex).ColString(4)
		TextBox_ITEMSell.Text = DBObjName(DBIndex).ColString(5)
		TextBox_ITEMWeight.Text = DBObjName(DBIndex).ColString(6)
		TextBox_ITEMATK.Text = DBObjName(DBIndex).ColString(7)
		TextBox_ITEMDEF.Text = DBObjName(DBIndex).ColString(8)
		TextBox_ITEMRange.Text = DBObjName(DBIndex).ColString(9)
		TextBox_ITEMSlot.Text = DBObjName(DBIndex).ColString(10)
		TextBox_ITEMJob.Text = DBObjName(DBIndex).ColString(11)
		
        ' Layout 19 has no Upper or Unequip_Script column. Layout 20 inserts Upper at 18 ahead of
        ' the two scripts. Layout 21 puts Upper at 12, shifting Gender, Loc, wLV and eLV up by
        ' one, places View after Refine at 18, and adds Unequip_Script at 21. Boxes a case does
        ' not assign, or all of these boxes for any other ItemStyle, keep their previous text.
        Select Case ItemStyle
            Case 19
                TextBox_ITEMGender.Text = DBObjName(DBIndex).ColString(12)
                TextBox_ITEMLoc.Text = DBObjName(DBIndex).ColString(13)
                TextBox_ITEMwLV.Text = DBObjName(DBIndex).ColString(14)
                TextBox_ITEMeLV.Text = DBObjName(DBIndex).ColString(15)
                TextBox_ITEMView.Text = DBObjName(DBIndex).ColString(16)
                TextBox_ITEMRefine.Text = DBObjName(DBIndex).ColString(17)
                TextBox_ITEMScript.Text = DBObjName(DBIndex).ColString(18)
                TextBox_ITEMEquip_Script.Text = DBObjName(DBIndex).ColString(19)
            Case 20
                TextBox_ITEMGender.Text = DBObjName(DBIndex).ColString(12)
                TextBox_ITEMLoc.Text = DBObjName(DBIndex).ColString(13)
                TextBox_ITEMwLV.Text = DBObjName(DBIndex).ColString(14)
                TextBox_ITEMeLV.Text = DBObjName(DBIndex).ColString(15)
                TextBox_ITEMView.Text = DBObjName(DBIndex).ColString(16)
                TextBox_ITEMRefine.Text = DBObjName(DBIndex).ColString(17)
                TextBox_ITEMUpper.Text = DBObjName(DBIndex).ColString(18)
                TextBox_ITEMScript.Text = DBObjName(DBIndex).ColString(19)
                TextBox_ITEMEquip_Script.Text = DBObjName(DBIndex).ColString(20)
            ' The highest column read in each case equals the style value: 19, 20 or 21.
            Case 21
                TextBox_ITEMUpper.Text = DBObjName(DBIndex).ColString(12)
                TextBox_ITEMGender.Text = DBObjName(DBIndex).ColString(13)
                TextBox_ITEMLoc.Text = DBObjName(DBIndex).ColString(14)
                TextBox_ITEMwLV.Text = DBObjName(DBIndex).ColString(15)
                TextBox_ITEMeLV.Text = DBObjName(DBIndex).ColString(16)
                TextBox_ITEMRefine.Text = DBObjName(DBIndex).ColString(17)
                TextBox_ITEMView.Text = DBObjName(DBIndex).ColString(18)
                TextBox_ITEMScript.Text = DBObjName(DBIndex).ColString(19)
                TextBox_ITEMEquip_Script.Text = DBObjName(DBIndex).ColString(20)
                TextBox_ITEMUnequip_Script.Text = DBObjName(DBIndex).ColString(21)
        End Select
		
		
		Exit Sub
ErrorHandle: 
		' Boxes assigned before the error show the new row while later ones still show whatever
		' they held before.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
	
	''' <summary>
	''' Copies monster row DBIndex into the edit boxes. Columns 0 to 2 are fixed and the rest follow
	''' MobStyle. The 57 layout has an extra name column at 3, so most stats shift by one. It also
	''' places the MEXP, ExpPer and MVP columns (30 to 37) ahead of the ordinary drops (38 to 57),
	''' the same positions ViewDropList and SetDropPer scan.
	''' </summary>
	Private Sub MemoryToTextBox_Mob(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
		On Error GoTo ErrorHandle
		
		TextBox_MOBID.Text = DBObjName(DBIndex).ColString(0)
		TextBox_MOBName.Text = DBObjName(DBIndex).ColString(1)
		TextBox_MOBKName.Text = DBObjName(DBIndex).ColString(2)
		

        ' In the 56 layout stats run from 3 to 28, drops from 29 to 48, MEXP and ExpPer sit at 49
        ' and 50, and the MVP pairs at 51 to 56. TextBox_MOBIName is not assigned and keeps its
        ' previous text.
        Select Case MobStyle
            Case 56
                TextBox_MOBLV.Text = DBObjName(DBIndex).ColString(3)
                TextBox_MOBHP.Text = DBObjName(DBIndex).ColString(4)
                TextBox_MOBSP.Text = DBObjName(DBIndex).ColString(5)
                TextBox_MOBEXP.Text = DBObjName(DBIndex).ColString(6)
                TextBox_MOBJEXP.Text = DBObjName(DBIndex).ColString(7)
                TextBox_MOBRange1.Text = DBObjName(DBIndex).ColString(8)
                TextBox_MOBATK1.Text = DBObjName(DBIndex).ColString(9)
                TextBox_MOBATK2.Text = DBObjName(DBIndex).ColString(10)
                TextBox_MOBDEF.Text = DBObjName(DBIndex).ColString(11)
                TextBox_MOBMDEF.Text = DBObjName(DBIndex).ColString(12)
                TextBox_MOBSTR.Text = DBObjName(DBIndex).ColString(13)
                TextBox_MOBAGI.Text = DBObjName(DBIndex).ColString(14)
                TextBox_MOBVIT.Text = DBObjName(DBIndex).ColString(15)
                TextBox_MOBINT.Text = DBObjName(DBIndex).ColString(16)
                TextBox_MOBDEX.Text = DBObjName(DBIndex).ColString(17)
                TextBox_MOBLUK.Text = DBObjName(DBIndex).ColString(18)
                TextBox_MOBRange2.Text = DBObjName(DBIndex).ColString(19)
                TextBox_MOBRange3.Text = DBObjName(DBIndex).ColString(20)
                TextBox_MOBScale.Text = DBObjName(DBIndex).ColString(21)
                TextBox_MOBRace.Text = DBObjName(DBIndex).ColString(22)
                TextBox_MOBElement.Text = DBObjName(DBIndex).ColString(23)
                TextBox_MOBMode.Text = DBObjName(DBIndex).ColString(24)
                TextBox_MOBSpeed.Text = DBObjName(DBIndex).ColString(25)
                TextBox_MOBADelay.Text = DBObjName(DBIndex).ColString(26)
                TextBox_MOBaMotion.Text = DBObjName(DBIndex).ColString(27)
                TextBox_MOBdMotion.Text = DBObjName(DBIndex).ColString(28)
                TextBox_MOBDrop1id.Text = DBObjName(DBIndex).ColString(29)
                TextBox_MOBDrop1per.Text = DBObjName(DBIndex).ColString(30)
                TextBox_MOBDrop2id.Text = DBObjName(DBIndex).ColString(31)
                TextBox_MOBDrop2per.Text = DBObjName(DBIndex).ColString(32)
                TextBox_MOBDrop3id.Text = DBObjName(DBIndex).ColString(33)
                TextBox_MOBDrop3per.Text = DBObjName(DBIndex).ColString(34)
                TextBox_MOBDrop4id.Text = DBObjName(DBIndex).ColString(35)
                TextBox_MOBDrop4per.Text = DBObjName(DBIndex).ColString(36)
                TextBox_MOBDrop5id.Text = DBObjName(DBIndex).ColString(37)
                TextBox_MOBDrop5per.Text = DBObjName(DBIndex).ColString(38)
                TextBox_MOBDrop6id.Text = DBObjName(DBIndex).ColString(39)
                TextBox_MOBDrop6per.Text = DBObjName(DBIndex).ColString(40)
                TextBox_MOBDrop7id.Text = DBObjName(DBIndex).ColString(41)
                TextBox_MOBDrop7per.Text = DBObjName(DBIndex).ColString(42)
                TextBox_MOBDrop8id.Text = DBObjName(DBIndex).ColString(43)
                TextBox_MOBDrop8per.Text = DBObjName(DBIndex).ColString(44)
                TextBox_MOBDrop9id.Text = DBObjName(DBIndex).ColString(45)
                TextBox_MOBDrop9per.Text = DBObjName(DBIndex).ColString(46)
                TextBox_MOBDropCardid.Text = DBObjName(DBIndex).ColString(47)
                TextBox_MOBDropCardper.Text = DBObjName(DBIndex).ColString(48)
                TextBox_MOBMEXP.Text = DBObjName(DBIndex).ColString(49)
                TextBox_MOBExpPer.Text = DBObjName(DBIndex).ColString(50)
                TextBox_MOBMVP1id.Text = DBObjName(DBIndex).ColString(51)
                TextBox_MOBMVP1per.Text = DBObjName(DBIndex).ColString(52)
                TextBox_MOBMVP2id.Text = DBObjName(DBIndex).ColString(53)
                TextBox_MOBMVP2per.Text = DBObjName(DBIndex).ColString(54)
                TextBox_MOBMVP3id.Text = DBObjName(DBIndex).ColString(55)
                TextBox_MOBMVP3per.Text = DBObjName(DBIndex).ColString(56)
            ' Every stat column is one higher than in the 56 layout because column 3 holds the
            ' extra name.
            Case 57
                TextBox_MOBIName.Text = DBObjName(DBIndex).ColString(3)
                TextBox_MOBLV.Text = DBObjName(DBIndex).ColString(4)
                TextBox_MOBHP.Text = DBObjName(DBIndex).ColString(5)
                TextBox_MOBSP.Text = DBObjName(DBIndex).ColString(6)
                TextBox_MOBEXP.Text = DBObjName(DBIndex).ColString(7)
                TextBox_MOBJEXP.Text = DBObjName(DBIndex).ColString(8)
                TextBox_MOBRange1.Text = DBObjName(DBIndex).ColString(9)
                TextBox_MOBATK1.Text = DBObjName(DBIndex).ColString(10)
                TextBox_MOBATK2.Text = DBObjName(DBIndex).ColString(11)
                TextBox_MOBDEF.Text = DBObjName(DBIndex).ColString(12)
                TextBox_MOBMDEF.Text = DBObjName(DBIndex).ColString(13)
                TextBox_MOBSTR.Text = DBObjName(DBIndex).ColString(14)
                TextBox_MOBAGI.Text = DBObjName(DBIndex).ColString(15)
                TextBox_MOBVIT.Text = DBObjName(DBIndex).ColString(16)
                TextBox_MOBINT.Text = DBObjName(DBIndex).ColString(17)
                TextBox_MOBDEX.Text = DBObjName(DBIndex).ColString(18)
                TextBox_MOBLUK.Text = DBObjName(DBIndex).ColString(19)
                TextBox_MOBRange2.Text = DBObjName(DBIndex).ColString(20)
                TextBox_MOBRange3.Text = DBObjName(DBIndex).ColString(21)
                TextBox_MOBScale.Text = DBObjName(DBIndex).ColString(22)
                TextBox_MOBRace.Text = DBObjName(DBIndex).ColString(23)
                TextBox_MOBElement.Text = DBObjName(DBIndex).ColString(24)
                TextBox_MOBMode.Text = DBObjName(DBIndex).ColString(25)
                TextBox_MOBSpeed.Text = DBObjName(DBIndex).ColString(26)
                TextBox_MOBADelay.Text = DBObjName(DBIndex).ColString(27)
                TextBox_MOBaMotion.Text = DBObjName(DBIndex).ColString(28)
                TextBox_MOBdMotion.Text = DBObjName(DBIndex).ColString(29)

                ' Here the MVP block comes before the drops; in the 56 layout it follows them.
                TextBox_MOBMEXP.Text = DBObjName(DBIndex).ColString(30)
                TextBox_MOBExpPer.Text = DBObjName(DBIndex).ColString(31)
                TextBox_MOBMVP1id.Text = DBObjName(DBIndex).ColString(32)
                TextBox_MOBMVP1per.Text = DBObjName(DBIndex).ColString(33)
                TextBox_MOBMVP2id.Text = DBObjName(DBIndex).ColString(34)
                TextBox_MOBMVP2per.Text = DBObjName(DBIndex).ColString(35)
                TextBox_MOBMVP3id.Text = DBObjName(DBIndex).ColString(36)
                TextBox_MOBMVP3per.Text = DBObjName(DBIndex).ColString(37)

                ' The nine drops and the card drop fill columns 38 to 57, ending at the layout's
                ' highest column, 57.
                TextBox_MOBDrop1id.Text = DBObjName(DBIndex).ColString(38)
                TextBox_MOBDrop1per.Text = DBObjName(DBIndex).ColString(39)
                TextBox_MOBDrop2id.Text = DBObjName(DBIndex).ColString(40)
                TextBox_MOBDrop2per.Text = DBObjName(DBIndex).ColString(41)
                TextBox_MOBDrop3id.Text = DBObjName(DBIndex).ColString(42)
                TextBox_MOBDrop3per.Text = DBObjName(DBIndex).ColString(43)
                TextBox_MOBDrop4id.Text = DBObjName(DBIndex).ColString(44)
                TextBox_MOBDrop4per.Text = DBObjName(DBIndex).ColString(45)
                TextBox_MOBDrop5id.Text = DBObjName(DBIndex).ColString(46)
                TextBox_MOBDrop5per.Text = DBObjName(DBIndex).ColString(47)
                TextBox_MOBDrop6id.Text = DBObjName(DBIndex).ColString(48)
                TextBox_MOBDrop6per.Text = DBObjName(DBIndex).ColString(49)
                TextBox_MOBDrop7id.Text = DBObjName(DBIndex).ColString(50)
                TextBox_MOBDrop7per.Text = DBObjName(DBIndex).ColString(51)
                TextBox_MOBDrop8id.Text = DBObjName(DBIndex).ColString(52)
                TextBox_MOBDrop8per.Text = DBObjName(DBIndex).ColString(53)
                TextBox_MOBDrop9id.Text = DBObjName(DBIndex).ColString(54)
                TextBox_MOBDrop9per.Text = DBObjName(DBIndex).ColString(55)
                TextBox_MOBDropCardid.Text = DBObjName(DBIndex).ColString(56)
                TextBox_MOBDropCardper.Text = DBObjName(DBIndex).ColString(57)

        End Select
		
		
		Exit Sub
ErrorHandle: 
		' Boxes assigned before the error keep the new row's values while the rest still show the
		' previous row.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
	''' <summary>
	''' Copies the nineteen columns 0 to 18 of a monster-skill row straight into the skill edit
	''' boxes. There is a single layout, so MobskStyle is not consulted.
	''' </summary>
	Private Sub MemoryToTextBox_MobSk(ByRef DBObjName() As DBName, ByVal DBIndex As Integer)
		On Error GoTo ErrorHandle

        TextBox_MOBSKID.Text = DBObjName(DBIndex).ColString(0)
        TextBox_MOBSKinfo.Text = DBObjName(DBIndex).ColString(1)

        TextBox_MOBSKSTATE.Text = DBObjName(DBIndex).ColString(2)
        TextBox_MOBSKSKILL_ID.Text = DBObjName(DBIndex).ColString(3)
        TextBox_MOBSKSKILL_LV.Text = DBObjName(DBIndex).ColString(4)
        TextBox_MOBSKrate.Text = DBObjName(DBIndex).ColString(5)
        TextBox_MOBSKcasttime.Text = DBObjName(DBIndex).ColString(6)
        TextBox_MOBSKdelay.Text = DBObjName(DBIndex).ColString(7)
        TextBox_MOBSKcancelable.Text = DBObjName(DBIndex).ColString(8)
        TextBox_MOBSKtarget.Text = DBObjName(DBIndex).ColString(9)
        TextBox_MOBSKcondition_type.Text = DBObjName(DBIndex).ColString(10)
        TextBox_MOBSKcondition_value.Text = DBObjName(DBIndex).ColString(11)
        TextBox_MOBSKval1.Text = DBObjName(DBIndex).ColString(12)
        TextBox_MOBSKval2.Text = DBObjName(DBIndex).ColString(13)
        TextBox_MOBSKval3.Text = DBObjName(DBIndex).ColString(14)
        TextBox_MOBSKval4.Text = DBObjName(DBIndex).ColString(15)
        TextBox_MOBSKval5.Text = DBObjName(DBIndex).ColString(16)
        TextBox_MOBSKemotion.Text = DBObjName(DBIndex).ColString(17)
        TextBox_MOBSKtalk.Text = DBObjName(DBIndex).ColString(18)

		Exit Sub
ErrorHandle: 
		' As in the other copy methods, boxes filled before the failure keep the new values and
		' RowString shows the row that was read.
		MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(DBIndex).RowString, MsgBoxStyle.Exclamation, "提示")
		
	End Sub
	
End Class

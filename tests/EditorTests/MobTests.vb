''' <summary>
''' Drives the monster and monster-skill tabs of the editor's main form the same way as the item
''' tests. Tables are written to a fresh folder, loaded with Apply under layout 1 (58 monster
''' columns) or layout 2 (57), and checked through the form's controls and the saved files. Monster
''' rows hold drop item ids in fixed columns, and the item tables loaded alongside supply the names
''' shown next to those ids. Skill rows start with the monster id and a name@skill info text.
''' Monster 1113 has skills in both skill tables, so listings must merge the two.
''' </summary>
Public Class MobTests
    ''' <summary>
    ''' Tests load Skill1 (monster 1002) and Skill2 (1113) into the first skill table, and Skill3, a
    ''' second skill of 1113, into the second.
    ''' </summary>
    Private Shared ReadOnly Skill1 As String = "1002,波利@说话,idle,197,1,2000,0,5000,yes,self,always,0,,,,,,,你好"
    Private Shared ReadOnly Skill2 As String = "1113,土波利@治愈,any,28,1,500,0,5000,yes,self,myhpltmaxrate,50,,,,,,,"
    Private Shared ReadOnly Skill3 As String = "1113,土波利@石化,attack,136,5,500,1000,5000,no,target,always,0,1,2,3,4,5,28,"

    ''' <summary>
    ''' The drop, card and MVP columns differ per layout. Layout 1 puts the first drop at 38, the
    ''' card at 56 and the first MVP item at 32, while layout 2 uses 29, 47 and 51.
    ''' </summary>
    <Fact>
    Public Sub SelectingAMonsterFillsItsFieldsByTheLayoutAndNamesItsDrops()
        Run(Sub()
                Dim f = MainForm()
                ' layout radio, mob columns, columns of the first drop, the card, the first MVP item, then LV, MVP experience, IName
                For Each c In {({"1", "58", "38", "56", "32", "c4", "c30", "c3"}), ({"2", "57", "29", "47", "51", "c3", "c49", "此项无效，就此锁定！"})}
                    Dim d = NewFolder()
                    ' Item tables follow the monster layout: 22 item columns for layout 1 and 21
                    ' for layout 2.
                    Dim itemColumns = If(c(0) = "1", 22, 21)
                    Apply(CInt(c(0)), item:=Table(d, "item_db.txt", Item(itemColumns, "501", "红色药水", "0")),
                          item2:=Table(d, "item_db2.txt", Item(itemColumns, "1201", "小刀", "4", "3"), Item(itemColumns, "4001", "波利卡片", "6")),
                          mob:=Table(d, "mob_db.txt", Numbered(CInt(c(1)), "1002", "波利", c(2), "501", c(3), "4001", c(4), "1201")))
                    Assert.Equal({"1002|波利"}, Lines(f.ListBox_Mob))
                    f.ListBox_Mob.SelectedIndex = 0
                    ' LV, MVP experience and IName come from columns 4, 30 and 3 in layout 1.
                    ' Layout 2 reads LV from 3 and MVP experience from 49; it has no IName column
                    ' and shows the fixed notice instead.
                    Assert.Equal(c.Skip(5), {f.TextBox_MOBLV.Text, f.TextBox_MOBMEXP.Text, f.TextBox_MOBIName.Text})
                    ' Each drop id is followed by its rate, so the first drop rate reads c39 in
                    ' layout 1 and c30 in layout 2. The MVP item 1201 shows its slot count, as in
                    ' 小刀[3].
                    Assert.Equal({"1002", "c1", "波利", "501", "波利卡片", "小刀[3]", "c" & (CInt(c(2)) + 1)},
                                 {f.TextBox_MOBID.Text, f.TextBox_MOBName.Text, f.TextBox_MOBKName.Text, f.TextBox_MOBDrop1id.Text,
                                  f.TextBox_MOBDropCardName.Text, f.TextBox_MOBMVP1Name.Text, f.TextBox_MOBDrop1per.Text})
                    ' The drop name comes from the first item table, while the card and MVP names
                    ' came from the second.
                    Assert.Equal("红色药水", f.TextBox_MOBDrop1Name.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub FilteringMatchesNamesScaleRaceElementModeBitsAndDroppedItems()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                ' columns of the 58 layout: 22 scale, 23 race, 24 element, 25 mode
                Apply(1, mob:=Table(d, "mob_db.txt", Numbered(58, "1002", "波利", "22", "1", "23", "3", "24", "21", "25", "129", "38", "501", "40", "501"),
                                    Numbered(58, "1113", "土波利", "22", "0", "23", "3", "24", "41", "25", "131", "38", "909")),
                      mob2:=Table(d, "mob_db2.txt", Numbered(58, "1031", "波波利", "22", "2", "23", "2", "24", "61", "25", "1", "32", "501")))
                ' Same clear, choose and type sequence as the item filter, so each key is applied
                ' to a freshly reset list.
                Dim filter = Function(entry As String, key As String) As String()
                                 f.TextBox_MOBFilter.Text = ""
                                 f.ComboBox_MOBFilter.SelectedItem = entry
                                 f.TextBox_MOBFilter.Text = key
                                 Return Lines(f.ListBox_Mob)
                             End Function
                Assert.Equal({"1113|土波利"}, filter("00、编号名称", "土"))
                ' Scale 0 matches only 1113, and race 3 matches the two monsters whose race is 3.
                Assert.Equal({"1113|土波利"}, filter("22、魔物体型", "0"))
                Assert.Equal({"1002|波利", "1113|土波利"}, filter("23、魔物种族", "3"))
                ' Element and mode match when every bit of the key is set. 61 contains all bits of
                ' 21 (16 + 4 + 1) while 41 lacks 16 and 4. Mode 131 contains 130 (128 + 2), while
                ' 129 and 1 lack 2.
                Assert.Equal({"1002|波利", "1031|波波利"}, filter("24、魔物属性", "21"))
                Assert.Equal({"1113|土波利"}, filter("25、魔物模式", "130"))
                ' Column 32, the MVP item of layout 1, counts as a drop, so 1031 matches. 1002
                ' holds 501 twice but is listed once.
                Assert.Equal({"1002|波利", "1031|波波利"}, filter("**、掉落道具", "501"))
                f.TextBox_MOBFilter.Text = ""
                Assert.Equal(3, f.ListBox_Mob.Items.Count)

                ' In layout 2 scale is column 21, and the filter entry is named after that column.
                Apply(2, mob:=Table(d, "mob_db.txt", Numbered(57, "1002", "波利", "21", "1"), Numbered(57, "1113", "土波利", "21", "0")))
                Assert.Equal({"1002|波利"}, filter("21、魔物体型", "1"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ModifyAppendDeleteAndSaveWriteBothMonsterTables()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                ' Mob puts the given item and rate into the first drop slot: 909 at 7000 for 1002.
                Dim poring = Mob(58, "1002", "波利", "909", "7000")
                Dim lunatic = Mob(58, "1063", "疯兔", "949", "5000")
                Dim drops = Mob(58, "1113", "土波利")
                Dim mobs = Table(d, "mob_db.txt", poring, lunatic)
                Dim mobs2 = Table(d, "mob_db2.txt", drops)
                ' Under RadioDelete2 a deleted row is removed from its file entirely.
                f.RadioDelete2.Checked = True
                Apply(1, mob:=mobs, mob2:=mobs2)

                f.ListBox_Mob.SelectedIndex = 0
                f.TextBox_MOBKName.Text = "新波利"
                f.TextBox_MOBDrop1per.Text = "6000"
                ' Modify rewrites the name and the first drop rate, from 7000 to 6000.
                Click(f.Button_MOBModify)
                Assert.Equal("1002|新波利", Lines(f.ListBox_Mob)(0))

                f.ListBox_Mob.ClearSelected()
                f.ListBox_Mob.SelectedIndex = 1
                Reply(MsgBoxResult.Yes)
                Click(f.Button_MOBDelete)
                f.ListBox_Mob.ClearSelected()
                f.ListBox_Mob.SelectedIndex = 0
                ' Yes puts the new row into the first table after its live rows, at list index 1,
                ' before 1113 from the second table.
                Reply(MsgBoxResult.Yes)
                Click(f.Button_MOBAppend)
                Assert.Equal({"1002|新波利", "～待定～|～待定～", "1113|土波利"}, Lines(f.ListBox_Mob))
                Assert.Equal(1, f.ListBox_Mob.SelectedIndex)

                Click(f.Button_MOBSave)
                Dim changed = Mob(58, "1002", "新波利", "909", "6000")
                ' The new row copies the shown row except its first four columns, so everything
                ' after 1002,M_1002,新波利,I_1002 is shared. The deleted lunatic is not written at
                ' all.
                Assert.Equal({changed, "～待定～,～待定～,～待定～,～待定～" & changed.Substring("1002,M_1002,新波利,I_1002".Length)}, ReadTable(mobs))
                Assert.Equal({drops}, ReadTable(mobs2))

                ' With only the second table loaded, the new row goes at its end.
                Apply(1, mob2:=mobs2)
                Click(f.Button_MOBAppend)
                Assert.Equal({"1113|土波利", "～待定～|～待定～"}, Lines(f.ListBox_Mob))
            End Sub)
    End Sub

    <Fact>
    Public Sub ModifyWritesEachFieldIntoItsLayoutsColumnAndAppendFillsTheNamesOfTheLayout()
        Run(Sub()
                Dim f = MainForm()
                ' layout radio, mob columns, column of the MVP experience
                For Each c In {({1, 58, 30}), ({2, 57, 49})}
                    ' The MVP experience must land in column 30 or 49. An appended row starts with
                    ' placeholders for the layout's name columns: four in layout 1, so c4 follows,
                    ' and three in layout 2, where c3 follows.
                    Dim row = Numbered(c(1), "1002", "波利")
                    Dim mobs = Table(NewFolder(), "mob_db.txt", row)
                    Apply(c(0), mob:=mobs)
                    f.ListBox_Mob.SelectedIndex = 0
                    f.TextBox_MOBMEXP.Text = "mexp"
                    Click(f.Button_MOBModify)
                    ' Append comes after Modify, so the new row copies the modified row.
                    Click(f.Button_MOBAppend)
                    Click(f.Button_MOBSave)
                    Dim saved = ReadTable(mobs)
                    Assert.Equal(row.Replace(",c" & c(2) & ",", ",mexp,"), saved(0))
                    Assert.StartsWith(If(c(1) = 58, "～待定～,～待定～,～待定～,～待定～,c4,", "～待定～,～待定～,～待定～,c3,"), saved(1))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ADropSlotIsFilledFromTheItemList()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Apply(1, item:=Table(d, "item_db.txt", Item(22, "501", "红色药水", "0"), Item(22, "502", "橙色药水", "0")),
                      item2:=Table(d, "item_db2.txt", Item(22, "1201", "小刀", "4", "3")),
                      mob:=Table(d, "mob_db.txt", Mob(58, "1002", "波利", "909", "7000")))
                f.ListBox_Mob.SelectedIndex = 0
                ' A typed id is looked up in both item tables and shown with its slot count; the
                ' leading zero in 0502 still finds 502.
                f.TextBox_MOBDrop3id.Text = "1201"
                Assert.Equal("小刀[3]", f.TextBox_MOBDrop3Name.Text)
                f.TextBox_MOBDrop3id.Text = "0502"
                Assert.Equal("橙色药水", f.TextBox_MOBDrop3Name.Text)
                f.TextBox_MOBDrop3id.Text = "502"

                f.TextBox_ITEMFilter.Text = "药水"
                MouseClick(f.TextBox_MOBDrop3Name)
                Assert.Equal("TabPage_ITEM", f.TabControl_Editor.SelectedTab.Name)
                ' After the click the item list holds all three items, although the filter text
                ' would match only two. The id from the drop box, 502, is selected.
                Assert.Equal(3, f.ListBox_Item.Items.Count)
                Assert.Equal("502|橙色药水", f.ListBox_Item.SelectedItem)

                f.ListBox_Item.ClearSelected()
                f.ListBox_Item.SelectedIndex = 2
                ' Double clicking an item returns to the monster tab and writes its id and name
                ' into the drop slot that was clicked.
                DoubleClick(f.ListBox_Item)
                Assert.Equal("TabPage_MOB", f.TabControl_Editor.SelectedTab.Name)
                Assert.Equal({"1201", "小刀[3]"}, {f.TextBox_MOBDrop3id.Text, f.TextBox_MOBDrop3Name.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub MenusAndTheElementAndModePickersWriteTheChosenValue()
        Run(Sub()
                Dim f = MainForm()
                Apply(1, mob:=Table(NewFolder(), "mob_db.txt", Mob(58, "1002", "波利")))
                f.ListBox_Mob.SelectedIndex = 0
                MouseClick(f.TextBox_MOBScale)
                ' Scale menu entry 2 writes 2.
                Choose(f.ContextMenuStrip_MOBScale, 2)
                Assert.Equal("2", f.TextBox_MOBScale.Text)

                Dim element = Global.Editor.My.MyProject.Forms.FrmMOBElement
                Dim mode = Global.Editor.My.MyProject.Forms.FrmMOBMode
                ' 43 = 2 × 20 + 3 opens the element picker with Name04 and Lv2 ticked. Choosing
                ' Name02 with Lv1 writes 1 × 20 + 1 = 21.
                f.TextBox_MOBElement.Text = "43"
                MouseClick(f.TextBox_MOBElement)
                Assert.True(element.Visible)
                Assert.True(element.RadioButton_MOBElemenName04.Checked And element.RadioButton_MOBElemenLv2.Checked)
                element.RadioButton_MOBElemenName02.Checked = True
                element.RadioButton_MOBElemenLv1.Checked = True
                Click(element.Button_MOBElementSure)
                Assert.Equal("21", f.TextBox_MOBElement.Text)

                MouseClick(f.TextBox_MOBElement)
                ' Opening the mode picker hides the element picker reopened just before. 129 = 128
                ' + 1 ticks boxes 8 and 1, and adding box 2 gives 131.
                f.TextBox_MOBMode.Text = "129"
                MouseClick(f.TextBox_MOBMode)
                Assert.True(mode.Visible And Not element.Visible)
                Assert.True(mode.CheckBox_MOBMode1.Checked And mode.CheckBox_MOBMode8.Checked And Not mode.CheckBox_MOBMode2.Checked)
                mode.CheckBox_MOBMode2.Checked = True
                Click(mode.Button_MOBModeSure)
                Assert.Equal("131", f.TextBox_MOBMode.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingAMonsterOpensItsSkills()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Apply(1, mob:=Table(d, "mob_db.txt", Mob(58, "1002", "波利"), Mob(58, "1113", "土波利"), Mob(58, "1063", "疯兔")),
                      skill:=Table(d, "mob_skill_db.txt", Skill1, Skill2), skill2:=Table(d, "mob_skill_db2.txt", Skill3))
                Click(f.Button_MOB)
                f.ListBox_Mob.SelectedIndex = 1
                DoubleClick(f.ListBox_Mob)
                Assert.Equal("TabPage_MOBSK", f.TabControl_Editor.SelectedTab.Name)
                ' The skills of 1113 come from both skill tables, and the first is selected with
                ' its info filled.
                Assert.Equal({"1113|土波利@治愈", "1113|土波利@石化"}, Lines(f.ListBox_MobSk))
                Assert.Equal("土波利@治愈", f.TextBox_MOBSKinfo.Text)

                Click(f.Button_MOB)
                f.ListBox_Mob.ClearSelected()
                ' 1063 has no skill rows, so the double click leaves the monster tab selected.
                f.ListBox_Mob.SelectedIndex = 2
                DoubleClick(f.ListBox_Mob)
                Assert.Equal("TabPage_MOB", f.TabControl_Editor.SelectedTab.Name)
            End Sub)
    End Sub

    <Fact>
    Public Sub SkillsAreListedFilteredAndShownWithTheirMenus()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                ' The comment line is not listed.
                Apply(1, skill:=Table(d, "mob_skill_db.txt", "// skills", Skill1, Skill2), skill2:=Table(d, "mob_skill_db2.txt", Skill3))
                Assert.Equal({"1002|波利@说话", "1113|土波利@治愈", "1113|土波利@石化"}, Lines(f.ListBox_MobSk))
                f.ListBox_MobSk.SelectedIndex = 2
                ' The 19 fields follow the 19 comma-separated columns of the row in order,
                ' including the empty talk column at the end.
                Assert.Equal(Skill3.Split(","c), {f.TextBox_MOBSKID.Text, f.TextBox_MOBSKinfo.Text, f.TextBox_MOBSKSTATE.Text, f.TextBox_MOBSKSKILL_ID.Text,
                                                  f.TextBox_MOBSKSKILL_LV.Text, f.TextBox_MOBSKrate.Text, f.TextBox_MOBSKcasttime.Text, f.TextBox_MOBSKdelay.Text,
                                                  f.TextBox_MOBSKcancelable.Text, f.TextBox_MOBSKtarget.Text, f.TextBox_MOBSKcondition_type.Text,
                                                  f.TextBox_MOBSKcondition_value.Text, f.TextBox_MOBSKval1.Text, f.TextBox_MOBSKval2.Text, f.TextBox_MOBSKval3.Text,
                                                  f.TextBox_MOBSKval4.Text, f.TextBox_MOBSKval5.Text, f.TextBox_MOBSKemotion.Text, f.TextBox_MOBSKtalk.Text})
                ' The filter matches part of the info text.
                f.TextBox_MOBSKFilter.Text = "治愈"
                Assert.Equal({"1113|土波利@治愈"}, Lines(f.ListBox_MobSk))
                f.TextBox_MOBSKFilter.Text = ""
                Assert.Equal(3, f.ListBox_MobSk.Items.Count)

                For Each m In {(f.TextBox_MOBSKSTATE, f.ContextMenuStrip_MOBSKSTATE, 3, "attack"), (f.TextBox_MOBSKtarget, f.ContextMenuStrip_MOBSKtarget, 4, "around2"),
                               (f.TextBox_MOBSKcancelable, f.ContextMenuStrip_MOBSKcancelable, 1, "no"), (f.TextBox_MOBSKcondition_type, f.ContextMenuStrip_MOBSKcondition_type, 1, "myhpltmaxrate")}
                    ' A click opens the field's menu, and the chosen entry's text replaces the
                    ' field: entry 3 of STATE gives attack, and entry 1 of condition type gives
                    ' myhpltmaxrate.
                    MouseClick(m.Item1)
                    Assert.True(m.Item2.Visible)
                    Choose(m.Item2, m.Item3)
                    Assert.Equal(m.Item4, m.Item1.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub SkillModifyAppendDeleteAndSaveWriteBothSkillTables()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Dim skills = Table(d, "mob_skill_db.txt", Skill1, Skill2)
                Dim skills2 = Table(d, "mob_skill_db2.txt", Skill3)
                f.RadioDelete1.Checked = True
                Apply(1, skill:=skills, skill2:=skills2)
                f.ListBox_MobSk.SelectedIndex = 0
                ' Info and talk change, and the list entry follows the new info at once.
                f.TextBox_MOBSKinfo.Text = "波利@问候"
                f.TextBox_MOBSKtalk.Text = "再见"
                Click(f.Button_MOBSKModify)
                Assert.Equal("1002|波利@问候", Lines(f.ListBox_MobSk)(0))

                f.ListBox_MobSk.ClearSelected()
                f.ListBox_MobSk.SelectedIndex = 1
                ' Skill2 is deleted and, under RadioDelete1, kept commented out in its file.
                Reply(MsgBoxResult.Yes)
                Click(f.Button_MOBSKDelete)
                f.ListBox_MobSk.ClearSelected()
                f.ListBox_MobSk.SelectedIndex = 0
                ' No puts the new row at the end of the second skill table, after Skill3.
                Reply(MsgBoxResult.No)
                Click(f.Button_MOBSKAppend)
                Assert.Equal({"1002|波利@问候", "1113|土波利@石化", "～待定～|～待定～"}, Lines(f.ListBox_MobSk))
                Assert.Equal(2, f.ListBox_MobSk.SelectedIndex)
                Click(f.Button_MOBSKSave)
                ' The modified Skill1 stays in place and the deleted Skill2 is commented out.
                Dim changed = Skill1.Replace("说话", "问候").Replace("你好", "再见")
                Assert.Equal({changed, "//" & Skill2}, ReadTable(skills))
                ' The new row copies the shown skill except its first three columns, so it matches
                ' the modified Skill1 from ,197, on.
                Assert.Equal({Skill3, "～待定～,～待定～,～待定～" & changed.Substring(changed.IndexOf(",197,"))}, ReadTable(skills2))

                ' With only the second table loaded, Append adds a third row and selects it.
                Apply(1, skill2:=skills2)
                Click(f.Button_MOBSKAppend)
                Assert.Equal(3, f.ListBox_MobSk.Items.Count)
                Assert.Equal(2, f.ListBox_MobSk.SelectedIndex)
            End Sub)
    End Sub
End Class

''' <summary>
''' Drives the item tab of the editor's main form through its controls. Each test writes small
''' comma-separated item and monster tables into a fresh folder and loads them with Apply under
''' layout 1, 2 or 3. The layouts differ in column count: 22, 21 and 20 for items, and 58 or 57 for
''' monsters. The test then types text, selects list rows and clicks buttons or picker forms.
''' Results are checked in the list boxes, the field text boxes, the Messages collection or the
''' saved files read back with ReadTable. Each dialog answer given with Reply sits just before the
''' Click that raises the dialog. The MainForm form is shared by all steps of a test, so each step
''' starts from the state the previous one left.
''' </summary>
Public Class ItemTests
    ''' <summary>
    ''' Runs once per layout. Rows built by Numbered hold c followed by their index in every column
    ''' not set explicitly, so a field showing c18 was read from column 18. Only the slot column 10
    ''' is set, to 2, which is why the list entry carries [2].
    ''' </summary>
    <Fact>
    Public Sub SelectingAnItemFillsItsFieldsByTheLayoutAndListsTheMonstersThatDropIt()
        Run(Sub()
                Dim f = MainForm()
                ' layout radio, item columns, mob columns, then Upper, Gender, View, Refine, Script, Equip and Unequip
                For Each c In {({"1", "22", "58", "c12", "c13", "c18", "c17", "c19", "c20", "c21"}),
                               ({"2", "21", "57", "c18", "c12", "c16", "c17", "c19", "c20", "此项无效，就此锁定！"}),
                               ({"3", "20", "57", "锁定！", "c12", "c16", "c17", "c18", "c19", "此项无效，就此锁定！"})}
                    ' Each layout gets a folder of its own, so every pass starts from its own
                    ' files.
                    Dim d = NewFolder()
                    Dim mobColumns = CInt(c(2))
                    ' Monster 1002 drops 909 and 501 (rate 5000). Monster 1113 in the second
                    ' monster table drops 501 twice (rates 80 and 90) and 502 once.
                    Apply(CInt(c(0)), item:=Table(d, "item_db.txt", Numbered(CInt(c(1)), "501", "红色药水", "10", "2")),
                          mob:=Table(d, "mob_db.txt", Mob(mobColumns, "1002", "波利", "909", "10", "501", "5000")),
                          mob2:=Table(d, "mob_db2.txt", Mob(mobColumns, "1113", "土波利", "501", "80", "502", "1", "501", "90")))
                    Assert.Equal({"501|红色药水[2]"}, Lines(f.ListBox_Item))
                    ' Setting SelectedIndex raises the selection change that fills the fields and
                    ' the drop list, so the assertions below need no other event.
                    f.ListBox_Item.SelectedIndex = 0
                    ' Upper is column 12 in layout 1 but 18 in layout 2, Gender moves from 13 to
                    ' 12, and View sits at 18 in layout 1 and 16 in the others. A field the layout
                    ' has no column for shows a fixed notice instead of a column value. Examples
                    ' are Upper in layout 3 and the unequip script in layouts 2 and 3.
                    Assert.Equal(c.Skip(3), {f.TextBox_ITEMUpper.Text, f.TextBox_ITEMGender.Text, f.TextBox_ITEMView.Text, f.TextBox_ITEMRefine.Text,
                                             f.TextBox_ITEMScript.Text, f.TextBox_ITEMEquip_Script.Text, f.TextBox_ITEMUnequip_Script.Text})
                    ' ID, English name, name, type, slot and job come from columns 0, 1, 2, 3, 10
                    ' and 11 in all three layouts.
                    Assert.Equal({"501", "c1", "红色药水", "c3", "2", "c11"}, {f.TextBox_ITEMID.Text, f.TextBox_ITEMEName.Text, f.TextBox_ITEMJName.Text,
                                                                          f.TextBox_ITEMType.Text, f.TextBox_ITEMSlot.Text, f.TextBox_ITEMJob.Text})
                    ' Only drops of item 501 are listed, one line per drop slot, first monster
                    ' table before the second. Monster 1113 therefore appears twice, and the 909
                    ' and 502 drops are left out.
                    Assert.Equal({"1002|波利" & vbTab & "掉率：5000", "1113|土波利" & vbTab & "掉率：80", "1113|土波利" & vbTab & "掉率：90"}, Lines(f.ListBox_ItemDrop))
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' Each filter entry tests a different column. A location key matches when every bit of the key
    ''' is set in the row's mask.
    ''' </summary>
    <Fact>
    Public Sub FilteringMatchesNamesTypesScriptsAndEveryBitOfTheLocation()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Dim potion = "501,Red_Potion,红色药水,0,50,,70,,,,,0xFFFFFFFF,7,2,0,,,,,{ itemheal 45,0; },{},{}"
                Apply(1, item:=Table(d, "item_db.txt", potion, "1201,Knife,小刀,4,50,,400,17,,1,3,0x00000001,7,2,2,1,1,1,1,{},{},{}",
                                     "2301,Cotton_Shirt,棉衣,5,10,,100,,1,,1,0xFFFFFFFF,7,2,16,,0,1,0,{},{},{}",
                                     "2302,Tights,紧身衣,5,10,,100,,1,,1,0xFFFFFFFF,7,2,18,,0,1,0,{},{},{}"))
                ' The key is cleared before the entry changes so the list starts from all rows,
                ' and setting the key last applies the new entry to it.
                Dim filter = Function(entry As String, key As String) As String()
                                 f.TextBox_ITEMFilter.Text = ""
                                 f.ComboBox_ITEMFilter.SelectedItem = entry
                                 f.TextBox_ITEMFilter.Text = key
                                 Return Lines(f.ListBox_Item)
                             End Function
                ' The lower-case key still finds Knife; the bracket shows its slot count 3.
                Assert.Equal({"1201|小刀[3]"}, filter("00、编号名称", "knife"))
                Assert.Equal({"2301|棉衣[1]", "2302|紧身衣[1]"}, filter("03、道具类型", "5"))
                ' The potion's script holds itemheal, so the upper-case key matches part of it.
                ' The potion has no slot count, hence no bracket.
                Assert.Equal({"501|红色药水"}, filter("19、使用效果", "HEAL"))
                ' Column 14 holds the mask. Key 2 matches the knife (2) and the tights (18 = 16 +
                ' 2), but not the shirt (16) or the potion (0).
                Assert.Equal({"1201|小刀[3]", "2302|紧身衣[1]"}, filter("14、装备位置", "2"))
                ' Key 18 needs both 16 and 2, which only the tights have.
                Assert.Equal({"2302|紧身衣[1]"}, filter("14、装备位置", "18"))
                f.TextBox_ITEMFilter.Text = ""
                ' Emptying the key shows all four rows again.
                Assert.Equal(4, f.ListBox_Item.Items.Count)
                ' Messages is emptied so that Single below sees only what this filter produces.
                Messages.Clear()
                ' The non-numeric key yields exactly one message. It ends with the full text of
                ' the first row, the potion, not one message per row.
                filter("14、装备位置", "x")
                Assert.EndsWith("错误内容：" & potion, Messages.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub ModifyAppendDeleteAndSaveWriteBothItemTables()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                ' The potion has no slot, the knife has 3 and the shirt 1.
                Dim potion = "501,E_501,红色药水,0,20,10,50,17,2,1,,,,,,,,,,,{},{}"
                Dim knife = "1201,E_1201,小刀,4,20,10,50,17,2,1,3,,,,,,,,,,{},{}"
                Dim shirt = "2301,E_2301,棉衣,5,20,10,50,17,2,1,1,,,,,,,,,,{},{}"
                ' The leading comment line must survive the save untouched.
                Dim items = Table(d, "item_db.txt", "// items", potion, knife)
                Dim items2 = Table(d, "item_db2.txt", shirt)
                ' Under RadioDelete1 a deleted row is kept in its file, commented out with //.
                f.RadioDelete1.Checked = True
                Apply(1, item:=items, item2:=items2)

                f.ListBox_Item.SelectedIndex = 0
                ' Only the name and the unequip script change. Modify updates the list entry at
                ' once, before any save.
                f.TextBox_ITEMJName.Text = "新药水"
                f.TextBox_ITEMUnequip_Script.Text = "{ end; }"
                Click(f.Button_ITEMModify)
                Assert.Equal("501|新药水", Lines(f.ListBox_Item)(0))

                ' The list allows several selected rows, so the old selection is cleared to leave
                ' only the next pick selected.
                f.ListBox_Item.ClearSelected()
                f.ListBox_Item.SelectedIndex = 1
                ' Yes confirms the deletion raised by the next click. The knife leaves the list
                ' and the shirt from the second table follows the potion.
                Reply(MsgBoxResult.Yes)
                Click(f.Button_ITEMDelete)
                Assert.Equal({"501|新药水", "2301|棉衣[1]"}, Lines(f.ListBox_Item))
                f.ListBox_Item.ClearSelected()
                f.ListBox_Item.SelectedIndex = 0

                ' The imported description table has an entry for 2301 only; it is checked later
                ' when the shirt is selected.
                Reply(Table(d, "idnum2itemdesctable.txt", "2301#", "棉布衣服", "#"))
                Click(f.Button_Inputidnum2itemdesctable)
                ' Answering Yes puts the new row into the first table after its live rows, which
                ' is list index 1.
                Reply(MsgBoxResult.Yes)
                Click(f.Button_ITEMAppend)
                Assert.Equal(1, f.ListBox_Item.SelectedIndex)
                ' Answering No puts the second new row at the end of the second table, list index
                ' 3.
                Reply(MsgBoxResult.No)
                Click(f.Button_ITEMAppend)
                Assert.Equal({"501|新药水", "～待定～|～待定～", "2301|棉衣[1]", "～待定～|～待定～"}, Lines(f.ListBox_Item))
                Assert.Equal(3, f.ListBox_Item.SelectedIndex)
                Assert.DoesNotContain(Messages, Function(m) m.StartsWith("错误信息"))
                f.ListBox_Item.ClearSelected()
                f.ListBox_Item.SelectedIndex = 2
                ' The shirt still shows the description imported before the two appends.
                Assert.Equal("棉布衣服", f.RichTextBox_itemdesctable.Text)

                Click(f.Button_ITEMSave)
                ' A new row copies every shown field except the first three, which get the
                ' placeholder. It therefore carries the potion's values, including the modified
                ' unequip script.
                Dim added = "～待定～,～待定～,～待定～,0,20,10,50,17,2,1,,,,,,,,,,,{},{ end; }"
                ' The header stays and the modified potion replaces its row. The deleted knife is
                ' kept commented out, and the new row goes at the end of the first file.
                Assert.Equal({"// items", "501,E_501,新药水,0,20,10,50,17,2,1,,,,,,,,,,,{},{ end; }", "//" & knife, added}, ReadTable(items))
                Assert.Equal({shirt, added}, ReadTable(items2))

                ' With only the second table loaded, the new row lands at its end, after the shirt
                ' and the earlier placeholder.
                Apply(1, item2:=items2)
                Click(f.Button_ITEMAppend)
                Assert.Equal(3, f.ListBox_Item.Items.Count)
                Assert.StartsWith("～待定～|～待定～", f.ListBox_Item.SelectedItem)
                Assert.Equal(2, f.ListBox_Item.SelectedIndex)
                ' With no table loaded, Append only shows the notice that nothing is open, exactly
                ' once.
                Apply(1)
                Click(f.Button_ITEMAppend)
                Assert.Equal({"未启用任何设置,请确保文件已经打开!"}, Messages.Where(Function(m) m.StartsWith("未启用")))
            End Sub)
    End Sub

    ''' <summary>
    ''' Modify must write the View text into column 18 of layout 1 and column 16 of layouts 2 and 3,
    ''' and leave every other c-numbered column as it was.
    ''' </summary>
    <Fact>
    Public Sub ModifyWritesEachFieldIntoItsLayoutsColumn()
        Run(Sub()
                Dim f = MainForm()
                ' layout radio, item columns, column of View
                For Each c In {({1, 22, 18}), ({2, 21, 16}), ({3, 20, 16})}
                    Dim row = Numbered(c(1), "501", "红色药水", "10", "2")
                    Dim items = Table(NewFolder(), "item_db.txt", row)
                    Apply(c(0), item:=items)
                    f.ListBox_Item.SelectedIndex = 0
                    f.TextBox_ITEMView.Text = "view"
                    Click(f.Button_ITEMModify)
                    Click(f.Button_ITEMSave)
                    ' For layout 2, replacing ,c16, with ,view, in the original row gives the one
                    ' saved line.
                    Assert.Equal({row.Replace(",c" & c(2) & ",", ",view,")}, ReadTable(items))
                Next
            End Sub)
    End Sub
    ''' <summary>
    ''' Batch setting applies the chosen column or drop rate to every selected item and leaves
    ''' unselected items alone.
    ''' </summary>
    <Fact>
    Public Sub BatchSetWritesTheChosenColumnOrTheDropRateOfEverySelectedItem()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Dim items = Table(d, "item_db.txt", "501,E_501,红色药水,0,20,10,50,,,,,,,,,,,,,,{},{}", "502,E_502,橙色药水,0,20,10,50,,,,,,,,,,,,,,{},{}",
                                  "503,E_503,黄色药水,0,20,10,50,,,,,,,,,,,,,,{},{}")
                Dim mobs = Table(d, "mob_db.txt", Mob(58, "1002", "波利", "501", "10", "503", "20", "501", "30"))
                Dim mobs2 = Table(d, "mob_db2.txt", Mob(58, "1113", "土波利", "502", "40"))
                Apply(1, item:=items, mob:=mobs, mob2:=mobs2)
                ' SetSelected adds to the selection, so 501 and 502 are selected and 503 is not.
                f.ListBox_Item.SetSelected(0, True)
                f.ListBox_Item.SetSelected(1, True)

                ' Entry 06 addresses column 6. The text 0099 is stored as 99, replacing 50.
                f.ComboBox_ITEMObject.SelectedItem = "06、重量"
                f.TextBox_ITEMObject.Text = "0099"
                Reply(MsgBoxResult.Yes)
                Click(f.Button_ITEMObjectSure)
                Click(f.Button_ITEMSave)
                Assert.Equal({"501,E_501,红色药水,0,20,10,99,,,,,,,,,,,,,,{},{}", "502,E_502,橙色药水,0,20,10,99,,,,,,,,,,,,,,{},{}",
                              "503,E_503,黄色药水,0,20,10,50,,,,,,,,,,,,,,{},{}"}, ReadTable(items))

                ' The drop-rate entry sets the rate of every monster drop of a selected item in
                ' both monster tables. The 1002 drops of 501 go from 10 and 30 to 7, its 503 drop
                ' keeps 20, and the 1113 drop of 502 becomes 7.
                f.ComboBox_ITEMObject.SelectedItem = "**、掉率"
                f.TextBox_ITEMObject.Text = "7"
                Reply(MsgBoxResult.Yes)
                Click(f.Button_ITEMObjectSure)
                ' Rates live in the monster tables, so they are written by the monster save
                ' button.
                Click(f.Button_MOBSave)
                Assert.Equal(Mob(58, "1002", "波利", "501", "7", "503", "20", "501", "7"), ReadTable(mobs).Single())
                Assert.Equal(Mob(58, "1113", "土波利", "502", "7"), ReadTable(mobs2).Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub MenusAndTheLocationPickerWriteTheChosenValueOnePickerAtATime()
        Run(Sub()
                Dim f = MainForm()
                Apply(1, item:=Table(NewFolder(), "item_db.txt", Item(22, "501", "红色药水", "0")))
                f.ListBox_Item.SelectedIndex = 0

                ' A mouse click on the type box opens its menu, and choosing entry 4 writes 5.
                MouseClick(f.TextBox_ITEMType)
                Assert.True(f.ContextMenuStrip_ITEMType.Visible)
                Choose(f.ContextMenuStrip_ITEMType, 4)
                Assert.Equal("5", f.TextBox_ITEMType.Text)

                ' The pickers are the default instances from My.Forms, whose visibility the main
                ' form switches.
                Dim job = Global.Editor.My.MyProject.Forms.FrmITEMJob
                Dim loc = Global.Editor.My.MyProject.Forms.FrmITEMLoc
                MouseClick(f.TextBox_ITEMJob)
                Assert.True(job.Visible)
                ' 18 is 16 + 2, so the location picker opens with Loc02 (2) and Loc05 (16) ticked;
                ' box NN stands for 2 to the power NN - 1.
                f.TextBox_ITEMLoc.Text = "18"
                MouseClick(f.TextBox_ITEMLoc)
                ' Opening the location picker hides the job picker.
                Assert.False(job.Visible)
                Assert.True(loc.Visible)
                Assert.Equal({"CheckBox_ITEMLoc02", "CheckBox_ITEMLoc05"}, loc.Controls.OfType(Of CheckBox).Where(Function(b) b.Checked).Select(Function(b) b.Name).OrderBy(Function(n) n))
                ' Ticking Loc01 adds 1, so Sure writes 19 and closes the picker.
                loc.CheckBox_ITEMLoc01.Checked = True
                Click(loc.Button_ITEMLocSure)
                Assert.Equal("19", f.TextBox_ITEMLoc.Text)
                Assert.False(loc.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' The job picker reads and writes the mask in hex for layout 1 and in decimal for layout 2.
    ''' </summary>
    <Fact>
    Public Sub TheJobPickerReadsAndWritesDecimalMasksAndHexMasksByLayout()
        Run(Sub()
                Dim f = MainForm()
                Dim job = Global.Editor.My.MyProject.Forms.FrmITEMJob
                ' Returns the last two characters of each ticked box name, sorted, which is the
                ' box number.
                Dim ticked = Function() job.Controls.OfType(Of CheckBox).Where(Function(b) b.Checked).Select(Function(b) b.Name.Substring(b.Name.Length - 2)).OrderBy(Function(n) n).ToArray()

                Apply(1, item:=Table(NewFolder(), "item_db.txt", Item(22, "501", "红色药水", "0")))
                ' 0x00010002 is 65536 + 2, so boxes 17 and 02 are ticked. Ticking box 03 adds 4,
                ' and the result is written back in the same eight-digit hex form.
                f.TextBox_ITEMJob.Text = "0x00010002"
                MouseClick(f.TextBox_ITEMJob)
                Assert.Equal({"02", "17"}, ticked())
                job.CheckBox_ITEMJob03.Checked = True
                Click(job.Button_ITEMJobSure)
                Assert.Equal("0x00010006", f.TextBox_ITEMJob.Text)

                Apply(2, item:=Table(NewFolder(), "item_db.txt", Item(21, "501", "红色药水", "0")))
                ' In layout 2 the decimal 5 (4 + 1) ticks boxes 01 and 03.
                f.TextBox_ITEMJob.Text = "5"
                MouseClick(f.TextBox_ITEMJob)
                Assert.Equal({"01", "03"}, ticked())
                ' Cancel closes without writing, so the text stays 5.
                Click(job.Button_ITEMJobCancel)
                Assert.Equal("5", f.TextBox_ITEMJob.Text)
                MouseClick(f.TextBox_ITEMJob)
                Click(job.Button_ITEMJobReverse)
                Assert.Equal(24, ticked().Length)
                Assert.DoesNotContain("14", ticked())
                ' Only boxes 02 and 30 stay ticked, giving 2 + 2^29 = 536870914, written in
                ' decimal.
                job.Controls.OfType(Of CheckBox).ToList().ForEach(Sub(b) b.Checked = b.Name.EndsWith("02") Or b.Name.EndsWith("30"))
                Click(job.Button_ITEMJobSure)
                Assert.Equal(CStr(2 + 2 ^ 29), f.TextBox_ITEMJob.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Layout 2 opens FrmITEMUpper and layout 1 opens FrmITEMUpper2, and only the one for the
    ''' current layout is shown.
    ''' </summary>
    <Fact>
    Public Sub TheUpperPickerOfEachLayoutShowsAndWritesItsFlags()
        Run(Sub()
                Dim f = MainForm()
                Dim upper = Global.Editor.My.MyProject.Forms.FrmITEMUpper
                Dim upper2 = Global.Editor.My.MyProject.Forms.FrmITEMUpper2

                Apply(2, item:=Table(NewFolder(), "item_db.txt", Item(21, "501", "红色药水", "0")))
                ' 5 is 4 + 1, so boxes 1 and 3 are ticked. Adding box 8 (128) gives 133.
                f.TextBox_ITEMUpper.Text = "5"
                MouseClick(f.TextBox_ITEMUpper)
                Assert.True(upper.Visible And Not upper2.Visible)
                Assert.True(upper.CheckBox_ITEMUpper1.Checked And upper.CheckBox_ITEMUpper3.Checked And Not upper.CheckBox_ITEMUpper2.Checked)
                upper.CheckBox_ITEMUpper8.Checked = True
                Click(upper.Button_ITEMUpperSure)
                Assert.Equal("133", f.TextBox_ITEMUpper.Text)

                Apply(1, item:=Table(NewFolder(), "item_db.txt", Item(22, "501", "红色药水", "0")))
                ' In FrmITEMUpper2, box 21 is 1, box 22 is 2 and box 23 is 4. So 3 ticks 21 and
                ' 22, and swapping 21 for 23 gives 2 + 4 = 6.
                f.TextBox_ITEMUpper.Text = "3"
                MouseClick(f.TextBox_ITEMUpper)
                Assert.True(upper2.Visible And Not upper.Visible)
                Assert.True(upper2.CheckBox_ITEMUpper21.Checked And upper2.CheckBox_ITEMUpper22.Checked And Not upper2.CheckBox_ITEMUpper23.Checked)
                upper2.CheckBox_ITEMUpper21.Checked = False
                upper2.CheckBox_ITEMUpper23.Checked = True
                Click(upper2.Button_ITEMUpper2Sure)
                Assert.Equal("6", f.TextBox_ITEMUpper.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDropListOpensTheMonsterAndSetsTheRateOrItemOfTheSelectedLines()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                ' Item 501 is dropped by 1002 and 1113 in the first monster table and by 1031 in
                ' the second, giving three drop lines. The 909 drop of 1002 is not listed.
                Dim mobs = Table(d, "mob_db.txt", Mob(57, "1002", "波利", "909", "10", "501", "20"), Mob(57, "1113", "土波利", "501", "30"))
                Dim mobs2 = Table(d, "mob_db2.txt", Mob(57, "1031", "波波利", "501", "40"))
                Apply(2, item:=Table(d, "item_db.txt", Item(21, "501", "红色药水", "0")), mob:=mobs, mob2:=mobs2)
                f.ListBox_Item.SelectedIndex = 0
                Assert.Equal(3, f.ListBox_ItemDrop.Items.Count)

                f.TextBox_MOBFilter.Text = "1002"
                f.ListBox_ItemDrop.SelectedIndex = 2
                DoubleClick(f.ListBox_ItemDrop)
                Assert.Equal("TabPage_MOB", f.TabControl_Editor.SelectedTab.Name)
                Assert.Equal("1031|波波利", f.ListBox_Mob.SelectedItem)
                Assert.Equal("1031", f.TextBox_MOBID.Text)

                f.ListBox_ItemDrop.SetSelected(0, True)
                f.ComboBox_DropObject.SelectedIndex = 0
                f.TextBox_DropObject.Text = "55"
                Reply(MsgBoxResult.Yes)
                Click(f.Button_DropObjectSure)
                f.ListBox_ItemDrop.ClearSelected()
                f.ListBox_ItemDrop.SelectedIndex = 1
                f.ComboBox_DropObject.SelectedIndex = 1
                f.TextBox_DropObject.Text = "502"
                Reply(MsgBoxResult.Yes)
                Click(f.Button_DropObjectSure)
                ' Drop changes belong to the monster tables and reach both files through the
                ' monster save.
                Click(f.Button_MOBSave)
                Assert.Equal({Mob(57, "1002", "波利", "909", "10", "501", "55"), Mob(57, "1113", "土波利", "502", "30")}, ReadTable(mobs))
                Assert.Equal({Mob(57, "1031", "波波利", "501", "55")}, ReadTable(mobs2))
            End Sub)
    End Sub

    <Fact>
    Public Sub DescriptionsAreImportedEditedAndExportedInTheSameLayout()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Apply(1, item:=Table(d, "item_db.txt", Item(22, "501", "红色药水", "0"), Item(22, "502", "橙色药水", "0")),
                      item2:=Table(d, "item_db2.txt", Item(22, "1201", "小刀", "4")))
                ' The file starts with a comment line. It holds an entry for 999, which no loaded
                ' item has, and a two-line text for 1201 between its id# line and the closing #.
                Dim desc = Table(d, "idnum2itemdesctable.txt", "// descriptions", "1201#", "短刀。", "重量 : 40", "#", "999#", "无此道具", "#", "501#", "红色的药水", "#")
                Reply(desc)
                Click(f.Button_Inputidnum2itemdesctable)
                ' Index 2 is 1201, the only row of the second item table, listed after the two
                ' rows of the first.
                f.ListBox_Item.SelectedIndex = 2
                Assert.Equal({"短刀。", "重量 : 40"}, f.RichTextBox_itemdesctable.Lines)

                f.ListBox_Item.SelectedIndex = 1
                ' 502 has no imported description, so the box is empty until text is typed and
                ' stored with Button_ITEMDesc.
                Assert.Equal("", f.RichTextBox_itemdesctable.Text)
                f.RichTextBox_itemdesctable.Text = "橙色的药水"
                Click(f.Button_ITEMDesc)
                f.ListBox_Item.ClearSelected()
                f.ListBox_Item.SelectedIndex = 0
                Assert.Equal("红色的药水", f.RichTextBox_itemdesctable.Text)

                Dim output = Path.Combine(d, "out.txt")
                Reply(output)
                Click(f.Button_Outputidnum2itemdesctable)
                ' The export follows the order of the item list, not of the imported file. It
                ' leaves out the comment line and the 999 entry that matches no item.
                Assert.Equal({"501#", "红色的药水", "#", "502#", "橙色的药水", "#", "1201#", "短刀。", "重量 : 40", "#"}, ReadTable(output))

                ' Reloading starts over, and the next import gives only 502 a description.
                Apply(1, item:=Table(d, "item_db.txt", Item(22, "501", "红色药水", "0"), Item(22, "502", "橙色药水", "0")),
                      item2:=Table(d, "item_db2.txt", Item(22, "1201", "小刀", "4")))
                Reply(Table(d, "desc.txt", "502#", "橙色的药水", "#"))
                Click(f.Button_Inputidnum2itemdesctable)
                ' Button_SCHEmptyDesc keeps only items without a description, so 502 disappears.
                ' Selecting in the reduced list still fills the fields of the right row.
                Click(f.Button_SCHEmptyDesc)
                Assert.Equal({"501|红色药水", "1201|小刀"}, Lines(f.ListBox_Item))
                f.ListBox_Item.SelectedIndex = 1
                Assert.Equal("1201", f.TextBox_ITEMID.Text)

                ' The help text shows an example in the id# form.
                Click(f.Button_DescHelp)
                Assert.Contains("501#", Messages.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheFourClientTablesFromTheLiveRowsOfBothItemTables()
        Run(Sub()
                Dim f = MainForm()
                Dim d = NewFolder()
                Apply(1, item:=Table(d, "item_db.txt", "501,Red_Potion,红色药水,0,50,,70,,,,,0xFFFFFFFF,7,2,,,,,,{},{},{}",
                                     "1201,Knife,小刀,4,50,,400,17,,1,3,0x00000001,7,2,2,1,1,1,1,{},{},{}",
                                     "1202,Knife_,小刀,4,50,,400,17,,1,4,0x00000001,7,2,2,1,1,1,1,{},{},{}"),
                      item2:=Table(d, "item_db2.txt", "2301,Cotton_Shirt,棉衣,5,10,,100,,1,,1,0xFFFFFFFF,7,2,16,,0,1,0,{},{},{}"))
                ' 1202 is deleted first and must be absent from all four exported tables.
                f.ListBox_Item.SelectedIndex = 2
                Reply(MsgBoxResult.Yes)
                Click(f.Button_ITEMDelete)

                f.SaveFileDialog.InitialDirectory = d
                ' Yes answers the export question, and the four empty answers go to the save
                ' dialogs. The files are expected in d under the names read below.
                Reply(MsgBoxResult.Yes, "", "", "", "")
                Click(f.Button_OutputITEMDATA)
                Dim read = Function(name As String) ReadTable(Path.Combine(d, name & ".txt"))
                ' The display name carries the slot count as [nS] only when the slot column is
                ' set, so the potion has none.
                Assert.Equal({"501#红色药水#", "1201#小刀[3S]#", "2301#棉衣[1S]#"}, read("idnum2itemdisplaynametable"))
                ' Each item gets its id, then columns 7 and 8, with an empty value written as 0.
                ' The knife has 17 in column 7 and the shirt has 1 in column 8.
                Assert.Equal({"501#", "0#0#", "//红色药水", "1201#", "17#0#", "//小刀", "2301#", "0#1#", "//棉衣"}, read("itemparamtable"))
                ' Items with an empty slot column, here the potion, are left out.
                Assert.Equal({"1201#3#", "//小刀", "2301#1#", "//棉衣"}, read("itemslotcounttable"))
                ' Column 14, the location mask, is written with empty as 0: potion 0, knife 2,
                ' shirt 16.
                Assert.Equal({"501#", "0#", "//红色药水", "1201#", "2#", "//小刀", "2301#", "16#", "//棉衣"}, read("itemslottable"))
            End Sub)
    End Sub
End Class

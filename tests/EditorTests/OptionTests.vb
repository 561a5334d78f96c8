''' <summary>
''' Drives the editor's options page through the Ui helpers and checks its effects. The tests cover
''' which fields each of the three layouts locks, which rows each layout reports as the wrong width,
''' where a browse button puts its path, and that saved options come back after a restart. They also
''' cover how the three delete modes write a removed row, how a backup copies files and asks before
''' overwriting, and that closing with unsaved work asks first. Each test writes its tables into a
''' new folder, queues dialog answers with Reply before the click that opens the dialog, and reads
''' RichTextBoxErr or Messages for what the program reported.
''' </summary>
Public Class OptionTests
    <Fact>
    Public Sub EachLayoutLocksTheFieldsItLacksAndReportsRowsOfAnotherWidth()
        Run(Sub()
                Dim d = NewFolder()
                Dim items = Table(d, "item_db.txt", Item(20, "501", "红色药水", "0"), Item(22, "502", "橙色药水", "0"))
                Dim mobs = Table(d, "mob_db.txt", Mob(57, "1002", "波利"))
                Dim f = MainForm()

                ' Reports pile up in RichTextBoxErr across applies, so its length before Apply
                ' marks where this apply's reports begin.
                Dim before = f.RichTextBoxErr.TextLength
                ' Layout 3 accepts 20-column item rows and 57-column monster rows, so 501 and
                ' monster 1002 load. Row 502 has 22 columns, so it is reported with its row text
                ' and the found/expected count 22/20.
                Apply(3, item:=items, mob:=mobs)
                Assert.Equal({"锁定！", "此项无效，就此锁定！", "此项无效，就此锁定！"}, {f.TextBox_ITEMUpper.Text, f.TextBox_ITEMUnequip_Script.Text, f.TextBox_MOBIName.Text})
                Assert.False(f.TextBox_ITEMUpper.Enabled Or f.TextBox_ITEMUnequip_Script.Enabled Or f.TextBox_MOBIName.Enabled)
                ' The filter's entry for this column is numbered 13 under layouts 3 and 2 and 14
                ' under layout 1, so the numbering shifts with the layout.
                Assert.Contains("13、装备位置", f.ComboBox_ITEMFilter.Items.Cast(Of String))
                Assert.Equal("1002|波利", Lines(f.ListBox_Mob).Single())
                Dim errors = f.RichTextBoxErr.Text.Substring(before)
                Assert.Contains("502,E_502,橙色药水", errors)
                Assert.Contains("22/20", errors)
                Assert.DoesNotContain("501,", errors)

                ' Layout 2 unlocks only ITEMUpper of the three boxes; its error reports are not
                ' checked here.
                Apply(2, item:=items, mob:=mobs)
                Assert.True(f.TextBox_ITEMUpper.Enabled)
                Assert.False(f.TextBox_ITEMUnequip_Script.Enabled Or f.TextBox_MOBIName.Enabled)
                Assert.Contains("13、装备位置", f.ComboBox_ITEMFilter.Items.Cast(Of String))

                before = f.RichTextBoxErr.TextLength
                ' Layout 1 expects 22 item and 58 monster columns, so the reports flip: 501 shows
                ' 20/22, the monster shows 57/58, and 502 now loads.
                Apply(1, item:=items, mob:=mobs)
                Assert.True(f.TextBox_ITEMUpper.Enabled And f.TextBox_ITEMUnequip_Script.Enabled And f.TextBox_MOBIName.Enabled)
                Assert.Contains("14、装备位置", f.ComboBox_ITEMFilter.Items.Cast(Of String))
                Assert.Contains("11、宠物饲料", f.ContextMenuStrip_ITEMType.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                errors = f.RichTextBoxErr.Text.Substring(before)
                Assert.Contains("20/22", errors)
                Assert.Contains("57/58", errors)
                Assert.DoesNotContain("502,", errors)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowsingPutsTheChosenTableIntoItsOwnPathBox()
        Run(Sub()
                Dim d = NewFolder()
                Dim skills2 = Table(d, "mob_skill_db2.txt", "// skills")
                Dim f = MainForm()
                f.OpenFileDialog.InitialDirectory = d
                ' The box is emptied first so that only the browse can fill it.
                f.TextBox_MOBSKDb2.Text = ""
                ' The empty reply accepts the file name the dialog proposes in InitialDirectory,
                ' so this passes only if Button_Open6's dialog proposes mob_skill_db2.txt and its
                ' result lands in TextBox_MOBSKDb2.
                Reply("")
                Click(f.Button_Open6)
                Assert.Equal(skills2, f.TextBox_MOBSKDb2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSavedConfigurationIsRestoredAtTheNextStart()
        Run(Sub()
                ' Config.dat sits in the program's folder and would be read by every later start,
                ' so Finally deletes it whatever the outcome.
                Try
                    Dim d = NewFolder()
                    ' A 21-column row is what layout 2 lists, as the restored list below shows.
                    Dim items = Table(d, "item_db.txt", Item(21, "501", "红色药水", "0"))
                    Dim f = MainForm()
                    f.RadioAthena2.Checked = True
                    f.RadioDelete3.Checked = True
                    f.TextBox_ITEMDb.Text = items
                    ' This path points to a file that does not exist, and the assertion below
                    ' expects it to come back empty after the restart.
                    f.TextBox_ITEMDb2.Text = Path.Combine(d, "gone.txt")
                    f.TextBox_MOBDb.Text = ""
                    f.TextBox_MOBDb2.Text = ""
                    f.TextBox_MOBSKDb.Text = ""
                    f.TextBox_MOBSKDb2.Text = ""
                    f.TextBox_BAKPath.Text = d & "\"
                    Click(f.Button_SaveConfig)
                    Assert.Equal({"配置保存完成!"}, Messages)
                    Assert.True(File.Exists(ProgramFile("Config.dat")))

                    ' Restart answers the close question with Yes and opens a fresh form that
                    ' reads Config.dat. Since 501 is then listed, the restored options were
                    ' applied as well as shown.
                    f = Restart()
                    Assert.True(f.RadioAthena2.Checked And f.RadioDelete3.Checked)
                    Assert.Equal({items, "", d & "\"}, {f.TextBox_ITEMDb.Text, f.TextBox_ITEMDb2.Text, f.TextBox_BAKPath.Text})
                    Assert.Equal({"501|红色药水"}, Lines(f.ListBox_Item))
                Finally
                    File.Delete(ProgramFile("Config.dat"))
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ADeletedRowIsSavedAsTheDeleteModeSaysAndTheOtherRowsStay()
        Run(Sub()
                Dim f = MainForm()
                Dim first = "1002,波利@说话,idle,197,1,2000,0,5000,yes,self,always,0,,,,,,,"
                ' This row ends in braces holding a comma and must be written back verbatim in
                ' every mode.
                Dim second = "1113,土波利@治愈,any,28,1,500,0,5000,yes,self,myhpltmaxrate,50,,,,,,,{1,2}"
                Dim modes = {f.RadioDelete1, f.RadioDelete2, f.RadioDelete3}
                ' Expected per mode: mode 1 keeps the deleted row behind a "//" prefix, mode 2
                ' drops it, and mode 3 leaves an empty line in its place. The header and the other
                ' row are unchanged in all three.
                Dim expected = {({"// skills", "//" & first, second}), ({"// skills", second}), ({"// skills", "", second})}
                For mode = 0 To 2
                    ' Each mode gets a fresh folder, so it saves its own untouched copy of the
                    ' table.
                    Dim skills = Table(NewFolder(), "mob_skill_db.txt", "// skills", first, second)
                    modes(mode).Checked = True
                    Apply(1, skill:=skills)
                    f.ListBox_MobSk.SelectedIndex = 0
                    ' Yes answers the delete confirmation.
                    Reply(MsgBoxResult.Yes)
                    Click(f.Button_MOBSKDelete)
                    Assert.Equal({"1113|土波利@治愈"}, Lines(f.ListBox_MobSk))
                    Click(f.Button_MOBSKSave)
                    Assert.Equal(expected(mode), ReadTable(skills))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub BackingUpCopiesEachTableIntoTheChosenFolderAndAsksBeforeOverwriting()
        Run(Sub()
                Dim d = NewFolder()
                Dim bak = NewFolder()
                Dim f = MainForm()
                ' The sources are named items.txt and mobs2.txt but are backed up as item_db.txt
                ' and mob_db2.txt, so the backup name follows the path box used. Boxes left empty
                ' are skipped, leaving two files.
                f.TextBox_ITEMDb.Text = Table(d, "items.txt", "1")
                f.TextBox_ITEMDb2.Text = ""
                f.TextBox_MOBDb.Text = ""
                f.TextBox_MOBDb2.Text = Table(d, "mobs2.txt", "2")
                f.TextBox_MOBSKDb.Text = ""
                f.TextBox_MOBSKDb2.Text = ""

                ' With no backup path, the click only shows a message and copies nothing.
                f.TextBox_BAKPath.Text = ""
                Click(f.Button_BAKNow)
                Assert.Equal({"请先选择备份路径!"}, Messages)

                ' Answers the folder dialog; the path box then gets the folder with a trailing
                ' backslash.
                Reply(bak)
                Click(f.Button_SETPATH)
                Assert.Equal(bak & "\", f.TextBox_BAKPath.Text)
                ' AutoMKDir makes the backup go into a subfolder named by DateString, VB's current
                ' date text.
                f.CheckBox_AutoMKDir.Checked = True
                f.CheckBox_BestrowInfo.Checked = True
                Click(f.Button_BAKNow)
                Dim dated = Path.Combine(bak, DateString)
                Assert.Equal({"item_db.txt", "mob_db2.txt"}, Directory.GetFiles(dated).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
                Assert.Equal({"2"}, ReadTable(Path.Combine(dated, "mob_db2.txt")))

                File.WriteAllText(f.TextBox_ITEMDb.Text, "1 changed")
                File.WriteAllText(f.TextBox_MOBDb2.Text, "2 changed")
                ' The overwrite questions come for item_db first, then mob_db2. No keeps the old
                ' item copy "1", and Yes replaces the mob_db2 copy.
                Reply(MsgBoxResult.No, MsgBoxResult.Yes)
                Click(f.Button_BAKNow)
                Assert.Equal({"1"}, ReadTable(Path.Combine(dated, "item_db.txt")))
                Assert.Equal({"2 changed"}, ReadTable(Path.Combine(dated, "mob_db2.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingWithUnsavedWorkListsItAndNoKeepsTheWindowOpen()
        Run(Sub()
                ' Restart gives a new form, so the close message counts exactly one unsaved
                ' operation.
                Dim f = Restart()
                Apply(1, item:=Table(NewFolder(), "item_db.txt", Item(22, "501", "红色药水", "0")))
                f.ListBox_Item.SelectedIndex = 0
                Click(f.Button_ITEMModify)
                ' Queued after the modify click, so any box that click shows gets OK and the No
                ' goes to the close question.
                Reply(MsgBoxResult.No)
                f.Close()
                ' No cancels the close, leaving the form open.
                Assert.True(f.Visible)
                Assert.StartsWith("道具数据已经做了1次操作未保存,", Messages.Last())
                Reply(MsgBoxResult.Yes)
                f.Close()
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub
End Class

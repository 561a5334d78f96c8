''' <summary>
''' Checks the monster spawn page: a list of spawn files that is saved to and loaded from
''' mobcfg.dat, the spawn rows shown for the selected monster, viewing and editing a file in
''' RichTextBox_Mobster, and saving edits back to disk. SpawnFiles prepares each test by applying a
''' mob_db with monsters 1002 and 1113 and adding two spawn files through the append button's file
''' dialog. Field8 and Field1 are the tab-separated rows for 1002 that the tests expect to see
''' listed.
''' </summary>
Public Class SpawnTests
    ''' <summary>
    ''' The two rows differ in map and in the number after the id (5 versus 10), so tests can tell
    ''' them apart and edit one.
    ''' </summary>
    Private Shared ReadOnly Field8 As String = "prt_fild08,0,0,0,0" & vbTab & "monster" & vbTab & "波利" & vbTab & "1002,5,0,0,0"
    Private Shared ReadOnly Field1 As String = "pay_fild01,0,0,0,0" & vbTab & "monster" & vbTab & "波利" & vbTab & "1002,10,0,0,0"

    ''' <summary>Two spawn files in a new folder, and a mob_db with the monster 1002, applied.</summary>
    Private Shared Function SpawnFiles(f As Global.Editor.FrmEditor) As String()
        Dim d = NewFolder()
        ' Besides Field8, a.txt holds a header comment, a commented copy, and a row for 10020,
        ' whose id only starts with 1002. Only Field8 should count as a row of monster 1002.
        Dim a = Table(d, "a.txt", "// 南门外", Field8, "//" & Field8.Replace(",5,", ",1,"), Field8.Replace(vbTab & "1002,", vbTab & "10020,"))
        Dim b = Table(d, "b.txt", Field1)
        Click(f.Button_MOB)
        Apply(1, mob:=Table(d, "mob_db.txt", Mob(58, "1002", "波利"), Mob(58, "1113", "土波利")))
        ' The form is the shared default instance, so the list may still hold entries from earlier
        ' tests.
        f.ListBox_MobsterFile.Items.Clear()
        ' Each Reply answers the file dialog of the append click that follows it.
        Reply(a)
        Click(f.Button_AppendFile)
        Reply(b)
        Click(f.Button_AppendFile)
        Return {a, b}
    End Function

    <Fact>
    Public Sub TheSpawnFileListIsKeptSavedAndLoadedAgain()
        Run(Sub()
                Try
                    Dim f = MainForm()
                    Dim files = SpawnFiles(f)
                    Assert.Equal(files, Lines(f.ListBox_MobsterFile))
                    Click(f.Button_DeleteFile)
                    Assert.Equal({files(0)}, Lines(f.ListBox_MobsterFile))
                    Reply(files(1))
                    Click(f.Button_AppendFile)
                    Click(f.Button_SavePath)
                    ' mobcfg.dat holds one path per line, in list order.
                    Assert.Equal(files, ReadTable(ProgramFile("mobcfg.dat")))

                    ' b.txt gains a second 1002 row after saving, so the count checked below shows
                    ' files are read when the monster is selected.
                    File.WriteAllLines(files(1), {Field1, Field1.Replace("pay_fild01", "pay_fild02")})
                    f.ListBox_MobsterFile.Items.Clear()
                    Click(f.Button_LoadPath)
                    Assert.Equal(files, Lines(f.ListBox_MobsterFile))
                    f.ListBox_Mob.SelectedIndex = 0
                    ' These are Field8 plus the two rows of b.txt; the commented row and the 10020
                    ' row in a.txt are skipped.
                    Assert.Equal(3, f.ListBox_Mobster.Items.Count)
                Finally
                    File.Delete(ProgramFile("mobcfg.dat"))
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAMonsterListsItsSpawnLinesButNotCommentedOnes()
        Run(Sub()
                Dim f = MainForm()
                SpawnFiles(f)
                f.ListBox_Mob.SelectedIndex = 0
                Assert.Equal({Field8, Field1}, Lines(f.ListBox_Mobster))
                Assert.True(f.ListBox_Mobster.Visible)
                f.ListBox_Mob.ClearSelected()
                f.ListBox_Mob.SelectedIndex = 1
                ' Monster 1113 has no rows in either file, so its list is empty.
                Assert.Empty(Lines(f.ListBox_Mobster))
            End Sub)
    End Sub

    <Fact>
    Public Sub AFileOrASpawnLineIsShownAndReturnGoesBackToTheLines()
        Run(Sub()
                Dim f = MainForm()
                Dim files = SpawnFiles(f)
                f.ListBox_Mob.SelectedIndex = 0
                f.ListBox_MobsterFile.SelectedIndex = 0
                DoubleClick(f.ListBox_MobsterFile)
                Assert.True(f.RichTextBox_Mobster.Visible And Not f.ListBox_Mobster.Visible)
                ' Only the first four lines are compared, which are the rows of a.txt.
                Assert.Equal(ReadTable(files(0)), f.RichTextBox_Mobster.Lines.Take(4))

                Click(f.Button_MobRet)
                Assert.True(f.ListBox_Mobster.Visible And Not f.RichTextBox_Mobster.Visible)

                f.ListBox_Mobster.SelectedIndex = 1
                ' Double-clicking a spawn row opens its file with that row selected; index 1 is
                ' Field1 from b.txt.
                DoubleClick(f.ListBox_Mobster)
                Assert.True(f.RichTextBox_Mobster.Visible)
                Assert.Equal(Field1, f.RichTextBox_Mobster.Lines(0))
                Assert.Equal(Field1, f.RichTextBox_Mobster.SelectedText)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEditedFileIsTakenBackAndSaved()
        Run(Sub()
                ' A fresh form is used so the close message counts exactly one unsaved operation.
                Dim f = Restart()
                Dim files = SpawnFiles(f)
                f.ListBox_MobsterFile.SelectedIndex = 0
                DoubleClick(f.ListBox_MobsterFile)
                f.RichTextBox_Mobster.Text = f.RichTextBox_Mobster.Text.Replace("1002,5,", "1002,9,")
                Click(f.Button_MobFileUpdate)
                ' The update writes BakMobs.txt in the program folder and counts as one unsaved
                ' operation.
                Assert.True(File.Exists(ProgramFile("BakMobs.txt")))
                Reply(MsgBoxResult.No)
                f.Close()
                Assert.Contains("怪物分布数据已经做了1次操作未保存", Messages.Last())

                Click(f.Button_SaveFile)
                Assert.Equal("保存完成!", Messages.Last())
                ' Row 1 of a.txt is Field8; only it changed, and b.txt is left untouched.
                Assert.Equal(Field8.Replace(",5,", ",9,"), ReadTable(files(0))(1))
                Assert.Equal({Field1}, ReadTable(files(1)))
                Reply(MsgBoxResult.No)
                f.Close()
                ' After saving, closing asks only the plain question, so saving cleared the
                ' unsaved count.
                Assert.Equal("即将关闭程序，您确定要离开？", Messages.Last())
                f.ListBox_Mob.SelectedIndex = 0
                ' The list shows the saved edit.
                Assert.Equal(Field8.Replace(",5,", ",9,"), Lines(f.ListBox_Mobster)(0))
            End Sub)
    End Sub
End Class

Public Class StartTests
    <Fact>
    Public Sub ApplyingTheOptionsListsTheRowsOfEachTableAndReportsWrongRows()
        Run(Sub()
                Dim d = NewFolder()
                Dim old = {"/* old items", Item(22, "8001", "旧物", "0"), "*/", Item(22, "8002", "新物", "0")}
                Dim items2 = Table(d, "item_db2.txt", old)
                Apply(1, item:=Table(d, "item_db.txt", "// items", Item(22, "501", "红色药水", "0"), Item(22, "1201", "小刀", "4", "3"), "1202,Knife,短"), item2:=items2,
                      mob:=Table(d, "mob_db.txt", Mob(58, "1002", "波利")),
                      skill:=Table(d, "mob_skill_db.txt", "1002,波利@说话,idle,197,1,2000,0,5000,yes,self,always,0,,,,,,,"))
                Dim f = MainForm()
                ' 1201 was given slots 3 and is listed with [3] after its name.
                Assert.Equal({"501|红色药水", "1201|小刀[3]"}, Lines(f.ListBox_Item).Take(2))
                Assert.Equal({"1002|波利"}, Lines(f.ListBox_Mob))
                Assert.Equal({"1002|波利@说话"}, Lines(f.ListBox_MobSk))
                Assert.Contains("1202,Knife,短" & vbCrLf & "格式列数比例为：3/22", f.RichTextBoxErr.Text)
                Assert.Equal({"8002|新物"}, Lines(f.ListBox_Item).Skip(3))
                Click(f.Button_ITEMSave)
                Assert.Equal(old, ReadTable(items2))
            End Sub)
    End Sub
End Class

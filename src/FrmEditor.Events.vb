' Handles the editor form's buttons, context menus and popup toggles, and saves and restores its
' settings. On load, LoadConfig reads Config.dat from the application directory into the radio
' buttons and path boxes, and then the enable handler loads, decodes and lists each database whose
' path exists. Button_SaveConfig_Click writes the same fields in the same line order that
' LoadConfig reads them back, so the two must change together. Each popup toggle first hides the
' related popups, then shows or hides its own form with the editor as owner. Backup copies each
' existing database file to fixed names in a chosen folder, and closing asks for confirmation and
' lists any nonzero unsaved-change counters.
Option Strict Off

Imports VB = Microsoft.VisualBasic

Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form


    '-------------------------------------------------------------------
    'Event procedures
    '-------------------------------------------------------------------

    Private Sub Button_EnableConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_EnableConfig.Click


        ' Any error from the setup calls or from a database load jumps to the message at the end.
        ' Steps already finished stay done, and the remaining databases are not loaded.
        On Error GoTo EXIT_Button_EnableConfig_Click
        Config_On()
        Form_Style()
        ' Each database is processed only if the file at its DBPath exists. DBInput, DBDecode and
        ' ViewItemList are then called in that order on the same pair of variables. Both item
        ' databases pass ItemStyle, and each has its own Point variable.
        If My.Computer.FileSystem.FileExists(DBItemEx.DBPath) = True Then
            DBInput(DBItem, DBItemEx)
            DBDecode(DBItem, DBItemEx, ItemStyle)
            ViewItemList(DBItem, DBItemEx, PointItem)
        End If
        If My.Computer.FileSystem.FileExists(DBItemEx2.DBPath) = True Then
            DBInput(DBItem2, DBItemEx2)
            DBDecode(DBItem2, DBItemEx2, ItemStyle)
            ViewItemList(DBItem2, DBItemEx2, PointItem2)
        End If
        ' The size is taken after both item loads, as the sum of their DBRows. With 100 and 20
        ' rows, ReDim 0 To 120 gives 121 slots. ReDim without Preserve discards whatever DBdesc
        ' held before.
        DBdescRows = DBItemEx.DBRows + DBItemEx2.DBRows
        ReDim DBdesc(0 To DBdescRows)
        ' The mob databases follow the same input, decode and list order, using MobStyle and
        ' ViewMobList.
        If My.Computer.FileSystem.FileExists(DBMobEx.DBPath) = True Then
            DBInput(DBMob, DBMobEx)
            DBDecode(DBMob, DBMobEx, MobStyle)
            ViewMobList(DBMob, DBMobEx, PointMob)
        End If
        If My.Computer.FileSystem.FileExists(DBMobEx2.DBPath) = True Then
            DBInput(DBMob2, DBMobEx2)
            DBDecode(DBMob2, DBMobEx2, MobStyle)
            ViewMobList(DBMob2, DBMobEx2, PointMob2)
        End If
        ' The mob skill databases pass MobskStyle and are listed by ViewMobSkList.
        If My.Computer.FileSystem.FileExists(DBMobSkEx.DBPath) = True Then
            DBInput(DBMobSk, DBMobSkEx)
            DBDecode(DBMobSk, DBMobSkEx, MobskStyle)
            ViewMobSkList(DBMobSk, DBMobSkEx, PointMobSk)
        End If
        If My.Computer.FileSystem.FileExists(DBMobSkEx2.DBPath) = True Then
            DBInput(DBMobSk2, DBMobSkEx2)
            DBDecode(DBMobSk2, DBMobSkEx2, MobskStyle)
            ViewMobSkList(DBMobSk2, DBMobSkEx2, PointMobSk2)
        End If
        Exit Sub

' This shows the error text in a message box. The form stays usable with whatever data had loaded
' before the failure.
EXIT_Button_EnableConfig_Click:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' One handler serves four buttons. It clears MobItemIndex to -1 and then picks the tab page by
    ''' matching the sender's Name against each button's Name.
    ''' </summary>
    Private Sub Button_ITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ITEM.Click, Button_MOB.Click, Button_MOBSK.Click, Button_OPTION.Click

        MobItemIndex = -1
        Select Case CType(sender, Button).Name
            Case Button_ITEM.Name
                TabControl_Editor.SelectTab("TabPage_ITEM")
            Case Button_MOB.Name
                TabControl_Editor.SelectTab("TabPage_MOB")
            Case Button_MOBSK.Name
                TabControl_Editor.SelectTab("TabPage_MOBSK")
            Case Button_OPTION.Name
                TabControl_Editor.SelectTab("TabPage_OPTION")
        End Select

    End Sub

    ''' <summary>
    ''' Menu entries carry a numeric code in their first two characters. For example, text starting
    ''' "05" gives CLng 5, and the box shows "5". If those characters are not numeric, CLng raises
    ''' an error, Resume Next skips the assignment, and the box keeps its old value.
    ''' </summary>
    Private Sub ContextMenuStrip_ItemType_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_ITEMType.ItemClicked

        On Error Resume Next
        TextBox_ITEMType.Text = CLng(VB.Left(e.ClickedItem.Text, 2))
    End Sub

    ''' <summary>
    ''' This uses the same two-character numeric prefix rule as the item type menu.
    ''' </summary>
    Private Sub ContextMenuStrip_ITEMRefine_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_ITEMRefine.ItemClicked

        On Error Resume Next
        TextBox_ITEMRefine.Text = CLng(VB.Left(e.ClickedItem.Text, 2))
    End Sub

    ''' <summary>
    ''' This also uses the two-character prefix, converted through CLng, so a leading zero is
    ''' dropped.
    ''' </summary>
    Private Sub ContextMenuStrip_ITEMGender_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_ITEMGender.ItemClicked

        On Error Resume Next
        TextBox_ITEMGender.Text = CLng(VB.Left(e.ClickedItem.Text, 2))
    End Sub

    ''' <summary>
    ''' The scale code is read from the first two characters of the clicked entry.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBScale_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBScale.ItemClicked

        On Error Resume Next
        TextBox_MOBScale.Text = CLng(VB.Left(e.ClickedItem.Text, 2))
    End Sub

    ''' <summary>
    ''' The race code is parsed the same way. A non-numeric prefix leaves TextBox_MOBRace unchanged.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBRace_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBRace.ItemClicked

        On Error Resume Next
        TextBox_MOBRace.Text = CLng(VB.Left(e.ClickedItem.Text, 2))
    End Sub

    ''' <summary>
    ''' Skill menus copy a text code instead of a number. The first six characters are kept and Trim
    ''' strips padding, so shorter codes must be space-padded to six. There is no conversion, so no
    ''' error path is expected here.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBSKSTATE_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBSKSTATE.ItemClicked

        On Error Resume Next
        TextBox_MOBSKSTATE.Text = Trim(VB.Left(e.ClickedItem.Text, 6))
    End Sub

    ''' <summary>
    ''' The target code takes a seven-character prefix, trimmed.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBSKtarget_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBSKtarget.ItemClicked

        On Error Resume Next
        TextBox_MOBSKtarget.Text = Trim(VB.Left(e.ClickedItem.Text, 7))
    End Sub

    ''' <summary>
    ''' The cancelable code takes a three-character prefix, trimmed.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBSKcancelable_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBSKcancelable.ItemClicked

        On Error Resume Next
        TextBox_MOBSKcancelable.Text = Trim(VB.Left(e.ClickedItem.Text, 3))
    End Sub

    ''' <summary>
    ''' The condition type code takes a seventeen-character prefix, trimmed. Left returns the whole
    ''' text if the entry is shorter.
    ''' </summary>
    Private Sub ContextMenuStrip_MOBSKcondition_type_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_MOBSKcondition_type.ItemClicked

        On Error Resume Next
        TextBox_MOBSKcondition_type.Text = Trim(VB.Left(e.ClickedItem.Text, 17))
    End Sub

    ''' <summary>
    ''' FrmMOBElement is hidden first so the two mob popups are never open together. A second click
    ''' on the box hides FrmMOBMode again.
    ''' </summary>
    Private Sub TextBox_MOBMode_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBMode.MouseClick

        On Error Resume Next
        FrmMOBElement.Visible = False
        If FrmMOBMode.Visible = False Then
            FrmMOBMode.Show(Me)
        Else
            FrmMOBMode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the mode toggle: FrmMOBMode is hidden, then FrmMOBElement is shown or hidden.
    ''' </summary>
    Private Sub TextBox_MOBElement_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_MOBElement.MouseClick

        On Error Resume Next
        FrmMOBMode.Visible = False
        If FrmMOBElement.Visible = False Then
            FrmMOBElement.Show(Me)
        Else
            FrmMOBElement.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The other three item popups are hidden before FrmITEMLoc is toggled, so at most one of them
    ''' is shown by this click.
    ''' </summary>
    Private Sub TextBox_ITEMLoc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMLoc.MouseClick

        On Error Resume Next
        FrmITEMUpper.Visible = False
        FrmITEMUpper2.Visible = False
        FrmITEMJob.Visible = False

        If FrmITEMLoc.Visible = False Then
            FrmITEMLoc.Show(Me)
        Else
            FrmITEMLoc.Visible = False
        End If
    End Sub

    Private Sub Button_ITEMUpperCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        On Error Resume Next
        FrmITEMUpper.Visible = False
    End Sub

    ''' <summary>
    ''' ItemStyle decides which upper popup applies. With 19, both are hidden. With 20, FrmITEMUpper
    ''' toggles and FrmITEMUpper2 is hidden. With 21, it is the other way round. Any other value
    ''' leaves both upper popups as they were, though Loc and Job are still hidden.
    ''' </summary>
    Private Sub TextBox_ITEMUpper_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMUpper.MouseClick

        On Error Resume Next
        FrmITEMLoc.Visible = False
        FrmITEMJob.Visible = False

        Select Case ItemStyle
            Case 19
                FrmITEMUpper.Visible = False
                FrmITEMUpper2.Visible = False
            Case 20
                FrmITEMUpper2.Visible = False

                If FrmITEMUpper.Visible = False Then
                    FrmITEMUpper.Show(Me)
                Else
                    FrmITEMUpper.Visible = False
                End If
            Case 21
                FrmITEMUpper.Visible = False

                If FrmITEMUpper2.Visible = False Then
                    FrmITEMUpper2.Show(Me)
                Else
                    FrmITEMUpper2.Visible = False
                End If
            Case Else

        End Select
    End Sub

    Private Sub Button_ITEMUpper2Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        On Error Resume Next
        FrmITEMUpper2.Visible = False
    End Sub

    ''' <summary>
    ''' FrmITEMJob is toggled only after both upper popups and FrmITEMLoc are hidden.
    ''' </summary>
    Private Sub TextBox_ITEMJob_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_ITEMJob.MouseClick

        On Error Resume Next
        FrmITEMUpper.Visible = False
        FrmITEMUpper2.Visible = False
        FrmITEMLoc.Visible = False

        If FrmITEMJob.Visible = False Then
            FrmITEMJob.Show(Me)
        Else
            FrmITEMJob.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' After a filter column is chosen, focus moves to the filter text box so typing can start at
    ''' once.
    ''' </summary>
    Private Sub ComboBox_ITEMFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_ITEMFilter.SelectedIndexChanged

        On Error Resume Next
        TextBox_ITEMFilter.Select()
    End Sub

    Private Sub ComboBox_MOBFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_MOBFilter.SelectedIndexChanged

        On Error Resume Next
        TextBox_MOBFilter.Select()
    End Sub

    Private Sub ComboBox_MOBSKFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_MOBSKFilter.SelectedIndexChanged

        On Error Resume Next
        TextBox_MOBSKFilter.Select()
    End Sub

    ''' <summary>
    ''' This rewrites Config.dat in the application directory; append False replaces the old file,
    ''' in the system default encoding. The lines are, in order: the checked Athena radio text, six
    ''' database paths, the backup path, and a delete-mode keyword. LoadConfig reads by position, so
    ''' exactly one Athena radio and one delete radio must be checked for the lines to align.
    ''' </summary>
    Private Sub Button_SaveConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SaveConfig.Click

        On Error GoTo EXIT_Button_SaveConfig_Click
        Dim AppDir As String
        AppDir = My.Application.Info.DirectoryPath
        ' A backslash is appended only when missing. "C:\App" becomes "C:\App\", while a root such
        ' as "C:\" is left as is.
        AppDir = AppDir & (IIf(VB.Right(AppDir, 1) = "\", "", "\"))
        Dim w As System.IO.StreamWriter
        w = My.Computer.FileSystem.OpenTextFileWriter(AppDir & "Config.dat", False, System.Text.Encoding.Default)
        If RadioAthena1.Checked = True Then
            w.WriteLine(RadioAthena1.Text)
        End If
        If RadioAthena2.Checked = True Then
            w.WriteLine(RadioAthena2.Text)
        End If
        If RadioAthena3.Checked = True Then
            w.WriteLine(RadioAthena3.Text)
        End If
        w.WriteLine(TextBox_ITEMDb.Text)
        w.WriteLine(TextBox_ITEMDb2.Text)
        w.WriteLine(TextBox_MOBDb.Text)
        w.WriteLine(TextBox_MOBDb2.Text)
        w.WriteLine(TextBox_MOBSKDb.Text)
        w.WriteLine(TextBox_MOBSKDb2.Text)
        w.WriteLine(TextBox_BAKPath.Text)
        If RadioDelete1.Checked = True Then
            w.WriteLine("DeleteOne")
        End If
        If RadioDelete2.Checked = True Then
            w.WriteLine("DeleteTwo")
        End If
        If RadioDelete3.Checked = True Then
            w.WriteLine("DeleteThree")
        End If
        ' Disposing flushes and closes the file before the confirmation is shown.
        w.Dispose()
        MsgBox("配置保存完成!", MsgBoxStyle.Information, "提示")
        Exit Sub

' The writer is disposed here only if it was opened before the failure.
EXIT_Button_SaveConfig_Click:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
        If w IsNot Nothing Then w.Dispose()
    End Sub

    '-------------------------------------------------------------------
    'Local procedures
    '-------------------------------------------------------------------

    Private Sub LoadConfig()

        ' If Config.dat is absent, nothing changes and the controls keep their designer values. A
        ' first line that matches none of the radio texts leaves the selection unchanged.
        On Error GoTo EXIT_LoadConfig
        Dim AppDir As String
        AppDir = My.Application.Info.DirectoryPath
        AppDir = AppDir & (IIf(VB.Right(AppDir, 1) = "\", "", "\"))
        Dim r As System.IO.StreamReader
        Dim sTemp1 As String
        If My.Computer.FileSystem.FileExists(AppDir & "Config.dat") = True Then
            r = My.Computer.FileSystem.OpenTextFileReader(AppDir & "Config.dat", System.Text.Encoding.Default)
            sTemp1 = r.ReadLine()
            Select Case sTemp1
                Case RadioAthena1.Text
                    RadioAthena1.Checked = True
                Case RadioAthena2.Text
                    RadioAthena2.Checked = True
                Case RadioAthena3.Text
                    RadioAthena3.Checked = True
            End Select
            ' At end of file, ReadLine returns Nothing and the TextBox shows an empty string. A
            ' short file therefore leaves the later boxes blank.
            TextBox_ITEMDb.Text = r.ReadLine()
            TextBox_ITEMDb2.Text = r.ReadLine()
            TextBox_MOBDb.Text = r.ReadLine()
            TextBox_MOBDb2.Text = r.ReadLine()
            TextBox_MOBSKDb.Text = r.ReadLine()
            TextBox_MOBSKDb2.Text = r.ReadLine()
            TextBox_BAKPath.Text = r.ReadLine()
            sTemp1 = r.ReadLine()
            Select Case sTemp1
                Case "DeleteOne"
                    RadioDelete1.Checked = True
                Case "DeleteTwo"
                    RadioDelete2.Checked = True
                Case "DeleteThree"
                    RadioDelete3.Checked = True
            End Select
            ' The reader is closed before validation. Each database path that is not an existing
            ' file, and a backup path that is not an existing directory, is cleared so stale
            ' entries do not stay on screen.
            r.Dispose()
            If My.Computer.FileSystem.FileExists(TextBox_ITEMDb.Text) = False Then
                TextBox_ITEMDb.Text = ""
            End If
            If My.Computer.FileSystem.FileExists(TextBox_ITEMDb2.Text) = False Then
                TextBox_ITEMDb2.Text = ""
            End If
            If My.Computer.FileSystem.FileExists(TextBox_MOBDb.Text) = False Then
                TextBox_MOBDb.Text = ""
            End If
            If My.Computer.FileSystem.FileExists(TextBox_MOBDb2.Text) = False Then
                TextBox_MOBDb2.Text = ""
            End If
            If My.Computer.FileSystem.FileExists(TextBox_MOBSKDb.Text) = False Then
                TextBox_MOBSKDb.Text = ""
            End If
            If My.Computer.FileSystem.FileExists(TextBox_MOBSKDb2.Text) = False Then
                TextBox_MOBSKDb2.Text = ""
            End If
            If My.Computer.FileSystem.DirectoryExists(TextBox_BAKPath.Text) = False Then
                TextBox_BAKPath.Text = ""
            End If
        End If
        Exit Sub

EXIT_LoadConfig:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
        ' The reader is disposed only if opening had succeeded.
        If r IsNot Nothing Then r.Dispose()
    End Sub

    ''' <summary>
    ''' Six buttons share this handler. The button's Tag plus ".txt" is the default file name, and
    ''' the last character of its Name picks the text box: 1 and 2 for the item databases, 3 and 4
    ''' for mobs, 5 and 6 for mob skills. Any other final character stores nothing.
    ''' </summary>
    Private Sub Button_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Open6.Click, Button_Open5.Click, Button_Open4.Click, Button_Open3.Click, Button_Open2.Click, Button_Open1.Click
        On Error GoTo EXIT_Button_Open_Click
        With OpenFileDialog
            .Title = "浏览"
            .FileName = (CType(sender, System.Windows.Forms.Button).Tag & ".txt")
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' A name typed for a file that does not exist is ignored, and the box keeps its
            ' previous path.
            If My.Computer.FileSystem.FileExists(.FileName) = True Then
                Select Case VB.Right(CType(sender, System.Windows.Forms.Button).Name, 1)
                    Case "1"
                        TextBox_ITEMDb.Text = .FileName
                    Case "2"
                        TextBox_ITEMDb2.Text = .FileName
                    Case "3"
                        TextBox_MOBDb.Text = .FileName
                    Case "4"
                        TextBox_MOBDb2.Text = .FileName
                    Case "5"
                        TextBox_MOBSKDb.Text = .FileName
                    Case "6"
                        TextBox_MOBSKDb2.Text = .FileName
                    Case Else
                End Select
            End If
        End With
        Exit Sub

EXIT_Button_Open_Click:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub

    ''' <summary>
    ''' The chosen folder is stored with a trailing backslash. Button_BAKNow_Click appends file and
    ''' folder names directly to it.
    ''' </summary>
    Private Sub Button_SETPATH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SETPATH.Click

        On Error GoTo EXIT_Button_SETPATH_Click
        With FolderBrowserDialog
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If My.Computer.FileSystem.DirectoryExists(.SelectedPath) = True Then
                TextBox_BAKPath.Text = (.SelectedPath & (IIf(VB.Right(.SelectedPath, 1) = "\", "", "\")))
            End If
        End With
        Exit Sub

EXIT_Button_SETPATH_Click:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub


    ''' <summary>
    ''' Nothing is copied unless the backup path names an existing directory.
    ''' </summary>
    Private Sub Button_BAKNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BAKNow.Click

        On Error GoTo EXIT_Button_BAKNow_Click
        If My.Computer.FileSystem.DirectoryExists(TextBox_BAKPath.Text) = False Then
            MsgBox("请先选择备份路径!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim BakDir As String
        ' With the auto-folder box checked, copies go into a subfolder named by
        ' DateAndTime.DateString (MM-dd-yyyy), created if missing. The same folder is reused by
        ' later backups on that day.
        If CheckBox_AutoMKDir.Checked = True Then
            BakDir = TextBox_BAKPath.Text & DateAndTime.DateString
            If My.Computer.FileSystem.DirectoryExists(BakDir) = False Then
                My.Computer.FileSystem.CreateDirectory(BakDir)
            End If
            BakDir = BakDir & "\"
        Else
            BakDir = TextBox_BAKPath.Text
        End If
        Dim sTemp1 As String
        Dim Answer As Integer
        ' Each of the six sources is copied only if it exists, under a fixed target name. A
        ' missing source is skipped silently.
        If My.Computer.FileSystem.FileExists(TextBox_ITEMDb.Text) = True Then
            sTemp1 = BakDir & "item_db.txt"
            ' Presetting Yes means the copy happens without asking when overwrite warnings are off
            ' or no earlier backup exists.
            Answer = MsgBoxResult.Yes
            ' The overwrite question is asked only when the warning box is checked and the target
            ' already exists. Answering No skips just this file, and the loop moves on to the
            ' next.
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                ' The overwrite argument is True, so an existing backup is replaced without a
                ' further prompt.
                My.Computer.FileSystem.CopyFile(TextBox_ITEMDb.Text, sTemp1, True)
            End If
        End If
        ' The second item database follows the same ask-then-copy pattern, targeting item_db2.txt.
        If My.Computer.FileSystem.FileExists(TextBox_ITEMDb2.Text) = True Then
            sTemp1 = BakDir & "item_db2.txt"
            Answer = MsgBoxResult.Yes
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(TextBox_ITEMDb2.Text, sTemp1, True)
            End If
        End If

        ' The first mob database is copied to mob_db.txt under the same rules.
        If My.Computer.FileSystem.FileExists(TextBox_MOBDb.Text) = True Then
            sTemp1 = BakDir & "mob_db.txt"
            Answer = MsgBoxResult.Yes
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(TextBox_MOBDb.Text, sTemp1, True)
            End If
        End If
        ' The second mob database is copied to mob_db2.txt under the same rules.
        If My.Computer.FileSystem.FileExists(TextBox_MOBDb2.Text) = True Then
            sTemp1 = BakDir & "mob_db2.txt"
            Answer = MsgBoxResult.Yes
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(TextBox_MOBDb2.Text, sTemp1, True)
            End If
        End If
        ' The first mob skill database is copied to mob_skill_db.txt under the same rules.
        If My.Computer.FileSystem.FileExists(TextBox_MOBSKDb.Text) = True Then
            sTemp1 = BakDir & "mob_skill_db.txt"
            Answer = MsgBoxResult.Yes
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(TextBox_MOBSKDb.Text, sTemp1, True)
            End If
        End If
        ' The second mob skill database is copied to mob_skill_db2.txt under the same rules.
        If My.Computer.FileSystem.FileExists(TextBox_MOBSKDb2.Text) = True Then
            sTemp1 = BakDir & "mob_skill_db2.txt"
            Answer = MsgBoxResult.Yes
            If CheckBox_BestrowInfo.Checked = True And My.Computer.FileSystem.FileExists(sTemp1) = True Then
                Answer = MsgBox(sTemp1 & "文件已经存在,是否改写对象?", MsgBoxStyle.YesNo, "提示")
            End If
            If Answer = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(TextBox_MOBSKDb2.Text, sTemp1, True)
            End If
        End If
        ' The completion message appears even when every source was missing or every overwrite was
        ' declined.
        MsgBox("备份完成!", MsgBoxStyle.Information, "提示")
        Exit Sub

EXIT_Button_BAKNow_Click:
        ' A failed copy or folder creation stops the remaining copies. Files copied before it stay
        ' in place.
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub

    ''' <summary>
    ''' The five counters hold pending operation counts. Any positive one switches to the detailed
    ''' prompt, which adds a line with the count for each nonzero counter before the closing
    ''' question.
    ''' </summary>
    Private Sub FrmEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim Answer As Integer
        Dim sTemp1 As String
        sTemp1 = ""
        If SaveItemSum > 0 Or SaveMobSum > 0 Or SaveMobSkSum > 0 Or SaveDesc > 0 Or saveMobFile > 0 Then
            If SaveItemSum > 0 Then
                sTemp1 = sTemp1 & ("道具数据已经做了" & SaveItemSum & "次操作未保存," & vbNewLine)
            End If
            If SaveMobSum > 0 Then
                sTemp1 = sTemp1 & ("魔物数据已经做了" & SaveMobSum & "次操作未保存," & vbNewLine)
            End If
            If SaveMobSkSum > 0 Then
                sTemp1 = sTemp1 & ("魔物技能数据已经做了" & SaveMobSkSum & "次操作未保存," & vbNewLine)
            End If
            If SaveDesc > 0 Then
                sTemp1 = sTemp1 & ("注释数据已经做了" & SaveDesc & "次操作未保存," & vbNewLine)
            End If
            If saveMobFile > 0 Then
                sTemp1 = sTemp1 & ("怪物分布数据已经做了" & saveMobFile & "次操作未保存," & vbNewLine)
            End If
            sTemp1 = sTemp1 & "您确定不保存就离开？"
            Answer = MsgBox(sTemp1, MsgBoxStyle.YesNo, "关闭程序")
        Else
            Answer = MsgBox("即将关闭程序，您确定要离开？", MsgBoxStyle.YesNo, "关闭程序")
        End If
        ' Only No cancels the close, in both the unsaved-changes prompt and the plain prompt.
        If Answer = MsgBoxResult.No Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' LoadConfig runs first so the path fields are restored before the enable handler is called
    ''' directly. That handler catches its own errors, so its failures show its message rather than
    ''' this one.
    ''' </summary>
    Private Sub FrmEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo EXIT_FrmEditor_Load
        LoadConfig()
        Button_EnableConfig_Click(Button_EnableConfig, e)

        Exit Sub

EXIT_FrmEditor_Load:
        MsgBox("错误信息：" & vbNewLine & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

End Class

' Exports item data from the two item tables DBItem and DBItem2 to '#'-delimited text files, edits
' and lists item descriptions held in DBdesc, and manages a set of text files whose paths sit in
' ListBox_MobsterFile and whose lines are loaded into DBMobText at the same index. That shared
' index is what keeps the file list, DBMobText, PointMobInfo and PointMobFile in step. A file must
' be loaded with DBMobInput before it can be shown, searched, edited or saved. SaveDesc and
' saveMobFile count edits that have not been written out, and each is set back to zero after a
' full export or save.
Imports System.IO

Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes itemparamtable.txt from rows of both item tables whose column count equals ItemStyle,
    ''' first-table rows before second-table rows. Each row gives an "id#" line, then a line with
    ''' columns 7 and 8, then an optional "//name" line. An empty column is written as 0: IIf yields
    ''' the number 0, which becomes "0" when assigned to the String. For example, columns 7 "" and 8
    ''' "3" on item 501 give "501#" then "0#3#".
    ''' </summary>
    Private Sub OutPutitemparamtable(ByVal AddNameComments As Boolean)

        On Error GoTo err_handle

        Dim Out1 As StreamWriter
        Dim Ti As Integer
        Dim buffer As String
        Dim buffer18 As String
        With SaveFileDialog
            .Title = "保存"
            .FileName = "itemparamtable.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Out1 = My.Computer.FileSystem.OpenTextFileWriter(.FileName, False, System.Text.Encoding.Default)
        End With

        ' Both tables are indexed from 1 to DBRows, and rows marked as not existing are skipped.
        For Ti = 1 To DBItemEx.DBRows
            If DBItem(Ti).RowExist AndAlso DBItem(Ti).ColLength = ItemStyle Then
                buffer = DBItem(Ti).ColString(7)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                buffer18 = DBItem(Ti).ColString(8)
                buffer18 = IIf(Len(buffer18) = 0, 0, buffer18)

                Out1.WriteLine(DBItem(Ti).ColString(0) & "#")
                Out1.WriteLine(buffer & "#" & buffer18 & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem(Ti).ColString(2))
                End If
            End If
        Next Ti

        For Ti = 1 To DBItemEx2.DBRows
            If DBItem2(Ti).RowExist AndAlso DBItem2(Ti).ColLength = ItemStyle Then
                buffer = DBItem2(Ti).ColString(7)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                buffer18 = DBItem2(Ti).ColString(8)
                buffer18 = IIf(Len(buffer18) = 0, 0, buffer18)

                Out1.WriteLine(DBItem2(Ti).ColString(0) & "#")
                Out1.WriteLine(buffer & "#" & buffer18 & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem2(Ti).ColString(2))
                End If
            End If
        Next Ti

        Out1.Dispose()
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    ''' <summary>
    ''' Writes itemslotcounttable.txt with one "id#count#" line per row, taking the count from
    ''' column 10. Only rows whose column 3 reads as 4 or 5 are written. For example, item 1201 with
    ''' type "4" and an empty column 10 gives "1201#0#".
    ''' </summary>
    Private Sub OutPutitemslotcounttable(ByVal AddNameComments As Boolean)

        On Error GoTo err_handle

        Dim Out1 As StreamWriter
        Dim Ti As Integer
        Dim buffer As String
        With SaveFileDialog
            .Title = "保存"
            .FileName = "itemslotcounttable.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Out1 = My.Computer.FileSystem.OpenTextFileWriter(.FileName, False, System.Text.Encoding.Default)
        End With

        For Ti = 1 To DBItemEx.DBRows
            ' CDbl raises an error on a non-numeric column 3. Control then jumps to the handler,
            ' which shows the message, disposes the writer and writes no further rows.
            If DBItem(Ti).RowExist _
            AndAlso DBItem(Ti).ColLength = ItemStyle _
            AndAlso (CDbl(DBItem(Ti).ColString(3)) = 4 Or CDbl(DBItem(Ti).ColString(3)) = 5) Then
                buffer = DBItem(Ti).ColString(10)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                Out1.WriteLine(DBItem(Ti).ColString(0) & "#" & buffer & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem(Ti).ColString(2))
                End If
            End If
        Next Ti

        For Ti = 1 To DBItemEx2.DBRows
            If DBItem2(Ti).RowExist _
            AndAlso DBItem2(Ti).ColLength = ItemStyle _
            AndAlso (CDbl(DBItem2(Ti).ColString(3)) = 4 Or CDbl(DBItem2(Ti).ColString(3)) = 5) Then
                buffer = DBItem2(Ti).ColString(10)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                Out1.WriteLine(DBItem2(Ti).ColString(0) & "#" & buffer & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem2(Ti).ColString(2))
                End If
            End If
        Next Ti

        Out1.Dispose()
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
        If Out1 IsNot Nothing Then Out1.Dispose()
    End Sub

    ''' <summary>
    ''' Writes itemslottable.txt with an "id#" line followed by a "value#" line for each row. An
    ''' empty value is written as 0.
    ''' </summary>
    Private Sub OutPutitemslottable(ByVal AddNameComments As Boolean)

        On Error GoTo err_handle

        Dim Out1 As StreamWriter
        Dim Ti, Tii As Integer
        Dim buffer As String
        With SaveFileDialog
            .Title = "保存"
            .FileName = "itemslottable.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Out1 = My.Computer.FileSystem.OpenTextFileWriter(.FileName, False, System.Text.Encoding.Default)
        End With
        ' The column read depends on the row layout: column 14 when ItemStyle is 21, otherwise
        ' column 13.
        Tii = IIf(ItemStyle = 21, 14, 13)

        For Ti = 1 To DBItemEx.DBRows
            If DBItem(Ti).RowExist _
            AndAlso DBItem(Ti).ColLength = ItemStyle Then
                buffer = DBItem(Ti).ColString(Tii)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                Out1.WriteLine(DBItem(Ti).ColString(0) & "#")
                Out1.WriteLine(buffer & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem(Ti).ColString(2))
                End If
            End If
        Next Ti

        For Ti = 1 To DBItemEx2.DBRows
            If DBItem2(Ti).RowExist _
            AndAlso DBItem2(Ti).ColLength = ItemStyle Then
                buffer = DBItem2(Ti).ColString(Tii)
                buffer = IIf(Len(buffer) = 0, 0, buffer)
                Out1.WriteLine(DBItem2(Ti).ColString(0) & "#")
                Out1.WriteLine(buffer & "#")
                If AddNameComments = True Then
                    Out1.WriteLine("//" & DBItem2(Ti).ColString(2))
                End If
            End If
        Next Ti

        Out1.Dispose()
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    ''' <summary>
    ''' One Yes/No answer chooses whether all four exports add the "//name" lines. Each export opens
    ''' its own save dialog, so cancelling one skips only that file. On Error Resume Next lets the
    ''' remaining exports run after a failure.
    ''' </summary>
    Private Sub Button_OutputITEMDATA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OutputITEMDATA.Click
        On Error Resume Next

        Dim AddNameComments As Boolean

        AddNameComments = MsgBox("是否添加中文名称注释？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes
        'output idnum2itemdisplaynametable
        OutPutidnum2itemdisplaynametable(AddNameComments)
        'output itemparamtable
        OutPutitemparamtable(AddNameComments)
        'output itemslotcounttable
        OutPutitemslotcounttable(AddNameComments)
        'output itemslottable
        OutPutitemslottable(AddNameComments)
    End Sub

    ''' <summary>
    ''' Stores the chosen path in DBdescPath before calling DBdescInput, which reads the
    ''' descriptions from that path.
    ''' </summary>
    Private Sub Button_Inputidnum2itemdesctable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Inputidnum2itemdesctable.Click
        On Error GoTo err_handle

        With OpenFileDialog
            .Title = "导入"
            .FileName = "idnum2itemdesctable.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            DBdescPath = .FileName
            DBdescInput()
        End With
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    ''' <summary>
    ''' Stores the editor text into the DBdesc slot that PointDesc currently names. Nothing is
    ''' stored unless the item list has a selection.
    ''' </summary>
    Private Sub Button_ITEMDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ITEMDesc.Click
        On Error GoTo err_handle

        If ListBox_Item.Items.Count = 0 Then Exit Sub
        If ListBox_Item.SelectedItems.Count = 0 Then Exit Sub

        DBdesc(PointDesc) = RichTextBox_itemdesctable.Text

        ' Counts stored edits not yet exported; the export handler sets it back to zero.
        SaveDesc += 1

        MsgBox("操作完成!", MsgBoxStyle.Information, "提示")
        Exit Sub
err_handle:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' DBdescOutput writes to DBdescPath, so the path is set first. SaveDesc is cleared only after
    ''' the export returns without raising an error.
    ''' </summary>
    Private Sub Button_Outputidnum2itemdesctable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Outputidnum2itemdesctable.Click
        On Error GoTo err_handle

        With SaveFileDialog
            .Title = "导出"
            .FileName = "idnum2itemdesctable.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            DBdescPath = .FileName
            DBdescOutput()

            SaveDesc = 0
        End With
        Exit Sub
err_handle:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Rebuilds the item list with only the items whose description is empty. PointItem and
    ''' PointItem2 hold 1-based table indexes and leave slot 0 unused. First-table entries are
    ''' listed first, so list position p maps to PointItem.PointIndex(p + 1) while p is below
    ''' PointItem.DBSum. Later positions map to PointItem2.PointIndex(p + 1 - PointItem.DBSum).
    ''' </summary>
    Private Sub Button_SCHEmptyDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SCHEmptyDesc.Click
        On Error GoTo err_handle
        Dim Ti As Integer
        Dim buffer As String

        'clean up listbox
        ListBox_Item.Items.Clear()
        ' Clearing and re-dimensioning to DBSum 0 leaves one unused slot, so the first match lands
        ' at index 1.
        PointItem.PointIndex = Nothing
        PointItem.DBSum = 0
        ReDim PointItem.PointIndex(PointItem.DBSum)
        For Ti = 1 To DBItemEx.DBRows
            If DBItem(Ti).RowExist _
            AndAlso DBItem(Ti).ColLength = ItemStyle _
            AndAlso Len(DBdesc(Ti)) = 0 Then

                ' A numeric column 10 is shown in brackets after the name, for example
                ' "501|name[3]". A non-numeric value adds nothing.
                buffer = IIf(IsNumeric(DBItem(Ti).ColString(10)) = False, "", "[" + DBItem(Ti).ColString(10) + "]")
                ListBox_Item.Items.Add(DBItem(Ti).ColString(0) + "|" + DBItem(Ti).ColString(2) + buffer)
                PointItem.DBSum += 1
                ' The array grows by one slot per match and keeps PointIndex(DBSum) as the newest
                ' entry.
                ReDim Preserve PointItem.PointIndex(PointItem.DBSum)
                PointItem.PointIndex(PointItem.DBSum) = Ti
            End If
        Next Ti

        PointItem2.PointIndex = Nothing
        PointItem2.DBSum = 0
        ReDim PointItem2.PointIndex(PointItem2.DBSum)
        For Ti = 1 To DBItemEx2.DBRows
            If DBItem2(Ti).RowExist _
            AndAlso DBItem2(Ti).ColLength = ItemStyle _
            AndAlso Len(DBdesc(DBItemEx.DBRows + Ti)) = 0 Then

                buffer = IIf(IsNumeric(DBItem2(Ti).ColString(10)) = False, "", "[" + DBItem2(Ti).ColString(10) + "]")
                ListBox_Item.Items.Add(DBItem2(Ti).ColString(0) + "|" + DBItem2(Ti).ColString(2) + buffer)
                PointItem2.DBSum += 1
                ReDim Preserve PointItem2.PointIndex(PointItem2.DBSum)
                PointItem2.PointIndex(PointItem2.DBSum) = Ti
            End If
        Next Ti

        Exit Sub
err_handle:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Shows the description import format: an "ID#" start line, free text, then a line starting
    ''' with "#" that ends the entry, followed by a worked sample.
    ''' </summary>
    Private Sub Button_DescHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DescHelp.Click
        Dim buffer As String
        buffer = "导入格式说明:" & vbCrLf
        buffer = buffer + "编号ID#" + vbTab + vbTab + "起始标记,以编号ID为依据,#结束做为物品注释项标记!" & vbCrLf
        buffer = buffer + "注释内容!" + vbTab + "注释正文,想怎么说明就怎么写!" & vbCrLf
        buffer = buffer + "#" + vbTab + vbTab + "结束标记,以#做为行的第一个字符认定为物品注释的结束符!" & vbCrLf & vbCrLf
        buffer = buffer + "例:" & vbCrLf
        buffer = buffer + "501#" & vbCrLf
        buffer = buffer + "将红色的药草捣碎制成的体力恢复剂，^000088约可恢复45点HP。^000000 " & vbCrLf
        buffer = buffer + "^ffffff_^000000" & vbCrLf
        buffer = buffer + "重量 : ^7777777^000000" & vbCrLf
        buffer = buffer + "#"
        MsgBox(buffer, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Returns from the file text view to the search result list. The two controls share the same
    ''' space and only one of them is visible at a time.
    ''' </summary>
    Private Sub Button_MobRet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_MobRet.Click
        ListBox_Mobster.Visible = True
        RichTextBox_Mobster.Visible = False
    End Sub

    ''' <summary>
    ''' Overwrites mobcfg.dat in the program folder with every listed file path, one per line in
    ''' list order. Button_LoadPath_Click reads the paths back in that order.
    ''' </summary>
    Private Sub Button_SavePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SavePath.Click
        Dim Ti As Integer
        Dim Dir As String
        Dim Out1 As StreamWriter

        On Error GoTo err_handle
        If ListBox_MobsterFile.Items.Count = 0 Then Exit Sub
        Dir = My.Application.Info.DirectoryPath
        ' A backslash is added only when the folder path lacks one, so "C:\App" and "C:\App\" both
        ' give "C:\App\mobcfg.dat".
        Dir = Dir & IIf(Microsoft.VisualBasic.Right(Dir, 1) = "\", "", "\")
        Out1 = My.Computer.FileSystem.OpenTextFileWriter(Dir + "mobcfg.dat", False, System.Text.Encoding.Default)
        For Ti = 0 To ListBox_MobsterFile.Items.Count - 1
            Out1.WriteLine(ListBox_MobsterFile.Items.Item(Ti))
        Next Ti
        Out1.Dispose()
        MsgBox("路径保存完成!", MsgBoxStyle.Information, "提示")
        Exit Sub
err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
        If Out1 IsNot Nothing Then Out1.Dispose()
    End Sub

    ''' <summary>
    ''' The path is added to the list before loading, so Count - 1 is its list index. DBMobInput
    ''' loads the file into DBMobText at that same index.
    ''' </summary>
    Private Sub Button_AppendFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_AppendFile.Click
        On Error GoTo err_handle

        With OpenFileDialog
            .Title = "添加"
            .FileName = "*.txt"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If My.Computer.FileSystem.FileExists(.FileName) Then
                ListBox_MobsterFile.Items.Add(.FileName)
                DBMobInput(DBMobText, .FileName, ListBox_MobsterFile.Items.Count - 1)
            End If
        End With
        Exit Sub
err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub

    ''' <summary>
    ''' Always removes the last file in the list, not the selected one. When the list becomes empty,
    ''' DBMobText is cleared as well.
    ''' </summary>
    Private Sub Button_DeleteFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DeleteFile.Click
        Dim Ti As Integer
        On Error Resume Next
        Ti = ListBox_MobsterFile.Items.Count - 1
        ListBox_MobsterFile.ClearSelected()
        If Ti >= 0 Then
            ListBox_MobsterFile.Items.RemoveAt(Ti)
            If Ti = 0 Then
                DBMobText = Nothing
            Else
                ReDim Preserve DBMobText(Ti)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the file list with the paths from mobcfg.dat and does nothing if that file is
    ''' absent. Each path is loaded into DBMobText at its new list index, so the first line maps to
    ''' index 0.
    ''' </summary>
    Private Sub Button_LoadPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_LoadPath.Click

        On Error GoTo err_handle
        Dim Dir As String
        Dim In1 As StreamReader
        Dim Temp As Integer

        Dir = My.Application.Info.DirectoryPath
        Dir = Dir & IIf(Microsoft.VisualBasic.Right(Dir, 1) = "\", "", "\")
        If My.Computer.FileSystem.FileExists(Dir + "mobcfg.dat") Then
            In1 = My.Computer.FileSystem.OpenTextFileReader(Dir + "mobcfg.dat", System.Text.Encoding.Default)

            ListBox_MobsterFile.Items.Clear()
            While In1.EndOfStream = False
                ListBox_MobsterFile.Items.Add(In1.ReadLine)
                Temp = ListBox_MobsterFile.Items.Count - 1

                DBMobInput(DBMobText, ListBox_MobsterFile.Items.Item(Temp), Temp)
            End While

            In1.Dispose()
        End If
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
        If In1 IsNot Nothing Then In1.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the whole double-clicked file in the editor and records its index in PointMobFile,
    ''' which the update handler uses as its target.
    ''' </summary>
    Private Sub ListBox_MobsterFile_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_MobsterFile.MouseDoubleClick
        Dim Ti As Integer
        Dim Var As Integer
        Dim Temp2 As String
        Dim Temp3 As Integer


        On Error GoTo err_handle
        If ListBox_MobsterFile.Items.Count = 0 Then Exit Sub
        If ListBox_MobsterFile.SelectedItems.Count = 0 Then Exit Sub

        Var = ListBox_MobsterFile.SelectedIndex
        RichTextBox_Mobster.Text = ""
        Temp2 = ""
        Temp3 = 0
        ' The first row sets the text directly. Later rows are gathered in Temp2 and appended
        ' every 50 rows, with one final append for the rest. With 120 rows, rows 2–51 are appended
        ' at Temp3 = 50, rows 52–101 at 100, and rows 102–120 after the loop.
        For Ti = 1 To DBMobText(Var).DBRows
            If Ti = 1 Then
                RichTextBox_Mobster.Text = DBMobText(Var).RowString(Ti) & vbCrLf
            Else
                Temp2 = Temp2 & DBMobText(Var).RowString(Ti) & vbCrLf
                Temp3 += 1

                If Temp3 Mod 50 = 0 Then
                    RichTextBox_Mobster.Text = RichTextBox_Mobster.Text + Temp2
                    Temp2 = ""
                End If
            End If
        Next Ti
        RichTextBox_Mobster.Text = RichTextBox_Mobster.Text + Temp2
        PointMobFile = Var

        RichTextBox_Mobster.Visible = True
        ListBox_Mobster.Visible = False

        Exit Sub
err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub

    ''' <summary>
    ''' Lists every row of every loaded file that contains the ID and has no "//". PointMobInfo
    ''' records each hit's file index in RowIndex and its row number in ColIndex, starting at slot
    ''' 1, so list position k maps to slot k + 1.
    ''' </summary>
    Private Sub SchMobPath(ByVal MobID As String)

        Dim ti, tii, Temp, FileMax As Integer

        On Error GoTo err_handle

        ' Wrapping the ID as tab, ID, comma keeps it from matching longer IDs. A search for 1002
        ' finds a tab followed by "1002," but not "10021,".
        MobID = vbTab & MobID & ","
        FileMax = ListBox_MobsterFile.Items.Count - 1
        ListBox_Mobster.Items.Clear()
        PointMobInfo.ColIndex = Nothing
        PointMobInfo.RowIndex = Nothing
        ReDim PointMobInfo.RowIndex(Temp)
        ReDim PointMobInfo.ColIndex(Temp)
        Temp = 0
        For ti = 0 To FileMax
            For tii = 1 To DBMobText(ti).DBRows
                ' Binary comparison makes both checks case-sensitive. A row is skipped when "//"
                ' appears anywhere in it, not only at the start.
                If InStr(DBMobText(ti).RowString(tii), "//", CompareMethod.Binary) = 0 _
                    AndAlso InStr(DBMobText(ti).RowString(tii), MobID, CompareMethod.Binary) > 0 Then
                    ListBox_Mobster.Items.Add(DBMobText(ti).RowString(tii))
                    Temp += 1
                    ReDim Preserve PointMobInfo.RowIndex(Temp)
                    ReDim Preserve PointMobInfo.ColIndex(Temp)
                    PointMobInfo.RowIndex(Temp) = ti
                    PointMobInfo.ColIndex(Temp) = tii
                End If
            Next tii
        Next ti

        ListBox_Mobster.Visible = True
        RichTextBox_Mobster.Visible = False
        Exit Sub

err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "提示")
    End Sub

    ''' <summary>
    ''' Opens the file that holds the double-clicked search hit, shows all of its rows in 50-row
    ''' chunks, then selects the hit's line.
    ''' </summary>
    Private Sub ListBox_Mobster_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Mobster.MouseDoubleClick
        Dim Ti As Integer
        Dim Var As Integer
        Dim Temp2 As String
        Dim Temp3 As Integer

        On Error GoTo err_handle

        If ListBox_Mobster.Items.Count = 0 Then
            Exit Sub
        End If

        If ListBox_Mobster.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' PointMobInfo is 1-based while SelectedIndex is 0-based, hence the + 1.
        Var = ListBox_Mobster.SelectedIndex + 1
        ' Stops if the hit's file index is no longer in the file list, for example after the last
        ' file was removed since the search.
        If PointMobInfo.RowIndex(Var) > ListBox_MobsterFile.Items.Count - 1 Then
            Exit Sub
        End If
        PointMobFile = PointMobInfo.RowIndex(Var)
        RichTextBox_Mobster.Text = ""
        Temp2 = ""
        Temp3 = 0
        For Ti = 1 To DBMobText(PointMobFile).DBRows
            If Ti = 1 Then
                RichTextBox_Mobster.Text = DBMobText(PointMobFile).RowString(Ti) & vbCrLf
            Else
                Temp2 = Temp2 & DBMobText(PointMobFile).RowString(Ti) & vbCrLf
                Temp3 += 1

                If Temp3 Mod 50 = 0 Then
                    RichTextBox_Mobster.Text = RichTextBox_Mobster.Text + Temp2
                    Temp2 = ""
                End If
            End If

        Next Ti
        RichTextBox_Mobster.Text = RichTextBox_Mobster.Text + Temp2

        ' Reads the hit's row text again from DBMobText, using the row number stored when the
        ' search ran.
        Temp2 = DBMobText(PointMobFile).RowString(PointMobInfo.ColIndex(Var))
        ' The search starts at the current caret and matches whole words only, so an identical
        ' line elsewhere may be selected instead. Find gives the position and Select marks the line
        ' there, as Mono's Find does not select.
        RichTextBox_Mobster.Select(RichTextBox_Mobster.Find(Temp2, RichTextBox_Mobster.SelectionStart, RichTextBoxFinds.WholeWord), Len(Temp2))

        RichTextBox_Mobster.Visible = True
        ListBox_Mobster.Visible = False

        Exit Sub
err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Information, "错误")
    End Sub

    ''' <summary>
    ''' Replaces the rows of the file at PointMobFile with the current editor text, split into
    ''' lines. It does nothing while PointMobFile is -1. The change stays in memory until
    ''' Button_SaveFile_Click writes the files.
    ''' </summary>
    Private Sub Button_MobFileUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MobFileUpdate.Click
        Dim Dir As String
        Dim In1 As StreamReader

        On Error GoTo err_handle

        If PointMobFile = -1 Then
            Exit Sub
        End If
        Dir = My.Application.Info.DirectoryPath
        Dir = Dir & IIf(Microsoft.VisualBasic.Right(Dir, 1) = "\", "", "\")
        ' The text is round-tripped through BakMobs.txt in the program folder to split it into
        ' lines. The file is overwritten on every update, in UTF-16 so that no character is lost.
        RichTextBox_Mobster.SaveFile(Dir + "BakMobs.txt", System.Windows.Forms.RichTextBoxStreamType.UnicodePlainText)

        'RichText con -> dat text
        In1 = My.Computer.FileSystem.OpenTextFileReader(Dir + "BakMobs.txt", System.Text.Encoding.Unicode)

        ' The row array is reset to slot 0 only, and rows are appended from index 1 to match the
        ' 1-based indexing used everywhere else.
        DBMobText(PointMobFile).RowString = Nothing
        DBMobText(PointMobFile).DBRows = 0

        ReDim DBMobText(PointMobFile).RowString(DBMobText(PointMobFile).DBRows)

        While In1.EndOfStream = False
            DBMobText(PointMobFile).DBRows += 1
            ReDim Preserve DBMobText(PointMobFile).RowString(DBMobText(PointMobFile).DBRows)
            DBMobText(PointMobFile).RowString(DBMobText(PointMobFile).DBRows) = In1.ReadLine
        End While
        In1.Dispose()
        ' Counts in-memory updates not yet written to disk; a full save sets it back to zero.
        saveMobFile += 1
        Exit Sub
err_handle:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
        If In1 IsNot Nothing Then In1.Dispose()
    End Sub

    ''' <summary>
    ''' Overwrites every listed file with its DBMobText rows in the system default encoding,
    ''' matching the file at list index Ti with DBMobText(Ti).
    ''' </summary>
    Private Sub Button_SaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SaveFile.Click
        Dim Out1 As StreamWriter
        Dim Var As String
        Dim Ti As Integer, Tii As Integer

        On Error GoTo err_handle

        ' Files are written one at a time. An error stops the loop, leaving earlier files written
        ' and later ones untouched, and saveMobFile is not cleared.
        For Ti = 0 To ListBox_MobsterFile.Items.Count - 1
            Var = ListBox_MobsterFile.Items(Ti)
            Out1 = My.Computer.FileSystem.OpenTextFileWriter(Var, False, System.Text.Encoding.Default)

            For Tii = 1 To DBMobText(Ti).DBRows
                Out1.WriteLine(DBMobText(Ti).RowString(Tii))
            Next Tii
            Out1.Dispose()
        Next Ti
        saveMobFile = 0
        MsgBox("保存完成!", MsgBoxStyle.Information, "保存")
        Exit Sub

err_handle:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
        If Out1 IsNot Nothing Then Out1.Dispose()
    End Sub

    Private Sub ListBox_Mobster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Mobster.SelectedIndexChanged

    End Sub

End Class

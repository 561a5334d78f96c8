' Loads comma-separated text tables into arrays of DBName rows, splits each data row into columns,
' writes the tables back, and keeps a separate description file keyed by the first column of item
' rows. The usual order is DBInput to read the raw lines, then DBDecode to split them into
' ColString, then DBOutput, which calls DBEncode to rebuild each row before overwriting the file.
' Rows are 1-based throughout, and slot 0 of each row array is not filled with a line. DBdescInput
' and DBdescOutput share one DBdesc array across both item tables, with DBItem2's rows placed
' after all of DBItem's rows. Both item tables must therefore be loaded and decoded before
' descriptions are read.
Imports System.IO

Module DBTables
    '定义外部变量
    '道具列表标识符
    Public ItemStyle As Integer
    '怪物列表标识符
    Public MobStyle As Integer
    '怪物技能列表标识符
    Public MobskStyle As Integer
    '删除使用方式
    Public DeleteSub As Integer
    '定义物品信息格式
    Public DBItem() As DBName
    ''' <summary>
    ''' Holds the path and row counts for DBItem; its DBRows also sets where DBItem2's descriptions
    ''' begin in DBdesc.
    ''' </summary>
    Public DBItemEx As DBExtend
    '定义物品信息格式
    Public DBItem2() As DBName
    Public DBItemEx2 As DBExtend
    '定义说明信息
    Public DBdesc() As String
    Public DBdescRows As Integer
    '定义说明数据路径
    Public DBdescPath As String

    '定义场景信息格式
    '怪物信息缺省格式
    Public DBMob() As DBName
    Public DBMobEx As DBExtend
    '怪物信息内容格式
    Public DBMob2() As DBName
    Public DBMobEx2 As DBExtend
    '怪物技能信息缺省格式
    Public DBMobSk() As DBName
    Public DBMobSkEx As DBExtend
    '怪物技能信息内容格式
    Public DBMobSk2() As DBName
    Public DBMobSkEx2 As DBExtend

    '这个是已存储文件用
    Public DBMobText() As DBMobInfo


    '单行数据列表
    Public Sub DBMobInput(ByRef DBObjName() As DBMobInfo, ByVal PathStr As String, ByVal Index As Integer)
        On Error GoTo err1
        Dim reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(PathStr, System.Text.Encoding.Default)
        ' Sets the array's upper bound to Index and keeps the entries below it, so the caller
        ' chooses which slot is filled.
        ReDim Preserve DBObjName(Index)


        DBObjName(Index).DBRows = 0

        ' RowString(0) stays empty and the lines fill 1..DBRows, so DBRows ends equal to the
        ' file's line count.
        ReDim DBObjName(Index).RowString(DBObjName(Index).DBRows)
        Do While reader.EndOfStream = False
            DBObjName(Index).DBRows = DBObjName(Index).DBRows + 1
            ReDim Preserve DBObjName(Index).RowString(DBObjName(Index).DBRows)
            DBObjName(Index).RowString(DBObjName(Index).DBRows) = reader.ReadLine
        Loop
        reader.Dispose()
        Exit Sub
err1:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
        If reader IsNot Nothing Then reader.Dispose()
    End Sub

    Public Sub DBdescInput()
        On Error GoTo err1
        Dim IniStr As String
        Dim CommentStr As String
        Dim CodeStr As String
        Dim CodeBool As Boolean
        Dim I As Integer
        Dim reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(DBdescPath, System.Text.Encoding.Default)
        DBdesc = Nothing
        ' Both item tables must already be read; with 100 and 20 rows the array gets slots 0 to
        ' 120.
        DBdescRows = DBItemEx.DBRows + DBItemEx2.DBRows
        ReDim DBdesc(DBdescRows)

        CommentStr = ""
        CodeStr = 0
        CodeBool = False

        Do While reader.EndOfStream = False
            IniStr = reader.ReadLine
            ' A line containing // anywhere is ignored, even inside a description block.
            If InStr(IniStr, "//") = 0 Then
                ' A line with # after its first character opens a block when none is open; Val
                ' takes the leading number, so "1201#" gives 1201, which is then compared as text
                ' with column 0.
                If InStr(IniStr, "#") > 1 And CodeBool = False Then
                    CodeBool = True
                    CodeStr = Val(IniStr)
                    ' Only rows that DBDecode split into the full item column count are searched,
                    ' so comment and blank lines are passed over.
                    For I = 1 To DBItemEx.DBRows
                        If DBItem(I).ColLength = ItemStyle Then
                            If DBItem(I).ColString(0) = CodeStr Then
                                CodeStr = I
                                CommentStr = ""
                                Exit For
                            End If
                        End If
                    Next
                    If I > DBItemEx.DBRows Then
                        For I = 1 To DBItemEx2.DBRows
                            If DBItem2(I).ColLength = ItemStyle Then
                                If DBItem2(I).ColString(0) = CodeStr Then
                                    ' Matches in the second table are offset past the first, so
                                    ' DBItem2 row 3 with 100 DBItem rows lands in slot 103.
                                    CodeStr = I + DBItemEx.DBRows
                                    CommentStr = ""
                                    Exit For
                                End If
                            End If
                        Next
                        If I > DBItemEx2.DBRows Then
                            CodeStr = 0
                        End If
                    End If
                Else
                    ' A line starting with # closes the block and stores the gathered text in the
                    ' chosen slot.
                    If InStr(IniStr, "#") = 1 Then
                        DBdesc(CodeStr) = CommentStr
                        CodeBool = False
                        CodeStr = 0
                    Else
                        If Len(CommentStr) = 0 Then
                            CommentStr = IniStr
                        Else
                            ' Text lines are joined with CRLF, so a multi-line description is
                            ' written back by DBdescOutput as separate lines.
                            CommentStr = CommentStr & vbCrLf & IniStr
                        End If
                    End If
                End If
            End If
        Loop
        reader.Dispose()
        Exit Sub
err1:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
        If reader IsNot Nothing Then reader.Dispose()
    End Sub

    '普通数据表文件
    '普通数据表文件 读取
    Public Sub DBInput(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend)
        On Error GoTo err1
        Dim reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(DBObjEx.DBPath, System.Text.Encoding.Default)
        ' Every line, including comments and blanks, is kept verbatim and marked as existing, so
        ' DBEncode can write back any line it does not rebuild.
        DBObjName = Nothing
        DBObjEx.DBRows = 0

        ReDim DBObjName(DBObjEx.DBRows)
        Do While reader.EndOfStream = False
            DBObjEx.DBRows = DBObjEx.DBRows + 1
            ReDim Preserve DBObjName(DBObjEx.DBRows)
            DBObjName(DBObjEx.DBRows).RowString = reader.ReadLine
            DBObjName(DBObjEx.DBRows).RowExist = True
        Loop
        reader.Dispose()
        Exit Sub
err1:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    '普通数据表文件 读取后解码
    Public Sub DBDecode(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByVal DBStyle As Integer)
        On Error GoTo err1
        Dim CharStr As String
        Dim LineLength As Integer
        Dim I As Integer
        Dim J As Integer
        Dim SubstrCount As Integer
        '创建变量
        DBObjEx.DBARows = 0
        '总行循环
        For I = 1 To DBObjEx.DBRows
            '检查是否为注释
            SubstrCount = 1
            '刷新检查围拦
            Do
                If Left(DBObjName(I).RowString, 2) = "/*" Then
                    SubstrCount = 2
                End If
                If Left(DBObjName(I).RowString, 2) = "*/" Then
                    ' The closing line itself is skipped; the line after it is read as usual.
                    SubstrCount = 1
                ElseIf SubstrCount = 1 Then
                    '如果存在文字，反向标识
                    LineLength = Len(DBObjName(I).RowString)
                    ' LineLength is set only in this branch, which is the only way to leave the
                    ' loop, so the column loop below always has a current value.
                    If LineLength > 0 Then
                        '如果这行长度大于0，进行地址截取
                        SubstrCount = 0
                    End If
                    If InStr(DBObjName(I).RowString, "//") > 0 Then
                        SubstrCount = 1
                    End If
                End If
                '如果是注释，再刷新地址
                If SubstrCount > 0 Then
                    I = I + 1
                    If I > DBObjEx.DBRows Then
                        Exit Sub
                    End If
                End If
            Loop While SubstrCount <> 0
            '进行分割
            DBObjName(I).ColString = Nothing
            ' ColLength is the highest column index, one less than the number of columns.
            DBObjName(I).ColLength = 0
            ReDim DBObjName(I).ColString(DBObjName(I).ColLength)
            '重新变量 ':J'，这次是列循环
            For J = 1 To LineLength
                '截取当前行，计算并指定截取点
                CharStr = Mid(DBObjName(I).RowString, J, 1)
                ' SubstrCount is 0 here and now tracks brace depth, so commas inside braces stay
                ' in the column: "1,{2,3},4" gives "1", "{2,3}" and "4" with ColLength 2.
                If CharStr = "{" Then
                    '如果'{',然后变量 SubstrCount 加 1
                    SubstrCount = SubstrCount + 1
                End If
                If CharStr = "}" Then
                    '如果'}',然后变量 SubstrCount 减 1
                    SubstrCount = SubstrCount - 1
                End If

                If SubstrCount = 0 And CharStr = "," Then
                    '如果变量 SubstrCount 等于0 ,然后创建新的数据位置
                    DBObjName(I).ColLength = DBObjName(I).ColLength + 1
                    ReDim Preserve DBObjName(I).ColString(DBObjName(I).ColLength)
                Else
                    DBObjName(I).ColString(DBObjName(I).ColLength) = DBObjName(I).ColString(DBObjName(I).ColLength) & CharStr
                End If
            Next
            '当列数不匹配
            If DBObjName(I).ColLength <> DBStyle Then
                CharStr = "错误内容：" & vbCrLf & DBObjName(I).RowString
                CharStr = CharStr & vbCrLf & "格式列数比例为：" & DBObjName(I).ColLength + 1 & "/" & DBStyle + 1 & vbCrLf
                FrmEditor.RichTextBoxErr.Text = FrmEditor.RichTextBoxErr.Text & CharStr
                Application.DoEvents()
                ReDim Preserve DBObjName(I).ColString(DBStyle)
                DBObjName(I).ColLength = DBStyle
            End If
            ' DBARows counts data rows only, while DBRows still counts every line.
            DBObjEx.DBARows = DBObjEx.DBARows + 1
        Next
        Exit Sub
err1:
        MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(I).RowString, MsgBoxStyle.Exclamation, "提示")
    End Sub
    '普通数据表文件 储存确认处理
    Public Sub DBEncode(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByVal DBStyle As Integer)
        On Error GoTo err1
        Dim TempStr As String
        Dim I As Integer
        Dim J As Integer
        For I = 1 To DBObjEx.DBRows
            ' For a deleted row, mode 1 turns the line into a // comment and modes 2 and 3 blank
            ' it; DBOutput decides whether it is written.
            If DBObjName(I).RowExist = False Then
                Select Case DeleteSub
                    Case 1
                        DBObjName(I).RowString = "//" & DBObjName(I).RowString
                    Case 2, 3
                        DBObjName(I).RowString = ""
                End Select
            Else
                ' Only rows with the full column count are rebuilt, so comment and blank lines
                ' that were never split keep their original text.
                If DBObjName(I).ColLength = DBStyle Then
                    TempStr = ""
                    For J = 0 To DBStyle - 1
                        TempStr = TempStr & DBObjName(I).ColString(J) & ","
                    Next
                    ' After the loop J equals DBStyle, so the last column is added without a
                    ' trailing comma: with DBStyle 2 the row becomes A,B,C.
                    DBObjName(I).RowString = TempStr & DBObjName(I).ColString(J)
                End If
            End If
        Next
        Exit Sub
err1:
        MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(I).RowString, MsgBoxStyle.Exclamation, "提示")
    End Sub

    '普通数据表文件 储存 (通过确认处理)
    Public Sub DBOutput(ByRef DBObjName() As DBName, ByRef DBObjEx As DBExtend, ByVal DBStyle As Integer)
        On Error GoTo err1
        Dim I As Integer
        ' Saving only overwrites a file that already exists; if the path is missing, the routine
        ' ends with no message.
        If Not My.Computer.FileSystem.FileExists(DBObjEx.DBPath) Then
            Exit Sub
        End If
        DBEncode(DBObjName, DBObjEx, DBStyle)
        Dim writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(DBObjEx.DBPath, False, System.Text.Encoding.Default)
        For I = 1 To DBObjEx.DBRows
            If DBObjName(I).RowExist = False Then
                ' A deleted row is kept as a comment in mode 1 or as an empty line in mode 3, and
                ' is left out entirely in mode 2.
                If DeleteSub = 3 Or DeleteSub = 1 Then
                    writer.WriteLine(DBObjName(I).RowString)
                End If
            Else
                writer.WriteLine(DBObjName(I).RowString)
            End If
        Next
        writer.Dispose()
        MsgBox("保存：'" & DBObjEx.DBPath & "'完成!", MsgBoxStyle.Information, "提示")
        Exit Sub
err1:
        MsgBox(Err.Description & vbCrLf & "错误内容：" & DBObjName(I).RowString, MsgBoxStyle.Exclamation, "提示")
        If writer IsNot Nothing Then writer.Dispose()
    End Sub

    Public Sub DBdescOutput()
        On Error GoTo err1
        Dim I As Integer
        Dim writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(DBdescPath, False, System.Text.Encoding.Default)
        ' Writes code#, the text and # blocks in the same slot layout that DBdescInput reads; a
        ' text line containing // or starting with # will not read back as text.
        For I = 1 To DBItemEx.DBRows
            ' RowExist leaves out deleted items, and the ColLength test leaves out comment and
            ' blank lines.
            If DBItem(I).RowExist And DBItem(I).ColLength = ItemStyle Then
                writer.WriteLine(DBItem(I).ColString(0) & "#")
                writer.WriteLine(DBdesc(I))
                writer.WriteLine("#")
            End If
        Next
        For I = 1 To DBItemEx2.DBRows
            If DBItem2(I).RowExist And DBItem2(I).ColLength = ItemStyle Then
                writer.WriteLine(DBItem2(I).ColString(0) & "#")
                writer.WriteLine(DBdesc(I + DBItemEx.DBRows))
                writer.WriteLine("#")
            End If
        Next
        writer.Dispose()
        Exit Sub
err1:
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
        If writer IsNot Nothing Then writer.Dispose()
    End Sub
End Module

Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Test helper. Every test body runs on one STA thread that owns the forms, and a timer on that
''' thread answers the modal message boxes and file dialogs that the program opens, as a user
''' would: with the queued answers, in order.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Worker As Thread
    Private Ticker As System.Windows.Forms.Timer
    Private ReadOnly Answers As New Queue(Of Object)
    ''' <summary>The text of every message box shown during the current test.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(body As Action)
        SyncLock Work
            If Worker Is Nothing Then
                Worker = New Thread(Sub()
                                        For Each job In Work.GetConsumingEnumerable()
                                            job()
                                        Next
                                    End Sub)
                Worker.IsBackground = True
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             If Ticker Is Nothing Then
                                 Ticker = New System.Windows.Forms.Timer With {.Interval = 40}
                                 AddHandler Ticker.Tick, AddressOf AnswerOpenDialog
                                 Ticker.Start()
                             End If
                             Answers.Clear()
                             Messages.Clear()
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Queues the answers to the next modal windows: a MsgBoxResult for a message box (one that
    ''' finds no answer gets OK), a path for a file or folder dialog ("" takes the name it shows),
    ''' Nothing to cancel a dialog.
    ''' </summary>
    Public Sub Reply(ParamArray replies() As Object)
        For Each r In replies
            Answers.Enqueue(r)
        Next
    End Sub

    Private Sub AnswerOpenDialog(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim r As Object = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(Field(f, "msgbox_text")))
                    f.DialogResult = If(r Is Nothing, DialogResult.OK, CType(CInt(r), DialogResult))
                Case "DialogForm"
                    Dim owner = Field(f, "owner")
                    If r Is Nothing Then
                        CType(Field(owner, "cancelButton"), Button).PerformClick()
                    ElseIf TypeOf owner Is FolderBrowserDialog Then
                        owner.GetType().GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(owner, r)
                        CType(Field(owner, "okButton"), Button).PerformClick()
                    Else
                        If CStr(r) <> "" Then CType(Field(owner, "fileNameComboBox"), ComboBox).Text = CStr(r)
                        CType(Field(owner, "openSaveButton"), Button).PerformClick()
                    End If
            End Select
        Next
    End Sub

    Private Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do
            Dim fi = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>The program's main window, the default instance, shown as at the start.</summary>
    Public Function MainForm() As Global.Editor.FrmEditor
        Dim f = Global.Editor.My.MyProject.Forms.FrmEditor
        If Not f.Visible Then
            f.Show()
            Application.DoEvents()
        End If
        Return f
    End Function

    ''' <summary>
    ''' Closes the main window, answering its question with Yes, and starts a new one, which loads
    ''' Config.dat from the program's folder as the program's start does.
    ''' </summary>
    Public Function Restart() As Global.Editor.FrmEditor
        Dim f = Global.Editor.My.MyProject.Forms.FrmEditor
        If f.Visible Then
            Reply(MsgBoxResult.Yes)
            f.Close()
            Application.DoEvents()
        End If
        Return MainForm()
    End Function

    ''' <summary>The program's folder, where it writes Config.dat, mobcfg.dat and BakMobs.txt.</summary>
    Public Function ProgramFile(name As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(Global.Editor.FrmEditor).Assembly.Location), name)
    End Function

    ''' <summary>Raises a control's Click, MouseClick or MouseDoubleClick as a user's mouse does.</summary>
    Public Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub MouseClick(c As Control)
        Raise(c, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0))
    End Sub

    ''' <summary>Chooses an entry of an open context menu, as a click on it does.</summary>
    Public Sub Choose(menu As ContextMenuStrip, index As Integer)
        menu.GetType().GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items(index))})
        Application.DoEvents()
    End Sub

    Public Sub DoubleClick(c As Control)
        Raise(c, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 3, 3, 0))
    End Sub

    Private Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    Public Function Lines(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

    ''' <summary>A new empty folder for one test's files.</summary>
    Public Function NewFolder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "editor-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Writes a table file in the encoding the program reads and returns its path.</summary>
    Public Function Table(folder As String, name As String, ParamArray rows() As String) As String
        Dim p = Path.Combine(folder, name)
        File.WriteAllLines(p, rows, Text.Encoding.Default)
        Return p
    End Function

    Public Function ReadTable(p As String) As String()
        Return File.ReadAllLines(p, Text.Encoding.Default)
    End Function

    ''' <summary>A table row whose column i holds "c" &amp; i, but for the ID, the name and the given columns.</summary>
    Public Function Numbered(columns As Integer, id As String, name As String, ParamArray pairs() As String) As String
        Dim c = Enumerable.Range(0, columns).Select(Function(i) "c" & i).ToArray()
        c(0) = id : c(2) = name
        For i = 0 To pairs.Length - 1 Step 2
            c(CInt(pairs(i))) = pairs(i + 1)
        Next
        Return String.Join(",", c)
    End Function

    ''' <summary>An item row of the given column count (20, 21 or 22).</summary>
    Public Function Item(columns As Integer, id As String, name As String, Optional type As String = "4", Optional slots As String = "") As String
        Dim c = Enumerable.Repeat("", columns).ToArray()
        c(0) = id : c(1) = "E_" & id : c(2) = name : c(3) = type : c(4) = "20" : c(5) = "10" : c(6) = "50"
        c(7) = "17" : c(8) = "2" : c(9) = "1" : c(10) = slots
        c(columns - 1) = "{}" : c(columns - 2) = "{}"
        Return String.Join(",", c)
    End Function

    ''' <summary>
    ''' A monster row of 57 or 58 columns; drops are item and rate pairs for the drop slots 1 to 9,
    ''' then the card slot.
    ''' </summary>
    Public Function Mob(columns As Integer, id As String, name As String, ParamArray drops() As String) As String
        Dim c = Enumerable.Repeat("0", columns).ToArray()
        c(0) = id : c(1) = "M_" & id : c(2) = name
        If columns = 58 Then c(3) = "I_" & id
        Dim first = If(columns = 58, 38, 29)
        For i = 0 To drops.Length - 1
            c(first + i) = drops(i)
        Next
        Return String.Join(",", c)
    End Function

    ''' <summary>Sets the option page's layout and table paths and applies them, as a user does.</summary>
    Public Sub Apply(layout As Integer, Optional item As String = "", Optional item2 As String = "", Optional mob As String = "",
                     Optional mob2 As String = "", Optional skill As String = "", Optional skill2 As String = "")
        Dim f = MainForm()
        Select Case layout
            Case 1 : f.RadioAthena1.Checked = True
            Case 2 : f.RadioAthena2.Checked = True
            Case 3 : f.RadioAthena3.Checked = True
        End Select
        f.TextBox_ITEMDb.Text = item
        f.TextBox_ITEMDb2.Text = item2
        f.TextBox_MOBDb.Text = mob
        f.TextBox_MOBDb2.Text = mob2
        f.TextBox_MOBSKDb.Text = skill
        f.TextBox_MOBSKDb2.Text = skill2
        Click(f.Button_EnableConfig)
    End Sub
End Module

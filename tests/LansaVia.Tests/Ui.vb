Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one UI thread, where the program's default form instances live, and
''' starts the program once from a fresh installation (its shipped databases, no settings files).
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly loopErrors As New List(Of Exception)
    Private startSeen As List(Of String)

    ''' <summary>The program folder (My.Application.Info.DirectoryPath of the program).</summary>
    ReadOnly Property Folder As String
        Get
            Return Path.GetDirectoryName(GetType(LansaVia.mdiDALDAREL).Assembly.Location)
        End Get
    End Property

    ReadOnly Property Db As String
        Get
            Return Path.Combine(Folder, "Database")
        End Get
    End Property

    ''' <summary>ApplicationData of the program (its xCP002.DLL marker), here a temp folder.</summary>
    ReadOnly AppData As String = Path.Combine(Path.GetTempPath(), "lansavia-tests-appdata")

    Sub Run(body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf Pump) With {.IsBackground = True}
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim done As New ManualResetEventSlim
        Dim failure As ExceptionDispatchInfo = Nothing
        work.Add(Sub()
                     loopErrors.Clear()
                     Try
                         body()
                         If loopErrors.Count > 0 Then Throw New Exception("Error inside a message loop", loopErrors(0))
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("UI thread blocked")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Pump()
        AddHandler Application.ThreadException, Sub(s, e) loopErrors.Add(e.Exception)
        For Each a In work.GetConsumingEnumerable()
            a()
            Application.DoEvents() : Application.RaiseIdle(EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' The program's start on a fresh installation (run once): mdiDALDAREL's Load with the supplier
    ''' page and the registration reminder answered. Returns the boxes seen at the start.
    ''' </summary>
    Function Started() As List(Of String)
        If startSeen Is Nothing Then
            If Directory.Exists(AppData) Then Directory.Delete(AppData, True)
            Directory.CreateDirectory(AppData)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData)
            For Each f In Directory.GetFiles(Db)
                File.Delete(f)
            Next
            For Each f In Directory.GetFiles(Path.Combine(Folder, "Pristine"))
                File.Copy(f, Path.Combine(Db, Path.GetFileName(f)), True)
            Next
            Using a As New Answers("OK", "Register Later")
                Global.LansaVia.My.MyProject.Forms.mdiDALDAREL.Show()
                startSeen = a.Seen
            End Using
            Application.DoEvents() : Application.RaiseIdle(EventArgs.Empty)
        End If
        Return startSeen
    End Function

    ''' <summary>Calls an event handler of a form, as its control would.</summary>
    Sub Raise(target As Object, handler As String, Optional sender As Object = Nothing, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {sender, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Clicks a button of the program as the user would (its Click handlers run).</summary>
    Sub Click(b As ButtonBase)
        Dim c As Control = b
        Do While c IsNot Nothing AndAlso c.Enabled = False AndAlso c.Parent IsNot Nothing AndAlso Not c.Parent.Enabled
            c = c.Parent
        Loop
        Assert.True(b.Enabled, b.Name & " is disabled (" & If(c Is Nothing, "", c.Name) & ")")
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(b, {EventArgs.Empty})
        Application.DoEvents() : Application.RaiseIdle(EventArgs.Empty)
    End Sub

    ''' <summary>A mouse press (what = "OnMouseDown") or double-click ("OnMouseDoubleClick") on a control, as the user's.</summary>
    Sub Mouse(c As Control, what As String, button As MouseButtons, x As Integer, y As Integer, Optional clicks As Integer = 1)
        GetType(Control).GetMethod(what, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(button, clicks, x, y, 0)})
    End Sub

    ''' <summary>Ticks or clears a check box as a click would (setting Checked under Mono raises no CheckStateChanged).</summary>
    Sub Check(box As CheckBox, value As Boolean)
        If box.Checked <> value Then Click(box)
    End Sub

    ''' <summary>Rows of a query on the program's database, as text.</summary>
    Function Rows(sql As String, Optional hide As Boolean = False) As List(Of String)
        Dim result As New List(Of String)
        Dim rs = If(hide, modProfileManager.HideDB, modProfileManager.LSSDB).OpenRecordset(sql)
        Do While Not rs.EOF
            Dim cells As New List(Of String)
            For i = 0 To rs.Fields.Count - 1
                cells.Add(CStr(If(IsDBNull(rs.Fields(i).Value), "", rs.Fields(i).Value)))
            Next
            result.Add(String.Join("|", cells))
            rs.MoveNext()
        Loop
        rs.Close()
        Return result
    End Function
End Module

''' <summary>
''' Answers the modal boxes the program opens, in order. A reply is a button text ("OK", "Yes",
''' "Cancel", "Register Later"...), "=text" to type into an input box and press OK, or an
''' Action(Of Form) that works the box. Each box is recorded as "title|message".
''' </summary>
Friend Class Answers
    Implements IDisposable
    Private ReadOnly replies As Queue(Of Object)
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}
    Private busy As Boolean
    Private candidate As Form

    Sub New(ParamArray answers() As Object)
        replies = New Queue(Of Object)(answers)
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        If busy Then Exit Sub
        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If box Is Nothing Then Exit Sub
        ' A box is answered on its second tick: the first may come from a DoEvents in its own showing code.
        If box IsNot candidate Then candidate = box : Exit Sub
        candidate = Nothing
        ' The reply runs after this tick returns: it may open the next box.
        busy = True
        Dim message = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim text As String = If(message IsNot Nothing, CStr(message.GetValue(box)), String.Join(" ", box.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
        Seen.Add(box.Text & "|" & text)
        Dim reply = If(replies.Count > 0, replies.Dequeue(), "Cancel")
        box.BeginInvoke(Sub()
                            busy = False
                            If TypeOf reply Is Action(Of Form) Then
                                CType(reply, Action(Of Form))(box)
                                Exit Sub
                            End If
                            Dim r = CStr(reply)
                            If r.StartsWith("=") Then
                                box.Controls.OfType(Of TextBox)().First().Text = r.Substring(1)
                                r = "OK"
                            End If
                            Dim button = If(message Is Nothing, Find(Of Button)(box).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = r), Nothing)
                            If button IsNot Nothing Then
                                button.PerformClick()
                            Else
                                box.DialogResult = CType([Enum].Parse(GetType(DialogResult), r), DialogResult)
                            End If
                        End Sub)
    End Sub

    ''' <summary>Chooses a file in an open or save dialog: types its path and presses the dialog's button.</summary>
    Shared Function PickFile(path As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of ComboBox)(f).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
                   Find(Of Button)(f).First(Function(b) b.Visible AndAlso (b.Text = "Open" OrElse b.Text = "Save")).PerformClick()
               End Sub
    End Function

    ''' <summary>Every control of type T on a form, at any depth.</summary>
    Shared Function Find(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, Enumerable.Empty(Of T)()).Concat(Find(Of T)(c)))
    End Function

    Function Has(part As String) As Boolean
        Return Seen.Any(Function(s) s.Contains(part))
    End Function

    ''' <summary>Asserts that a box with this text was seen.</summary>
    Sub Saw(part As String)
        Assert.True(Has(part), "not seen: " & part & " in: " & String.Join(" / ", Seen))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class

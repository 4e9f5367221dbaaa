Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one UI thread (the program's forms live on it), with the program's
''' data files removed first, and keeps errors raised inside message loops.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly loopErrors As New List(Of Exception)
    Private ReadOnly DataFiles() As String = {"its.mdb", "its.pin", "itsinsky.dll", "itsinstd.dll", "itskz.dll", "its.pwd", "its.pwdtmp", "testoutput.rtf"}

    ''' <summary>The program folder: ProgramPath is the folder of the program's assembly.</summary>
    ReadOnly Property Folder As String
        Get
            Return Path.GetDirectoryName(GetType(SIS.MainForm).Assembly.Location)
        End Get
    End Property

    ''' <summary>Where the program keeps its second copy of itsinstd.dll (ApplicationData), here a temp folder.</summary>
    Friend ReadOnly AppData As String = Path.Combine(Path.GetTempPath(), "sis-tests-appdata")

    Sub Run(body As Action)
        ' the program's "\" paths need Mono's path mapping, set before the runtime starts
        If Environment.GetEnvironmentVariable("MONO_IOMAP") <> "all" Then Throw New InvalidOperationException("Run the tests with MONO_IOMAP=all")
        SyncLock work
            If uiThread Is Nothing Then
                Directory.CreateDirectory(AppData)
                Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData)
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
        For Each job In work.GetConsumingEnumerable()
            job()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>A new installation: no data files, every window hidden.</summary>
    Sub Clean()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Hide()
        Next
        Microsoft.VisualBasic.FileSystem.FileClose()
        For Each n In DataFiles
            File.Delete(Path.Combine(Folder, n))
        Next
        File.Delete(Path.Combine(AppData, "itsinstd.dll"))
        ' module state that a new start of the program would have empty
        impressMain.Key = ""
    End Sub

    ''' <summary>The licence, credit and PIN files as bytes (compared, never decoded), "-" for a missing one.</summary>
    Function LicenceFiles() As String()
        Return {"its.pin", "itsinsky.dll", "itsinstd.dll", "itskz.dll"}.Select(Function(n) Path.Combine(Folder, n)).
            Select(Function(f) If(File.Exists(f), Convert.ToBase64String(File.ReadAllBytes(f)), "-")).ToArray()
    End Function

    ''' <summary>Calls a private event handler of a form, as its control would.</summary>
    Sub Raise(target As Object, handler As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {Nothing, If(e, EventArgs.Empty)})
    End Sub
End Module

''' <summary>
''' Answers the modal boxes (MsgBox, InputBox, dialogs) the program opens while it is in use, in
''' order: "OK", "Yes", "No", "Cancel", or "=text" to type text into an input box and press OK.
''' Each box is recorded as "title|message".
''' </summary>
Friend Class Answers
    Implements IDisposable
    Private ReadOnly replies As Queue(Of String)
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}

    Sub New(ParamArray answers() As String)
        replies = New Queue(Of String)(answers)
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If box Is Nothing Then Exit Sub
        Dim message = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim text As String = If(message IsNot Nothing, CStr(message.GetValue(box)), String.Join(" ", box.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
        Seen.Add(box.Text & "|" & text)
        Dim reply = If(replies.Count > 0, replies.Dequeue(), "Cancel")
        If reply.StartsWith("=") Then
            box.Controls.OfType(Of TextBox)().First().Text = reply.Substring(1)
            reply = "OK"
        ElseIf reply.StartsWith(">") Then
            ' a file dialog: the name goes into its file-name box, then its accept button
            Dim name = All(box).FirstOrDefault(Function(c) TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)
            name.Text = reply.Substring(1)
            CType(box.AcceptButton, Button).PerformClick()
            Exit Sub
        End If
        box.DialogResult = CType([Enum].Parse(GetType(DialogResult), reply), DialogResult)
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Function Has(part As String) As Boolean
        Return Seen.Any(Function(s) s.Contains(part))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class

Imports System.Reflection
Imports System.Threading
Imports EPP
Imports EPP.EPPMain

' Each test runs in a fresh copy of the program folder and in its own application domain (fresh
' module state and default forms), on one UI thread as the program does; message and input boxes
' and the program's own modal forms are answered from a queue.
Public Module Sandbox
    ' Runs the Jobs routines one after another as separate starts of one program copy.
    Public Sub RunJobs(ParamArray names As String())
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim dir As String = Path.Combine(Path.GetTempPath(), "EPP.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "config"))
        For Each f In Directory.GetFiles(bin)
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        For Each d In {"norms", "norms06", "norms12"}
            Directory.CreateDirectory(Path.Combine(dir, d))
            For Each f In Directory.GetFiles(Path.Combine(bin, d))
                File.Copy(f, Path.Combine(dir, d, Path.GetFileName(f)))
            Next
        Next
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dir, "config"))
        Try
            For Each name In names
                Dim domain = AppDomain.CreateDomain(name, Nothing, New AppDomainSetup With {.ApplicationBase = dir})
                Dim runner = CType(domain.CreateInstanceAndUnwrap(GetType(Runner).Assembly.FullName, GetType(Runner).FullName), Runner)
                Dim err As String = Nothing
                Dim work = Tasks.Task.Run(Sub() err = runner.Execute(name))
                If Not work.Wait(TimeSpan.FromSeconds(60)) Then err = "did not end within 60 s (a dialog left open?)"
                If err IsNot Nothing Then Assert.Fail(name & ": " & err)
            Next
        Finally
            Try
                Directory.Delete(dir, True)
            Catch
            End Try
        End Try
    End Sub
End Module

Public Class Runner
    Inherits MarshalByRefObject

    Public Function Execute(name As String) As String
        Dim job = GetType(Jobs).GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        Try
            Ui.Run(Sub() job.Invoke(Nothing, Nothing))
            Return Nothing
        Catch ex As Exception
            Return ex.ToString()
        End Try
    End Function
End Class

Friend Module Ui
    Private invoker As Control
    Private ReadOnly uiErrors As New List(Of Exception)
    Private ReadOnly answering As New List(Of Form)
    ' A String answers a message box (its button text) or an input box (its text); an
    ' Action(Of Form) works a modal form of the program.
    Public ReadOnly Answers As New Queue(Of Object)
    Public ReadOnly Dialogs As New List(Of String)

    Public ReadOnly Property Forms As Global.EPP.My.MyProject.MyForms
        Get
            Return Global.EPP.My.MyProject.Forms
        End Get
    End Property

    Public Function P(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    Public Sub Run(action As Action)
        If invoker Is Nothing Then StartThread()
        Dim err As Exception = Nothing
        invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 err = ex
                                             End Try
                                         End Sub))
        If err Is Nothing AndAlso uiErrors.Count > 0 Then err = uiErrors(0)
        uiErrors.Clear()
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    ' Calls one of a form's event handlers, as a click on its control does.
    Public Sub Handler(target As Object, name As String)
        Dim m = target.GetType().GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            m.Invoke(target, New Object() {target, EventArgs.Empty})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ' The state that LoginForm_Load leaves behind its key.epp check on a first run (no key file is
    ' made): its program path and folder, then FirstTime's installation.
    Public Sub Installed()
        ProgramPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        WinDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Forms.LoginForm.FirstTime(WinDir, ProgramPath)
    End Sub

    ' What the login runs once its Authentication has taken the password.
    Public Sub LoggedIn(password As String)
        EPPMain.Password = password
        Forms.Background.Show()
        MainStartup()
    End Sub

    Public Sub Behind(Optional password As String = "demo")
        Installed()
        LoggedIn(password)
    End Sub

    ' The login button with the password given; its refusals come before the key.epp check.
    Public Sub Login(password As String)
        Forms.LoginForm.PasswordText.Text = password
        Handler(Forms.LoginForm, "LoginButton_Click")
    End Sub

    ' A new profile from the main form with the standard set and length given; answers: "Y",
    ' "N" or "C" per question, repeated until the questionnaire ends.
    Public Sub NewProfile(first As String, last As String, email As String, qset As String, length As Integer, answers As String)
        Handler(Forms.MainForm, "NewProfileButton_Click")
        Dim admin = Forms.AdministratorsPage
        admin.drpQuestionSetStnd.SelectedItem = qset
        admin.ShortLong(length).Checked = True
        admin.cmbGender.Text = "Male"
        Handler(admin, "Command2_Click")
        Dim q = Forms.QuestionaireMainScreen
        q.FirstName.Text = first
        q.Surname.Text = last
        q.txtReplyTo.Text = email
        q.txtAge.Text = "34"
        q.txtOccupation.Text = "Engineer"
        Handler(q, "StartButton_Click")
        Handler(Forms.Instructions, "Command1_Click")
        Dim i As Integer = 0
        Do While Forms.Question.Visible And i < 1000
            Select Case answers(i Mod answers.Length)
                Case "Y"c : Handler(Forms.Question, "YesButton_Click")
                Case "N"c : Handler(Forms.Question, "NoBUtton_Click")
                Case Else : Handler(Forms.Question, "CantDecideButton_Click")
            End Select
            i += 1
        Loop
    End Sub

    Private Sub StartThread()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                invoker = New Control()
                                invoker.CreateControl()
                                Dim h = invoker.Handle
                                AddHandler Application.ThreadException, Sub(s, e) uiErrors.Add(e.Exception)
                                ' Two timers: a Mono timer does not tick again while its handler runs, so
                                ' the second answers the boxes that a worked program form opens.
                                For Each interval In {50, 70}
                                    Dim timer As New System.Windows.Forms.Timer With {.Interval = interval}
                                    AddHandler timer.Tick, AddressOf AnswerDialogs
                                    timer.Start()
                                Next
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Modal OrElse Not f.Visible OrElse answering.Contains(f) Then Continue For
            answering.Add(f)
            Try
                Dim answer As Object = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
                Dim work = TryCast(answer, Action(Of Form))
                If work IsNot Nothing Then
                    Dialogs.Add(f.Name)
                    work(f)
                Else
                    AnswerBox(f, CStr(answer))
                End If
            Catch ex As Exception
                uiErrors.Add(ex)
                f.Close()
            Finally
                answering.Remove(f)
            End Try
        Next
    End Sub

    ' A message box is answered by the button with the text given (else OK), an input box gets the
    ' text (else none).
    Private Sub AnswerBox(f As Form, answer As String)
        Dim text As String = f.Text
        Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If msg IsNot Nothing Then text = CStr(msg.GetValue(f))
        For Each c As Control In f.Controls
            If TypeOf c Is Label Then text = c.Text
        Next
        Dialogs.Add(text)
        Dim buttonText As String = If(answer, "OK")
        For Each c As Control In f.Controls
            If TypeOf c Is TextBox Then c.Text = If(answer, "") : buttonText = "OK"
        Next
        Dim button As Button = Nothing
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso (button Is Nothing OrElse c.Text.Replace("&", "") = buttonText) Then button = c
        Next
        button.PerformClick()
    End Sub
End Module

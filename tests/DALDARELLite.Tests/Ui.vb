Imports System.Reflection
Imports System.Threading
Imports DALDAREL_Lite

' Runs the program's code on one UI thread as the program does, answers its message and input
' boxes from a queue, and gives each test a fresh program folder.
Friend Module Ui
    Private invoker As Control
    Private ReadOnly uiErrors As New List(Of Exception)
    Public ReadOnly Answers As New Queue(Of String)
    Public ReadOnly Dialogs As New List(Of String)
    Private ReadOnly answered As New List(Of Form)
    Public ReadOnly ProgramDir As String = Path.GetDirectoryName(GetType(LoginForm).Assembly.Location)
    Public ReadOnly ConfigDir As String = Path.Combine(Path.GetTempPath(), "DALDARELLite.Tests.config")

    Public ReadOnly Property Forms As Global.DALDAREL_Lite.My.MyProject.MyForms
        Get
            Return Global.DALDAREL_Lite.My.MyProject.Forms
        End Get
    End Property

    Public Function P(name As String) As String
        Return Path.Combine(ProgramDir, name)
    End Function

    Public Sub Run(action As Action)
        If invoker Is Nothing Then StartThread()
        Dim err As Exception = Nothing
        Dim done = invoker.BeginInvoke(New MethodInvoker(Sub()
                                                             Try
                                                                 action()
                                                             Catch ex As Exception
                                                                 err = ex
                                                             End Try
                                                         End Sub))
        If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException(String.Join(" | ", Dialogs))
        If err Is Nothing AndAlso uiErrors.Count > 0 Then err = uiErrors(0)
        uiErrors.Clear()
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    ' Calls one of a form's event handlers, as a click on its control does.
    Public Sub Handler(target As Object, name As String, Optional e As EventArgs = Nothing)
        Dim m = target.GetType().GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            m.Invoke(target, New Object() {target, If(e, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ' A program folder as installed (supplier.cod, css, images), no files of earlier runs, no open forms.
    Public Sub Fresh()
        Directory.CreateDirectory(ConfigDir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigDir)
        For Each name In {"lssinsky.dll", "lssinstd.dll", "lsskz.dll", "daldarel.pin", "daldarel.pwd", "LSP_Lite.mdb", "graph.html", "report.html"}
            File.Delete(P(name))
        Next
        File.Delete(Path.Combine(ConfigDir, "lssinstd.dll"))
        ChDir(ProgramDir)
        Restart()
        DALDARELMain.Key = ""
    End Sub

    ' Closes the program's forms as ending the program does; the next StartProgram is a new start.
    Public Sub Restart()
        Run(Sub()
                ' My.Application.Info describes the program's assembly, as when the program is the one started.
                GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(
                    Global.DALDAREL_Lite.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(LoginForm).Assembly))
                ' Hidden first: disposing a shown form runs its FormClosed handler. MainForm is only hidden, and its
                ' one setting that others change is put back as its designer has it: disposing it ends the program.
                For Each f As Form In New ArrayList(Application.OpenForms)
                    f.Hide()
                    If TypeOf f IsNot MainForm Then f.Dispose()
                Next
                For Each fi In Forms.GetType().GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim f = TryCast(fi.GetValue(Forms), Form)
                    If f IsNot Nothing AndAlso TypeOf f IsNot MainForm Then f.Dispose() : fi.SetValue(Forms, Nothing)
                Next
                Forms.MainForm.NewProfileButton.Enabled = True
            End Sub)
        DALDARELMain.newpin = ""
        DALDARELMain.Password = ""
        DALDARELMain.resLogin = False
        Answers.Clear()
        Dialogs.Clear()
    End Sub

    ' The program's start up to the login form; the DEMO/PIN prompt gets the answer given.
    Public Sub StartProgram(Optional pin As String = "DEMO")
        Answers.Enqueue(pin)
        Run(Sub() Forms.LoginForm.Show())
    End Sub

    Public Sub Login(password As String)
        Run(Sub()
                Forms.LoginForm.PasswordText.Text = password
                Handler(Forms.LoginForm, "LoginButton_Click")
            End Sub)
    End Sub

    ' Administers the questionnaire from the main form; answers: one of "T", "F", "C" per statement.
    Public Sub Questionnaire(first As String, last As String, email As String, answers As String)
        Run(Sub()
                Handler(Forms.MainForm, "NewProfileButton_Click")
                Dim q = Forms.QuestionaireMainScreen
                q.FirstName.Text = first
                q.Surname.Text = last
                q.txtAge.Text = "34"
                q.txtEMNO.Text = "E100"
                q.txtReply_to.Text = email
                q.txtPhone.Text = "5550101"
                Handler(q, "StartButton_Click")
                For Each a As Char In answers
                    Handler(Forms.Question, If(a = "T"c, "TrueButton_Click", If(a = "F"c, "FalseButton_Click", "CantDecideButton_Click")))
                Next
            End Sub)
    End Sub

    Private Sub StartThread()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                invoker = New Control()
                                invoker.CreateControl()
                                Dim h = invoker.Handle
                                AddHandler Application.ThreadException, Sub(s, e) uiErrors.Add(e.Exception)
                                Dim answering As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler answering.Tick, AddressOf AnswerDialogs
                                answering.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ' Answers an open message box (by its button text) or input box (with the text) from the queue; "OK" when empty.
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Modal OrElse Not f.Visible OrElse f.GetType().Namespace = GetType(LoginForm).Namespace OrElse answered.Contains(f) Then Continue For
            answered.Add(f)
            Dim text As String = f.Text
            Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If msg IsNot Nothing Then text = CStr(msg.GetValue(f))
            For Each c As Control In f.Controls
                If TypeOf c Is Label Then text = c.Text
            Next
            Dialogs.Add(text)
            Dim answer As String = If(Answers.Count > 0, Answers.Dequeue(), If(Dialogs.Count > 50, "Cancel", "OK"))
            Dim buttonText As String = answer
            For Each c As Control In f.Controls
                If TypeOf c Is TextBox Then c.Text = answer : buttonText = "OK"
            Next
            Dim button As Button = Nothing
            For Each c As Control In f.Controls
                If TypeOf c Is Button AndAlso (button Is Nothing OrElse c.Text.Replace("&", "") = buttonText) Then button = c
            Next
            button.PerformClick()
        Next
    End Sub
End Module

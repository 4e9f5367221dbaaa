Imports EPP
Imports EPP.EPPMain

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test per job of the program, each from the program's start (LoginForm) in a fresh copy of
' the program folder; the bodies are in Jobs and run inside the copy.
Public Class JobTests
    <Fact> Public Sub J1_WithoutKeyFileTheProgramStops()
        RunJobs(NameOf(Jobs.StartWithoutKey))
    End Sub

    <Fact> Public Sub J1_FirstRunCreatesTheInstallation()
        RunJobs(NameOf(Jobs.FirstRun))
    End Sub

    <Fact> Public Sub J1_PinAtStartIsWritten()
        RunJobs(NameOf(Jobs.PinAtStart))
    End Sub

    <Fact> Public Sub J2_DemoLoginShowsTheMainScreen()
        RunJobs(NameOf(Jobs.DemoLogin))
    End Sub

    <Fact> Public Sub J2_PasswordRulesAndRestrictedLogin()
        RunJobs(NameOf(Jobs.PasswordRules))
    End Sub

    <Fact> Public Sub J2_LaterStartLogsInWithoutFirstRun()
        RunJobs(NameOf(Jobs.FirstRun), NameOf(Jobs.LaterStart))
    End Sub

    <Fact> Public Sub J3_NewProfileWritesTheRow()
        RunJobs(NameOf(Jobs.NewProfileJob))
    End Sub

    <Fact> Public Sub J3_QuestionnaireChecksKeysBackspaceAndQuit()
        RunJobs(NameOf(Jobs.QuestionKeys))
    End Sub

    <Fact> Public Sub J4_NewQuestionSetWritesTheFile()
        RunJobs(NameOf(Jobs.NewQuestionSet))
    End Sub

    <Fact> Public Sub J5_ReportsOfACandidate()
        RunJobs(NameOf(Jobs.Reports))
    End Sub

    <Fact> Public Sub J6_SaveAReport()
        RunJobs(NameOf(Jobs.SaveReport))
    End Sub

    <Fact> Public Sub J7_EditHideAndDeleteProfiles()
        RunJobs(NameOf(Jobs.EditProfiles))
    End Sub

    <Fact> Public Sub J8_MaintenanceOfAdministrators()
        RunJobs(NameOf(Jobs.Administrators))
    End Sub

    <Fact> Public Sub J8_RegisteredProfileSpendsACreditAndBadReleaseCodeIsRefused()
        RunJobs(NameOf(Jobs.Credits))
    End Sub

    <Fact> Public Sub J9_OptionsAboutHelp()
        RunJobs(NameOf(Jobs.OptionsAboutHelp))
    End Sub
End Class

Friend Module Jobs
    Public Sub StartWithoutKey()
        StartProgram()
        Assert.Contains(Dialogs, Function(d) d.StartsWith("Because of the sensitive nature"))
        Assert.False(Forms.LoginForm.Visible)
        Assert.False(File.Exists(P("EPP.mdb")))
    End Sub

    Public Sub FirstRun()
        Registered()
        StartProgram()
        For Each name As String In {"EPP.mdb", "eppinsky.dll", "epp.pin", "eppinstd.dll", "config/eppinstd.dll"}
            Assert.True(File.Exists(P(name)), name)
        Next
        Assert.Equal(ProgramPath, Decoded("eppinstd.dll", 40))
        Assert.Equal("****", Decoded("epp.pin", 80))
        Assert.Matches("^0\d{10}1$", Decoded("eppinsky.dll", 80))
        Assert.True(Forms.KeyDisplay.Visible)
        Assert.Matches("^DIRECT - \*\*\*\* - 0 - \d{10}$", Forms.KeyDisplay.KeyField.Text)
        Assert.Equal("0", Forms.KeyDisplay.ProfilesLabel.Text)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This program is running in DEMO mode."))
        Assert.Equal("DEMO", Forms.LoginForm.PasswordText.Text)
    End Sub
    Public Sub PinAtStart()
        Registered()
        For Each ans As String In {"1234", "OK", "OK"}
            Answers.Enqueue(ans)
        Next
        Forms.LoginForm.Show()
        Assert.Equal("1234", Decoded("epp.pin", 80))
        Assert.Contains("PIN number updated!", Dialogs)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("Thank you for registering"))
    End Sub

    Public Sub DemoLogin()
        Registered()
        StartProgram()
        Login("DEMO")
        Assert.Equal("demo", Password)
        Assert.True(Forms.MainForm.Visible)
        Assert.False(Forms.LoginForm.Visible)
        Assert.False(Forms.KeyDisplay.Visible)
        Assert.True(Forms.Background.Visible)
        Assert.Equal({"none"}, Forms.MainForm.Candidate.Items.Cast(Of String)())
        Assert.Equal("default", Forms.MainForm.cmbNormScale.Text)
        Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
        Assert.True(Forms.MainForm.NewProfileButton.Enabled)
    End Sub

    Public Sub PasswordRules()
        Registered()
        File.WriteAllLines(P("epp.pwd"), {"boss", "clerk"})
        StartProgram()
        Login("")
        Assert.Contains("You must enter your Administrator's Password", Dialogs)
        Login("a@b")
        Assert.Contains("Passwords may only contain letters and numbers.", Dialogs)
        Assert.False(Forms.MainForm.Visible)
        Login("xclerk")
        Assert.True(reslogin)
        Assert.Equal("clerk", Password)
        Assert.True(Forms.MainForm.Visible)
        Assert.False(Forms.MainForm.Toolbar1.Enabled)
        Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
        Assert.False(Forms.MainForm.DeleteButton.Enabled)
    End Sub

    ' A second start of the same installation: no first run, the login still opens the database.
    Public Sub LaterStart()
        StartProgram()
        Assert.False(Forms.KeyDisplay.Visible)
        Login("DEMO")
        Assert.True(Forms.MainForm.Visible)
        Assert.Equal("none", Forms.MainForm.Candidate.Items(0))
    End Sub

    Public Sub NewProfileJob()
        Registered()
        StartProgram()
        Login("DEMO")
        NewProfile("Ann", "O'Neil", "ann@example.org", "UK English (6)", 0, "YNC")
        Assert.True(Forms.ProfileComplete.Visible)
        Handler(Forms.ProfileComplete, "Command1_Click")
        Assert.Equal("Ann O'Neil; ann@example.org", Forms.MainForm.Candidate.Items(1))
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("EPP.mdb"))
        Dim rs = db.OpenRecordset("SELECT * FROM Profiles")
        Assert.Equal("Ann O=Neil", rs.Fields("FullName").Value)
        Assert.Equal("M", rs.Fields("Sex").Value)
        Assert.Equal("short", rs.Fields("QType").Value)
        Assert.Equal("demo", rs.Fields("Password").Value)
        Assert.Equal("UK English (6)", rs.Fields("QuestionSetUsed").Value)
        Dim stored As String = rs.Fields("FirstQuarter").Value & rs.Fields("SecondQuarter").Value & rs.Fields("ThirdQuarter").Value & rs.Fields("FourthQuarter").Value
        Dim given = stored.Split(","c).Where(Function(a) a <> "").Select(Function(a) CInt(a)).ToArray()
        Assert.Equal(440, given.Length)
        Assert.Equal(2, given(0))
        Assert.Equal(60, given.Sum())
        rs.Close()
        db.Close()
        ' The same e-mail again is stored with a number added.
        Answers.Enqueue("OK")
        NewProfile("Bob", "Lee", "ann@example.org", "UK English (6)", 0, "N")
        Assert.Contains(Dialogs, Function(d) d.Contains("[ann@example.org#1]"))
    End Sub

    Public Sub QuestionKeys()
        Registered()
        StartProgram()
        Login("DEMO")
        Handler(Forms.MainForm, "NewProfileButton_Click")
        Forms.AdministratorsPage.drpQuestionSetStnd.SelectedItem = "UK English (20)   (default)"
        Handler(Forms.AdministratorsPage, "Command2_Click")
        Dim q = Forms.QuestionaireMainScreen
        q.FirstName.Text = "Ann"
        q.Surname.Text = "Smith"
        q.txtReplyTo.Text = "ann@example.org"
        q.txtAge.Text = "34"
        Handler(q, "StartButton_Click")
        Handler(Forms.Instructions, "Command1_Click")
        Assert.Contains(Dialogs, Function(d) d.StartsWith("Some information is missing"))
        Assert.False(Forms.Question.Visible)
        q.txtOccupation.Text = "Engineer"
        Handler(q, "StartButton_Click")
        Handler(Forms.Instructions, "Command1_Click")
        Dim question = Forms.Question
        Assert.True(question.Visible)
        Assert.Equal(QS(1), question.CSQuestion.Text)
        Dim press = Sub(c As Char) question.GetType().GetMethod("Question_KeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(question, {question, New KeyPressEventArgs(c)})
        press("y"c)
        press("N"c)
        Assert.Equal(2, nQuestionsAsked)
        Assert.Equal(2S, QLL(1))
        press(Chr(8))
        Assert.Equal(1, nQuestionsAsked)
        Assert.Equal("2", question.Label2.Text)
        press("c"c)
        Assert.Equal(1S, QLL(2))
        Answers.Enqueue("Yes")
        press("!"c)
        Assert.Contains("Do you wish to end this profile session?", Dialogs)
        Assert.False(Forms.Question.Visible)
        Assert.True(Forms.MainForm.Visible)
        Assert.Equal({"none"}, Forms.MainForm.Candidate.Items.Cast(Of String)())
    End Sub

    Public Sub NewQuestionSet()
        Registered()
        StartProgram()
        Login("DEMO")
        Handler(Forms.MainForm, "NewProfileButton_Click")
        Handler(Forms.AdministratorsPage, "Command3_Click")
        Dim qs = Forms.NewQuestionsetForm
        qs.QSName.Text = "a/b"
        qs.ce1.Checked = True
        qs.cn2.Checked = True
        qs.cl.Checked = True
        Handler(qs, "Command1_Click")
        Assert.Contains(Dialogs, Function(d) d.StartsWith("your filename contains illegal characters"))
        qs.QSName.Text = "Sales"
        Handler(qs, "Command1_Click")
        Assert.Equal({"2", "E1 N2 LL", " 60 "}, File.ReadAllLines(P("Sales.qs")))
        Assert.True(Forms.AdministratorsPage.ShortLong(2).Checked)
        Assert.Equal("Sales", Forms.AdministratorsPage.drpQuestionSet.Text)
        ' A profile with the new set, and its keywords page.
        NewProfile("Carl", "Diaz", "carl@example.org", "UK English (20)   (default)", 2, "Y")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Forms.MainForm.Candidate.SelectedIndex = 1
        Handler(Forms.MainForm, "Command3_Click")
        Dim page As String = File.ReadAllText(P("testoutput.html"))
        Assert.Contains("Keywords for:", page)
        Assert.Contains("Question Set: UK English (20)", page)
    End Sub

    ' A candidate from the list with the default scale; each report button writes its page.
    Public Sub Reports()
        Registered()
        StartProgram()
        Login("DEMO")
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 1, "YYNC")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Dim main = Forms.MainForm
        main.Candidate.SelectedIndex = 1
        Assert.Equal("Ann Smith; ann@example.org", main.Candidate.Text)
        Assert.True(main.Command1.Enabled, "Graph button")
        Assert.Equal("default", main.cmbNormScale.Text)
        Handler(main, "Command1_Click")
        Dim graph As String = File.ReadAllText(P("graph.html"))
        Assert.Contains("Demo mode - profile inaccuracies", graph)
        Assert.Contains("Gender: M<br>", graph)
        Assert.Contains("Question Format: long<br>", graph)
        Assert.Matches("Extraversion</b></td>\s*<td>" & E_Section & "%", graph)
        Handler(main, "Command2_Click")
        Dim profile As String = File.ReadAllText(P("testoutput.html"))
        Assert.Contains("This profile was generated in DEMO mode", profile)
        Assert.Contains("ACTIVITY AT WORK", profile)
        ' The keywords page lands in the program folder whatever the current folder is.
        ChDir(Path.GetTempPath())
        Handler(main, "Command3_Click")
        Assert.Contains("Candidate Keywords", File.ReadAllText(P("testoutput.html")))
        File.Delete(P("graph.html"))
        Handler(main, "Command4_Click")
        Assert.True(File.Exists(P("graph.html")))
        Assert.Contains("ACTIVITY AT WORK", File.ReadAllText(P("testoutput.html")))
    End Sub

    Public Sub SaveReport()
        Registered()
        StartProgram()
        Login("DEMO")
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 0, "Y")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Forms.MainForm.Candidate.SelectedIndex = 1
        Handler(Forms.MainForm, "Command1_Click")
        Dim target As String = P("saved.html")
        Answers.Enqueue(New Action(Of Form)(Sub(f) SaveAs(f, target)))
        Handler(Forms.FormGraph, "SaveButton_Click")
        Assert.Equal(File.ReadAllText(P("graph.html")), File.ReadAllText(target))
    End Sub

    ' Works the save dialog: the file name given, then its Save button.
    Private Sub SaveAs(dialog As Form, name As String)
        For Each c As Control In All(dialog)
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = name
        Next
        For Each c As Control In All(dialog)
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = "Save" Then CType(c, Button).PerformClick()
        Next
    End Sub

    Private Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Public Sub EditProfiles()
        Registered()
        StartProgram()
        Login("DEMO")
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 0, "Y")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Answers.Enqueue(New Action(Of Form)(
            Sub(f)
                Dim ed = CType(f, frmProfile)
                ed.ClientData.SelectedIndex = 1
                Assert.Equal("Engineer", ed.txtOccupation.Text)
                ed.txtOccupation.Text = "Pilot"
                ed.CheckHide.Checked = True
                Handler(ed, "Command2_Click")
                Assert.Equal("Ann Smith; ann@example.org", ed.ClientData.Items(1))
                ed.Close()
            End Sub))
        Handler(Forms.MainForm, "DeleteButton_Click")
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("EPP.mdb"))
        Dim rs = db.OpenRecordset("SELECT * FROM Profiles")
        Assert.Equal("Pilot", rs.Fields("Occupation").Value)
        Assert.Equal(True, rs.Fields("Hidden").Value)
        rs.Close()
        ' Hidden profiles leave the main list.
        Assert.Equal({"none"}, Forms.MainForm.Candidate.Items.Cast(Of String)())
        Answers.Enqueue(New Action(Of Form)(
            Sub(f)
                Dim ed = CType(f, frmProfile)
                ed.ClientData.SelectedIndex = 1
                Answers.Enqueue("Yes")
                Handler(ed, "Command1_Click")
                Assert.Equal(1, ed.ClientData.Items.Count)
                ed.Close()
            End Sub))
        Handler(Forms.MainForm, "DeleteButton_Click")
        Assert.Contains("Are you sure you want to delete the selected profile?", Dialogs)
        rs = db.OpenRecordset("SELECT * FROM Profiles")
        Assert.True(rs.EOF)
        rs.Close()
        db.Close()
    End Sub

    Public Sub Administrators()
        Registered()
        File.WriteAllLines(P("epp.pwd"), {"boss", "clerk"})
        StartProgram()
        Login("boss")
        Dim main = Forms.MainForm
        Assert.True(main.MaintenanceMenu.Enabled)
        For Each ans As String In {"sam", "OK", "OK"}
            Answers.Enqueue(ans)
        Next
        main.NewAdministrator_Click(Nothing, EventArgs.Empty)
        Assert.Contains("New Administrator 'sam' has been added", Dialogs)
        Assert.Equal({"boss", "clerk", "sam"}, File.ReadAllLines(P("epp.pwd")))
        main.DeleteUser_Click(Nothing, EventArgs.Empty)
        Forms.frmDeleteUser.lstUsers.SelectedItem = "clerk"
        Handler(Forms.frmDeleteUser, "cmdDelete_Click")
        Assert.Equal({"boss", "sam"}, File.ReadAllLines(P("epp.pwd")))
        For Each ans As String In {"OK", "boss2", "boss2", "OK"}
            Answers.Enqueue(ans)
        Next
        main.ChangePassword_Click(Nothing, EventArgs.Empty)
        Assert.Equal({"boss2", "sam"}, File.ReadAllLines(P("epp.pwd")))
        Assert.Equal("boss2", Password)
        main.DisplayKey_Click(Nothing, EventArgs.Empty)
        Assert.True(Forms.KeyDisplay.Visible)
        Assert.Matches("^DIRECT - \*\*\*\* - 0 - \d{10}$", Forms.KeyDisplay.KeyField.Text)
        ' The DEMO answer of the start prompt is still in newpin: first refused, then asked for.
        For Each ans As String In {"OK", "4321", "OK"}
            Answers.Enqueue(ans)
        Next
        Forms.KeyDisplay.Update_Click(Nothing, EventArgs.Empty)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid code!"))
        Assert.Equal("4321", Decoded("epp.pin", 80))
        Assert.Contains("PIN number updated!", Dialogs)
    End Sub

    ' A registered installation (release key, used-keys file, 5 credits in the key file, written
    ' here as a registered user has them): a finished profile spends one credit.
    Public Sub Credits()
        Registered()
        StartProgram()
        Dim key As String = Decoded("eppinsky.dll", 80)
        Dim coded As String = ""
        For Each c As Char In "5" & Mid(key, 2, 10) & "1"
            coded &= Chr(Asc(c) + 80)
        Next
        Dim f As Integer = FreeFile()
        FileOpen(f, P("eppinsky.dll"), OpenMode.Output)
        PrintLine(f, coded)
        FileClose(f)
        File.WriteAllText(P("eppkz.dll"), "")
        File.WriteAllLines(P("epp.pwd"), {"boss"})
        Answers.Enqueue("OK")
        Forms.KeyDisplay.ExtractKeyData()
        Assert.Equal("5", Forms.KeyDisplay.ProfilesLabel.Text)
        Login("boss")
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 0, "Y")
        Assert.StartsWith("4", Decoded("eppinsky.dll", 80))
        Forms.KeyDisplay.NewPassword.Text = "1234567890123"
        Answers.Enqueue("OK")
        Handler(Forms.KeyDisplay, "AddProfsButton_Click")
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid"))
        Assert.StartsWith("4", Decoded("eppinsky.dll", 80))
    End Sub

    Public Sub OptionsAboutHelp()
        Registered()
        StartProgram()
        Login("DEMO")
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 0, "Y")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Dim main = Forms.MainForm
        Answers.Enqueue(New Action(Of Form)(
            Sub(f)
                Dim o = CType(f, frmOptions)
                o.Option1.Checked = True
                Handler(o, "Command1_Click")
            End Sub))
        main.Options_Click(Nothing, EventArgs.Empty)
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("EPP.mdb"))
        Dim rs = db.OpenRecordset("SELECT * FROM Profiles")
        Assert.Equal(False, rs.Fields("Display_Options").Value)
        rs.Close()
        db.Close()
        main.Candidate.SelectedIndex = 1
        File.Delete(P("graph.html"))
        Handler(main, "Command1_Click")
        Assert.True(File.Exists(P("graph.html")))
        Assert.True(Forms.FormGraph.Visible)
        main.AboutWinEPP_Click(Nothing, EventArgs.Empty)
        Assert.True(Forms.frmAbout.Visible)
        main.Help_Click(Nothing, EventArgs.Empty)
    End Sub
End Module

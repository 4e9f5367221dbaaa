Imports EPP
Imports EPP.EPPMain

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test per job of the program in a fresh copy of the program folder; the bodies are in Jobs
' and run inside the copy. No key file is made: a start without it is refused, every other job
' begins behind that check.
Public Class JobTests
    <Fact> Public Sub WithoutKeyFileTheProgramStops()
        RunJobs(NameOf(Jobs.StartWithoutKey))
    End Sub

    <Fact> Public Sub FirstRunAndDemoLogin()
        RunJobs(NameOf(Jobs.DemoLogin))
    End Sub

    <Fact> Public Sub PasswordRulesAndRestrictedLogin()
        RunJobs(NameOf(Jobs.PasswordRules))
    End Sub

    <Fact> Public Sub NewProfileWritesTheRow()
        RunJobs(NameOf(Jobs.NewProfileJob))
    End Sub

    <Fact> Public Sub NewInstallationQuestionnaireKeysBackspaceAndQuit()
        RunJobs(NameOf(Jobs.QuestionKeys))
    End Sub

    <Fact> Public Sub NewQuestionSetWritesTheFile()
        RunJobs(NameOf(Jobs.NewQuestionSet))
    End Sub

    <Fact> Public Sub ReportsOfACandidate()
        RunJobs(NameOf(Jobs.Reports))
    End Sub

    <Fact> Public Sub SaveAReport()
        RunJobs(NameOf(Jobs.SaveReport))
    End Sub

    <Fact> Public Sub EditHideAndDeleteProfiles()
        RunJobs(NameOf(Jobs.EditProfiles))
    End Sub

    <Fact> Public Sub MaintenanceOfAdministrators()
        RunJobs(NameOf(Jobs.Administrators))
    End Sub

    <Fact> Public Sub KeyWindowRefusesABadPinAndBadReleaseCodes()
        RunJobs(NameOf(Jobs.BadCodes))
    End Sub

    <Fact> Public Sub OptionsChoiceHoldsForANewProfile_AboutHelp()
        RunJobs(NameOf(Jobs.OptionsAboutHelp))
    End Sub
End Class

Friend Module Jobs
    Public Sub StartWithoutKey()
        Forms.LoginForm.Show()
        Assert.Contains(Dialogs, Function(d) d.StartsWith("Because of the sensitive nature"))
        Assert.False(Forms.LoginForm.Visible)
        Assert.False(File.Exists(P("EPP.mdb")))
    End Sub

    Public Sub DemoLogin()
        Installed()
        Assert.True(Forms.KeyDisplay.Visible)
        Assert.Matches("^DIRECT - \*\*\*\* - 0 - \d{10}$", Forms.KeyDisplay.KeyField.Text)
        Assert.Equal("0", Forms.KeyDisplay.ProfilesLabel.Text)
        LoggedIn("demo")
        Assert.True(Forms.MainForm.Visible)
        Assert.False(Forms.KeyDisplay.Visible)
        Assert.Equal({"none"}, Forms.MainForm.Candidate.Items.Cast(Of String)())
        Assert.Equal("default", Forms.MainForm.cmbNormScale.Text)
        Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
        Assert.True(Forms.MainForm.NewProfileButton.Enabled)
    End Sub

    ' The plain password list stands for a registered installation's administrators.
    Public Sub PasswordRules()
        File.WriteAllLines(P("epp.pwd"), {"boss", "clerk"})
        Login("")
        Assert.Contains("You must enter your Administrator's Password", Dialogs)
        Login("a@b")
        Assert.Contains("Passwords may only contain letters and numbers.", Dialogs)
        Assert.False(Forms.MainForm.Visible)
        ' "xclerk": the login takes "clerk" in restricted mode.
        reslogin = True
        Behind("clerk")
        Assert.True(Forms.MainForm.Visible)
        Assert.False(Forms.MainForm.Toolbar1.Enabled)
        Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
        Assert.False(Forms.MainForm.DeleteButton.Enabled)
    End Sub

    Public Sub NewProfileJob()
        Behind()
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
        ' An address that a stored one only begins with is no duplicate and is kept as typed.
        Handler(Forms.ProfileComplete, "Command1_Click")
        NewProfile("Cy", "Ray", "cy@example.org.uk", "UK English (6)", 0, "N")
        Handler(Forms.ProfileComplete, "Command1_Click")
        NewProfile("Cy", "Ray", "cy@example.org", "UK English (6)", 0, "N")
        Assert.DoesNotContain(Dialogs, Function(d) d.Contains("[cy@example.org#"))
    End Sub

    Public Sub QuestionKeys()
        Behind()
        ' A new installation (no .qs file, no profile) offers the default set.
        Handler(Forms.MainForm, "NewProfileButton_Click")
        Assert.Equal("UK English (20)   (default)", Forms.AdministratorsPage.drpQuestionSetStnd.Text)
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
        Assert.NotEqual("", question.CSQuestion.Text)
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
        Behind()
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
        Behind()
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
        ' An N1 score of 70 is low self-esteem only, not average too.
        N_answers(0) = 70
        SendLongOutput()
        Assert.Contains("quite low self-esteem", File.ReadAllText(P("testoutput.html")))
        Assert.DoesNotContain("average self-esteem", File.ReadAllText(P("testoutput.html")))
    End Sub

    Public Sub SaveReport()
        Behind()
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

    ' An edited profile is what its analysis reads; a hidden one leaves the main list.
    Public Sub EditProfiles()
        Behind()
        ' Another administrator's profile of the same name, stored first.
        Dim other = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("EPP.mdb"))
        other.Execute("INSERT INTO Profiles (FullName, FirstName, LastName, Password, ReplyTo) VALUES ('Ann Smith', 'Ann', 'Smith', 'boss', 'ann@boss.org')")
        other.Close()
        NewProfile("Ann", "Smith", "ann@example.org", "UK English (6)", 0, "Y")
        Handler(Forms.ProfileComplete, "Command1_Click")
        EditFirst(Sub(ed)
                      Assert.Equal("Engineer", ed.txtOccupation.Text)
                      ed.txtOccupation.Text = "Pilot"
                      ed.txtReply_to.Text = "ann@example.com"
                      Handler(ed, "Command2_Click")
                      Assert.Equal("Ann Smith; ann@example.com", ed.ClientData.Items(1))
                  End Sub)
        Forms.MainForm.Candidate.SelectedIndex = 1
        Handler(Forms.MainForm, "Command1_Click")
        Dim graph As String = File.ReadAllText(P("graph.html"))
        Assert.Contains("ann@example.com</a>", graph)
        Assert.Contains("Occupation: Pilot<br>", graph)
        EditFirst(Sub(ed)
                      ed.CheckHide.Checked = True
                      Handler(ed, "Command2_Click")
                  End Sub)
        Assert.Equal({"none"}, Forms.MainForm.Candidate.Items.Cast(Of String)())
        EditFirst(Sub(ed)
                      Answers.Enqueue("Yes")
                      Handler(ed, "Command1_Click")
                      Assert.Equal({"none"}, ed.ClientData.Items.Cast(Of String)())
                  End Sub)
        Assert.Contains("Are you sure you want to delete the selected profile?", Dialogs)
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("EPP.mdb"))
        Dim rs = db.OpenRecordset("SELECT * FROM Profiles")
        Assert.Equal("boss", rs.Fields("Password").Value)
        rs.MoveNext()
        Assert.True(rs.EOF)
        rs.Close()
        db.Close()
        ' A name with two apostrophes is found again in the profile editor.
        NewProfile("Dee", "O'Neil-D'Arcy", "dee@example.org", "UK English (6)", 0, "N")
        Handler(Forms.ProfileComplete, "Command1_Click")
        Answers.Enqueue(New Action(Of Form)(
            Sub(f)
                Dim ed = CType(f, frmProfile)
                ed.ClientData.SelectedItem = "Dee O'Neil-D'Arcy; dee@example.org"
                Assert.Equal("Engineer", ed.txtOccupation.Text)
                ed.Close()
            End Sub))
        Handler(Forms.MainForm, "DeleteButton_Click")
    End Sub

    ' Works the profile editor (Edit Profile(s)) on the first profile listed.
    Private Sub EditFirst(work As Action(Of frmProfile))
        Answers.Enqueue(New Action(Of Form)(
            Sub(f)
                Dim ed = CType(f, frmProfile)
                ed.ClientData.SelectedIndex = 1
                work(ed)
                ed.Close()
            End Sub))
        Handler(Forms.MainForm, "DeleteButton_Click")
    End Sub

    ' The plain password list stands for a registered installation's administrators.
    Public Sub Administrators()
        File.WriteAllLines(P("epp.pwd"), {"boss", "clerk"})
        Behind("boss")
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
    End Sub

    ' The key window refuses a bad PIN, a short release code and one with a 0 position digit, and
    ' the key and PIN files stay as they were; no used-codes file is made.
    Public Sub BadCodes()
        Behind()
        Forms.MainForm.DisplayKey_Click(Nothing, EventArgs.Empty)
        Dim keys = File.ReadAllBytes(P("eppinsky.dll")), pin = File.ReadAllBytes(P("epp.pin"))
        Dim kd = Forms.KeyDisplay
        Answers.Enqueue("12")
        Answers.Enqueue("Cancel")
        kd.Update_Click(Nothing, EventArgs.Empty)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid code!"))
        For Each code In {"1234567890123", "0123456789011"}
            kd.NewPassword.Text = code
            Handler(kd, "AddProfsButton_Click")
        Next
        Assert.Contains("This is not a valid profile-release code.", Dialogs)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid pass-code."))
        Assert.Equal(keys, File.ReadAllBytes(P("eppinsky.dll")))
        Assert.Equal(pin, File.ReadAllBytes(P("epp.pin")))
        Assert.False(File.Exists(P("eppkz.dll")))
    End Sub

    ' Reports in the program's own window, chosen in Options, also for a profile made afterwards
    ' (the first by last name, whose row the report buttons read the choice from).
    Public Sub OptionsAboutHelp()
        Behind()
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
        NewProfile("Bob", "Adams", "bob@example.org", "UK English (6)", 0, "N")
        Handler(Forms.ProfileComplete, "Command1_Click")
        main.Candidate.SelectedIndex = 1
        Assert.Equal("Bob Adams; bob@example.org", main.Candidate.Text)
        Handler(main, "Command1_Click")
        Assert.True(Forms.FormGraph.Visible)
        main.AboutWinEPP_Click(Nothing, EventArgs.Empty)
        Assert.True(Forms.frmAbout.Visible)
        main.Help_Click(Nothing, EventArgs.Empty)
    End Sub
End Module

Imports DALDAREL_Lite
Imports DALDAREL_Lite.DALDARELMain

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test per job of the program, each from the program's start (LoginForm) in a fresh program folder.
Public Class JobTests
    Private Const AllTrue As String = "TTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTT"

    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub StartCreatesDatabaseKeyPinAndInstallFiles()
        StartProgram()
        For Each name In {"LSP_Lite.mdb", "lssinsky.dll", "daldarel.pin", "lssinstd.dll"}
            Assert.True(File.Exists(P(name)), name)
        Next
        Assert.True(File.Exists(Path.Combine(ConfigDir, "lssinstd.dll")))
        Run(Sub()
                Assert.Matches("^DIRECT - \*\*\*\* - 0 - \d{10}$", Forms.KeyDisplay.KeyField.Text)
                Assert.Equal("DEMO", Forms.LoginForm.PasswordText.Text)
                Assert.False(Forms.MainForm.NewProfileButton.Enabled)
                Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("LSP_Lite.mdb"))
                db.OpenRecordset("SELECT * FROM Users").Close()
                db.OpenRecordset("SELECT * FROM Passwords").Close()
                db.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub InvalidPinStaysInDemo()
        StartProgram()
        Dim pin = File.ReadAllBytes(P("daldarel.pin"))
        Restart()
        StartProgram("123")
        Assert.Equal(pin, File.ReadAllBytes(P("daldarel.pin")))
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid PIN number"))
        Run(Sub() Assert.Equal("DEMO", Forms.LoginForm.PasswordText.Text))
    End Sub

    <Fact>
    Public Sub DemoLoginShowsMainForm()
        StartProgram()
        ChDir(ConfigDir) ' started from another folder, e.g. a shortcut's "Start in"
        Login("DEMO")
        Run(Sub()
                Assert.Equal(ProgramDir, ProgramPath)
                Assert.Equal("demo", Password)
                Assert.True(Forms.MainForm.Visible)
                Assert.False(Forms.LoginForm.Visible)
                Assert.True(Forms.Background.Visible)
                Assert.Equal("none", Forms.MainForm.ClientData.Items(0))
                Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstAdministratorGetsMaintenance_RestrictedAndBadPasswordsDoNot()
        StartProgram()
        File.WriteAllLines(P("daldarel.pwd"), {"boss", "clerk"}) ' the plain password list a registration writes
        Login("a@b")
        Assert.Contains("Passwords may only contain letters and numbers.  ", Dialogs)
        Run(Sub() Assert.False(Forms.MainForm.Visible))
        Login("xclerk")
        Run(Sub()
                Assert.True(resLogin)
                Assert.Contains("Restricted login!", Dialogs)
                Assert.False(Forms.MainForm.MaintenanceMenu.Enabled)
            End Sub)
        Restart()
        StartProgram()
        Login("boss")
        Run(Sub() Assert.True(Forms.MainForm.MaintenanceMenu.Enabled))
    End Sub

    <Fact>
    Public Sub QuestionnaireWritesProfile()
        StartProgram()
        Login("DEMO")
        Questionnaire("Anna", "O'Neil", "anna@example.org", AllTrue.Substring(0, 74) & "F")
        Run(Sub()
                Assert.True(Forms.ProfileComplete.Visible)
                Handler(Forms.ProfileComplete, "Command1_Click")
                Assert.Contains("Anna O'Neil; anna@example.org", Forms.MainForm.ClientData.Items.Cast(Of String)())
                Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(P("LSP_Lite.mdb"))
                Dim rs = db.OpenRecordset("SELECT * FROM Users")
                Assert.Equal("Anna O=Neil", rs.Fields("FullName").Value)
                Assert.Equal("demo", rs.Fields("Password").Value)
                Assert.Equal(Replace(Space(74), " ", "2,") & "0", rs.Fields("Scores").Value)
                rs.Close()
                db.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MissingNameAndDuplicateAreRefused()
        StartProgram()
        Login("DEMO")
        Questionnaire("Anna", "", "anna@example.org", "")
        Assert.Contains("Please enter a Name and/or Surname", Dialogs)
        Run(Sub() Forms.QuestionaireMainScreen.Hide())
        Questionnaire("Anna", "O'Neil", "anna@example.org", AllTrue)
        Run(Sub() Handler(Forms.ProfileComplete, "Command1_Click"))
        Questionnaire("Anna", "O'Neil", "anna@example.org", "")
        Assert.Contains("This Individual Already Exists in the Database", Dialogs)
    End Sub

    ' DEMO (norms with random noise) with one profile answered all TRUE, selected in the list;
    ' internally: Options set to show the output in the program's own windows instead of the browser.
    Private Sub ProfileSelected(Optional internally As Boolean = True)
        StartProgram()
        Login("DEMO")
        Questionnaire("Anna", "O'Neil", "anna@example.org", AllTrue)
        Run(Sub()
                Handler(Forms.ProfileComplete, "Command1_Click")
                Handler(Forms.MainForm, "OptionsMenu_Click")
                Forms.frmOptions.Option1.Checked = internally
                Forms.frmOptions.Option2.Checked = Not internally
                Handler(Forms.frmOptions, "Command1_Click")
                Forms.MainForm.ClientData.SelectedIndex = 1
            End Sub)
    End Sub

    <Fact>
    Public Sub GraphScoresTheProfileForTheBrowser()
        ProfileSelected(internally:=False)
        Run(Sub() Handler(Forms.MainForm, "Command2_Click"))
        Dim html = File.ReadAllText(P("graph.html"))
        Assert.Contains("Sensation Seeker</em></font></td><td class=""tdnum"">&nbsp;&nbsp;30 (", html)
        Assert.Contains("Emotionally Intelligent Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;0 (", html)
        Assert.Contains("This profile was generated in DEMO mode", html)
        Assert.Contains("/images/lsp_css_scale.gif", html)
        Assert.False(File.Exists(P("report.html")))
        Run(Sub() Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is GraphOutput))
    End Sub

    <Fact>
    Public Sub ReportIsWrittenAndShown()
        ProfileSelected()
        Run(Sub() Handler(Forms.MainForm, "Command3_Click"))
        Dim html = File.ReadAllText(P("report.html"))
        Assert.Matches("Overall, Anna has a (very )?strong preference for being a Sensation seeker. This instinctive urge to learn is expressed through a (very )?strong preference", html)
        Assert.Contains("highly interested in setting goals", html)
        Assert.Contains("to pose these questions to the organizer of the learning activity", html)
        Run(Sub() Assert.True(Forms.Form2.Visible))
        Assert.False(File.Exists(P("graph.html")))
    End Sub

    <Fact>
    Public Sub GraphAndReport()
        ProfileSelected()
        Run(Sub() Handler(Forms.MainForm, "Command1_Click"))
        Assert.True(File.Exists(P("graph.html")))
        Assert.True(File.Exists(P("report.html")))
        Run(Sub() Assert.True(Forms.Form2.Visible))
    End Sub

    <Fact>
    Public Sub GraphPrintsInColourAndBlackAndWhite()
        ProfileSelected()
        Dim pdfDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir).Length, 0)
        Run(Sub()
                Handler(Forms.MainForm, "Command2_Click")
                Dim g = Application.OpenForms.OfType(Of GraphOutput)().First()
                Handler(g, "PrintGraph_Click")
                Handler(g, "PrintBW_Click")
                Assert.True(g.PrintGraph.Visible)
            End Sub)
        Assert.DoesNotContain("The form can't be printed.  ", Dialogs)
        Dim deadline = Date.Now.AddSeconds(30)
        Do While Date.Now < deadline AndAlso If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir).Length, 0) < before + 2
            Threading.Thread.Sleep(250)
        Loop
        Assert.True(Directory.GetFiles(pdfDir).Length >= before + 2, "two pages printed to the PDF printer")
    End Sub

    <Fact>
    Public Sub EditHideAndDeleteProfile()
        ProfileSelected()
        Run(Sub()
                Dim f = Forms.frmProfile
                f.Show()
                f.ClientData.SelectedIndex = 1
                Assert.Equal("O'Neil", f.Surname.Text)
                f.FirstName.Text = "Anne"
                f.CheckHide.CheckState = CheckState.Checked
                Handler(f, "Command2_Click")
                Assert.Contains("Anne O'Neil; anna@example.org", f.ClientData.Items.Cast(Of String)())
                f.Close()
                Assert.DoesNotContain("Anne O'Neil; anna@example.org", Forms.MainForm.ClientData.Items.Cast(Of String)())
            End Sub)
        Run(Sub()
                Dim f = Forms.frmProfile
                f.Show()
                f.ClientData.SelectedIndex = 1
                f.Surname.Text = "O'Neil-O'Hara" ' two apostrophes, for the delete below
                Handler(f, "Command2_Click")
                f.Close()
            End Sub)
        Answers.Enqueue("Yes")
        Run(Sub()
                Dim f = Forms.frmProfile
                f.Show()
                f.ClientData.SelectedIndex = 1
                Handler(f, "Command1_Click")
                Assert.Equal(1, f.ClientData.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionsChooseNormGroup()
        StartProgram()
        Login("DEMO")
        Dim university As Short, indonesian As Short
        Run(Sub()
                Handler(Forms.MainForm, "OptionsMenu_Click")
                Forms.frmOptions.ComboJob.Text = "University Students"
                Handler(Forms.frmOptions, "Command1_Click")
                NormalizeSections()
                university = CalcActivistNorm(15)
                Forms.frmOptions.ComboJob.Text = "Indonesian Blue Collar Workers"
                Handler(Forms.frmOptions, "Command1_Click")
                NormalizeSections()
                indonesian = CalcActivistNorm(15)
            End Sub)
        Assert.Equal("Indonesianbcw", expl_mat)
        Assert.NotEqual(university, indonesian)
    End Sub

    ' The norm group chosen in Options is kept for the next start, shown there and used in its graph:
    ' a Deep Learning score of 20 is at the 32nd percentile of US Doctors, the 76th of Workers (noise +-15).
    <Fact>
    Public Sub NormGroupIsKeptForTheNextStart()
        StartProgram()
        Login("DEMO")
        Run(Sub()
                Handler(Forms.MainForm, "OptionsMenu_Click")
                Forms.frmOptions.ComboJob.Text = "US Doctors"
                Handler(Forms.frmOptions, "Command1_Click")
            End Sub)
        Restart()
        StartProgram()
        Login("DEMO")
        Questionnaire("Anna", "O'Neil", "anna@example.org", AllTrue.Substring(0, 50) & Replace(Space(5), " ", "TTTFT"))
        Run(Sub()
                Handler(Forms.ProfileComplete, "Command1_Click")
                Forms.MainForm.ClientData.SelectedIndex = 1
                Handler(Forms.MainForm, "Command2_Click")
                Handler(Forms.MainForm, "OptionsMenu_Click")
                Assert.Equal("US Doctors", Forms.frmOptions.ComboJob.Text)
            End Sub)
        Dim html = File.ReadAllText(P("graph.html"))
        Assert.Contains("Norm:</h3></td><td class=""rightColumn"">US Doctors", html)
        Dim m = Text.RegularExpressions.Regex.Match(html, "Deep Learning Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;20 \((\d+)%")
        Assert.InRange(CInt(m.Groups(1).Value), 17, 47)
    End Sub

    <Fact>
    Public Sub MaintenanceAddChangeAndDeleteUsers()
        StartProgram()
        File.WriteAllLines(P("daldarel.pwd"), {"boss", "clerk"}) ' the plain password list a registration writes
        Login("boss")
        Answers.Enqueue("OK")
        Answers.Enqueue("temp1")
        Run(Sub() Handler(Forms.MainForm, "NewAdministrator_Click"))
        Assert.Equal({"boss", "clerk", "temp1"}, File.ReadAllLines(P("daldarel.pwd")))
        Run(Sub()
                Forms.MainForm.DeleteUser_Click(Nothing, EventArgs.Empty)
                Dim d = Forms.frmDeleteUser
                Assert.Equal({"clerk", "temp1"}, d.lstUsers.Items.Cast(Of String)())
                d.lstUsers.SelectedIndex = 1
                Handler(d, "cmdDelete_Click")
            End Sub)
        Assert.Equal({"boss", "clerk"}, File.ReadAllLines(P("daldarel.pwd")))
        Answers.Enqueue("chief")
        Answers.Enqueue("chief")
        Run(Sub() Forms.MainForm.ChangeAdministrator_Click(Nothing, EventArgs.Empty))
        Assert.Equal({"chief", "clerk"}, File.ReadAllLines(P("daldarel.pwd")))
        Assert.Equal("chief", Password)
    End Sub

    <Fact>
    Public Sub KeyWindowRefusesBadPinAndReleaseCode()
        StartProgram()
        Login("DEMO")
        Dim pin = File.ReadAllBytes(P("daldarel.pin")), key = File.ReadAllBytes(P("lssinsky.dll"))
        Answers.Enqueue("12a4")
        Answers.Enqueue("Cancel")
        Run(Sub()
                Forms.KeyDisplay.Show()
                Handler(Forms.KeyDisplay, "Update_Click")
                Assert.Contains(" - **** - ", Forms.KeyDisplay.KeyField.Text)
                Forms.KeyDisplay.NewPassword.Text = "12345x56789011"
                Handler(Forms.KeyDisplay, "AddProfsButton_Click")
            End Sub)
        Assert.Contains("This is not a valid code!  Please enter a valid 4-digit code, or cancel", Dialogs)
        Assert.Contains("This is not a valid profile-release code.", Dialogs)
        Assert.Equal(pin, File.ReadAllBytes(P("daldarel.pin")))
        Assert.Equal(key, File.ReadAllBytes(P("lssinsky.dll")))
        Assert.False(File.Exists(P("lsskz.dll")))
        Run(Sub()
                Handler(Forms.KeyDisplay, "Label4_Click")
                Assert.Equal(FullCode, Forms.InternetOrder.txtKey.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongReleaseCodeBeforeLoginRegistersNothing()
        StartProgram()
        Dim key = File.ReadAllBytes(P("lssinsky.dll"))
        Run(Sub()
                Forms.KeyDisplay.NewPassword.Text = "12345657891231"
                Handler(Forms.KeyDisplay, "AddProfsButton_Click")
            End Sub)
        Assert.Contains(Dialogs, Function(d) d.StartsWith("This is not a valid pass-code."))
        Assert.Equal(key, File.ReadAllBytes(P("lssinsky.dll")))
        Assert.False(File.Exists(P("daldarel.pwd")))
        Assert.False(File.Exists(P("lsskz.dll")))
    End Sub

    <Fact>
    Public Sub AboutAndVideoMessage()
        StartProgram()
        Login("DEMO")
        Run(Sub()
                Forms.MainForm.AboutWinlss_Click(Nothing, EventArgs.Empty)
                Assert.Equal(ProgramTitle, Forms.frmAbout.lblTitle.Text)
                Forms.MainForm.FindVideo_Click(Nothing, EventArgs.Empty)
                Forms.MainForm.Help_Click(Nothing, EventArgs.Empty)
            End Sub)
        Assert.Equal(1, Dialogs.Where(Function(d) Not d.StartsWith("This program is running in DEMO mode")).Count())
    End Sub
End Class

Imports System.Drawing
Imports SIS
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' One test per job of SIS, each through the program's own forms and routines as a user reaches
''' them from the start (LoginForm's default instance), on the UI thread of <see cref="Ui"/>.
''' </summary>
Public Class JobTests

    Private Shared ReadOnly Property F As Global.SIS.My.MyProject.MyForms
        Get
            Return Global.SIS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the program on a new installation; the DEMO prompt gets the given reply.</summary>
    Private Shared Function Start(ParamArray replies() As String) As Answers
        F.LoginForm = Nothing
        F.KeyDisplay = Nothing
        Dim a As New Answers(replies)
        F.LoginForm.Show()
        Application.DoEvents()
        Return a
    End Function

    Private Shared Sub Login(password As String, ParamArray replies() As String)
        Using New Answers(replies)
            F.LoginForm.PasswordText.Text = password
            Ui.Raise(F.LoginForm, "LoginButton_Click")
        End Using
    End Sub

    ''' <summary>A row as the questionnaire stores it (the state a user with profiles has).</summary>
    Private Shared Sub AddProfile(first As String, last As String, sex As String, rel As String, scores As String, password As String)
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(Ui.Folder & "\its.mdb")
        Dim rs = db.OpenRecordset("SELECT * FROM Users")
        rs.AddNew()
        rs.Fields("FullName").Value = first & " " & last
        rs.Fields("FirstName").Value = first
        rs.Fields("LastName").Value = last
        rs.Fields("Sex").Value = sex
        rs.Fields("Relationship").Value = rel
        rs.Fields("Age").Value = "40"
        rs.Fields("ReplyTo").Value = LCase(first) & "@example.org"
        rs.Fields("Comp").Value = first & " Ltd"
        rs.Fields("Date").Value = New Date(2024, 5, 1)
        rs.Fields("Password").Value = password
        rs.Fields("Scores").Value = scores
        rs.Update()
        rs.Close()
        db.Close()
    End Sub

    Private Shared Function Rows(sql As String) As List(Of String)
        Dim list As New List(Of String)
        Dim db = DAODBEngine_definst.Workspaces(0).OpenDatabase(Ui.Folder & "\its.mdb")
        Dim rs = db.OpenRecordset(sql)
        Do Until rs.EOF
            list.Add(rs.Fields("FullName").Value & "|" & rs.Fields("Relationship").Value & "|" & rs.Fields("Password").Value & "|" & rs.Fields("Scores").Value)
            rs.MoveNext()
        Loop
        rs.Close()
        db.Close()
        Return list
    End Function

    ''' <summary>A user of the given password with a client Cara and a seller Sam (all answers 2, Sam's 3): DEMO, or a
    ''' registered administrator, whom the plain password list its.pwd stands for.</summary>
    Private Shared Sub WithProfiles(password As String)
        Ui.Clean()
        Start("=DEMO").Dispose()
        If password <> "demo" Then File.WriteAllText(Path.Combine(Ui.Folder, "its.pwd"), password & vbCrLf)
        AddProfile("Cara", "Client", "F", "C", String.Join(",", Enumerable.Repeat("2", 28)), password)
        AddProfile("Sam", "Seller", "M", "S", String.Join(",", Enumerable.Repeat("3", 28)), password)
        Login(password)
    End Sub

    Private Shared Function Percentiles(answer As Short) As Integer()
        QuestionSet.NormalizeSections()
        Return {QuestionSet.NormalizeEmotional(7 * answer), QuestionSet.NormalizeFlexible(35 - 7 * answer), QuestionSet.NormalizeDetatched(35 - 7 * answer), QuestionSet.NormalizeAssertive(7 * answer)}
    End Function

    <Fact>
    Public Sub FirstRunCreatesTheInstallationAndShowsTheKey()
        Ui.Run(Sub()
                   Ui.Clean()
                   Using a = Start("=DEMO")
                       Assert.True(a.Has("Registration Check"), String.Join(";", a.Seen))
                   End Using
                   For Each n In {"its.mdb", "its.pin", "itsinsky.dll", "itsinstd.dll"}
                       Assert.True(File.Exists(Path.Combine(Ui.Folder, n)), n)
                   Next
                   Assert.True(File.Exists(Path.Combine(Ui.AppData, "itsinstd.dll")))
                   Assert.True(F.KeyDisplay.Visible)
                   Assert.Equal("0", F.KeyDisplay.ProfilesLabel.Text)
                   Assert.StartsWith("TEI001 - **** - 0 - ", F.KeyDisplay.KeyField.Text)
                   Assert.Contains("skillsmarket", F.MainForm.Label3.Text)
                   Assert.Equal("DEMO", F.LoginForm.PasswordText.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PinPromptRefusesAnInvalidPin()
        Ui.Run(Sub()
                   Ui.Clean()
                   Start("=DEMO").Dispose()
                   Dim before = Ui.LicenceFiles()
                   Using a = Start("=123", "OK")
                       Assert.True(a.Has("This is not a valid PIN number"))
                   End Using
                   Assert.Equal(before, Ui.LicenceFiles())
                   Assert.Equal("DEMO", F.LoginForm.PasswordText.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginChecksThePasswordThenShowsTheMainScreen()
        Ui.Run(Sub()
                   Ui.Clean()
                   Start("=DEMO").Dispose()
                   Using a As New Answers("OK", "OK")
                       F.LoginForm.PasswordText.Text = ""
                       Ui.Raise(F.LoginForm, "LoginButton_Click")
                       F.LoginForm.PasswordText.Text = "boss!"
                       Ui.Raise(F.LoginForm, "LoginButton_Click")
                       Assert.True(a.Has("You must enter your Admin or Users Password"))
                       Assert.True(a.Has("Passwords may only contain letters and numbers"))
                   End Using
                   Assert.False(F.MainForm.Visible)
                   Login("DEMO")
                   Assert.Equal("demo", impressMain.Password)
                   Assert.True(F.MainForm.Visible)
                   Assert.True(F.Background.Visible)
                   Assert.False(F.LoginForm.Visible)
                   ' the key window the first run opened is closed at login
                   Assert.False(Application.OpenForms.OfType(Of KeyDisplay)().Any(Function(k) k.Visible))
                   Assert.Equal({"none"}, F.MainForm.ClientData.Items.Cast(Of String)().ToArray())
                   Assert.False(F.MainForm.MaintenanceMenu.Enabled)
                   ' a password from its.pwd; the first one is the administrator's
                   File.WriteAllText(Path.Combine(Ui.Folder, "its.pwd"), "boss" & vbCrLf & "clerk" & vbCrLf)
                   Login("clerk")
                   Assert.False(F.MainForm.MaintenanceMenu.Enabled)
                   Login("boss")
                   Assert.True(F.MainForm.MaintenanceMenu.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewProfileAsksTheQuestionsAndStoresClientAndSeller()
        Ui.Run(Sub()
                   Ui.Clean()
                   Start("=DEMO").Dispose()
                   Login("DEMO")
                   F.MainForm.NewProfileButton_Click(Nothing, EventArgs.Empty)
                   Dim entry = F.QuestionaireMainScreen
                   Assert.True(entry.Visible)
                   entry.FirstName.Text = "Ann"
                   entry.Surname.Text = "O'Neil"
                   entry._Sex_1.Checked = True
                   entry._CSOption_2.Checked = True
                   entry.txtAge.Text = "41"
                   entry.txtComp.Text = "Acme"
                   Ui.Raise(entry, "StartButton_Click")
                   Dim q = F.Question
                   Assert.True(q.Visible)
                   Assert.Equal("Ann", q.CSName.Text)
                   Assert.Equal("is friendly", q.CSQuestion.Text)
                   Using a As New Answers("OK")
                       Dim keys = "uosr"
                       For i = 1 To 28
                           If i Mod 2 = 0 Then
                               Ui.Raise(q, "Question_KeyPress", New KeyPressEventArgs(keys((i \ 2) Mod 4)))
                           Else
                               Ui.Raise(q, {"AlwaysButton_Click", "SometimesButton_Click", "SeldomButton_Click", "NeverBUtton_Click"}((i \ 2) Mod 4))
                           End If
                       Next
                       Assert.True(a.Has("New Profile Completed"))
                   End Using
                   Dim expected = String.Join(",", Enumerable.Range(1, 28).Select(Function(i) CStr(4 - (i \ 2) Mod 4)))
                   Assert.Equal({"Ann O=Neil|C|demo|" & expected, "Ann O=Neil|S|demo|" & expected}, Rows("SELECT * FROM Users").ToArray())
                   Assert.Contains("Ann O'Neil", F.MainForm.ClientData.Items.Cast(Of String)())
                   Assert.Contains("Ann O'Neil", F.MainForm.sellerData.Items.Cast(Of String)())
                   Assert.True(F.MainForm.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewProfileRefusesAnEmptyOrExistingName()
        Ui.Run(Sub()
                   Ui.Clean()
                   Start("=DEMO").Dispose()
                   AddProfile("Ann", "Smith", "F", "C", String.Join(",", Enumerable.Repeat("2", 28)), "demo")
                   Login("DEMO")
                   Using a As New Answers("OK", "OK")
                       F.MainForm.NewProfileButton_Click(Nothing, EventArgs.Empty)
                       Ui.Raise(F.QuestionaireMainScreen, "StartButton_Click")
                       F.QuestionaireMainScreen.FirstName.Text = "Ann"
                       F.QuestionaireMainScreen.Surname.Text = "Smith"
                       F.QuestionaireMainScreen._CSOption_0.Checked = True
                       Ui.Raise(F.QuestionaireMainScreen, "StartButton_Click")
                       Assert.True(a.Has("Please enter a Name and/or Surname"))
                       Assert.True(a.Has("Already Exists in the Database as a CLIENT"))
                   End Using
                   Assert.False(F.Question.Visible)
                   Assert.Single(Rows("SELECT * FROM Users"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingClientAndSellerSetsTheButtons()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   Dim m = F.MainForm
                   Assert.False(m.Command1.Enabled)
                   m.ClientData.SelectedItem = "Cara Client"
                   Assert.True(m.Command1.Enabled And m.Command2.Enabled And m.Command3.Enabled And m.DeleteButton.Enabled)
                   Assert.Equal("&Profile", m.Command3.Text)
                   m.sellerData.SelectedItem = "Sam Seller"
                   Assert.Equal("Sales &Plan", m.Command3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GraphShowsTheScoresAndPrintsInBlackAndWhite()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.ClientData.SelectedItem = "Cara Client"
                   F.MainForm.Command2_Click(Nothing, EventArgs.Empty)
                   Dim g = Application.OpenForms.OfType(Of GraphOutput)().Last()
                   Dim p = Percentiles(2)
                   Assert.Equal("Client Name: Cara Client", g.CSLabel1.Text)
                   Dim c = ClientAnswer.Take(4).Select(Function(s) CInt(s)).ToArray()
                   Assert.Equal({c(0) & "%", c(1) & "%", c(2) & "%", c(3) & "%"}, {g.E1.Text, g.F1.Text, g.D1.Text, g.A1.Text})
                   ' DEMO scales each score by 0.85 to 1.15
                   Assert.Equal("DEMO mode - score randomization active", g.lblDEMO.Text)
                   Assert.All(Enumerable.Range(0, 4), Sub(i) Assert.InRange(c(i), p(i) * 85 \ 100, p(i) * 115 \ 100 + 1))
                   Using a As New Answers()
                       Ui.Raise(g, "PrintBW_Click")
                       Assert.False(a.Has("can't be printed"), String.Join(";", a.Seen))
                   End Using
                   Assert.Equal(CInt(VB6.TwipsToPixelsX(7000 * (c(0) / 100))), g.Shape1.Width)
                   Assert.False(g.Shape2.Visible)
                   Assert.Equal(Color.White.ToArgb(), g.Label1.ForeColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub AnalysisWritesTheReportOfOnePerson()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.ClientData.SelectedItem = "Cara Client"
                   F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                   Dim r = F.Form2
                   Assert.Equal("SIS - Report", r.Text)
                   Assert.Contains("Cara Client; cara@example.org", r.Out.Text)
                   Assert.Contains("Cara Ltd; 40 yrs.", r.Out.Text)
                   Assert.Contains("DEMO MODE - Score randomization active", r.Out.Text)
                   Assert.Equal("Cara", r.Label1.Text)
                   Assert.NotNull(r.Picture1.Image)
                   Assert.False(File.Exists(Path.Combine(Ui.Folder, "testoutput.rtf")))
                   ' DEMO scaling can give exactly 50, which counts as high.
                   ClientAnswer(0) = 50 : ClientAnswer(3) = 50
                   SendLongOutput()
                   Assert.Contains("Enthusiast,", r.Out.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnalysisWritesOneTextABandAndStopsAtAProfileNoLongerStored()
        Ui.Run(Sub()
                   WithProfiles("boss")
                   ' Flexible answers summing to 16 give the percentile 22, which is in the lowest band only.
                   AddProfile("Flo", "Firm", "F", "C", "2,3,3" & String.Concat(Enumerable.Repeat(",2", 25)), "boss")
                   Login("boss")
                   F.MainForm.ClientData.SelectedItem = "Flo Firm"
                   F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                   Assert.Contains("uncompromising, rigid and dogmatic", F.Form2.Out.Text)
                   Assert.DoesNotContain("own methods and tends to be quite rigid", F.Form2.Out.Text)
                   ' A name that left the database after the lists were filled, alone and beside a seller.
                   F.MainForm.ClientData.Items.Add("Gone Client")
                   F.MainForm.ClientData.SelectedItem = "Gone Client"
                   Using a As New Answers("OK", "OK")
                       F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                       F.MainForm.sellerData.SelectedItem = "Sam Seller"
                       F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                       Assert.Equal(2, a.Seen.Count)
                       Assert.True(a.Has("no longer in the database"))
                   End Using
                   ' Deleting it only refreshes the lists.
                   F.MainForm.sellerData.SelectedItem = "none"
                   Using New Answers("Yes")
                       F.MainForm.DeleteButton_Click(Nothing, EventArgs.Empty)
                   End Using
                   Assert.DoesNotContain("Gone Client", F.MainForm.ClientData.Items.Cast(Of String)())
               End Sub)
    End Sub

    <Fact>
    Public Sub FullAnalysisOfClientAndSellerGivesGraphAndSalesPlan()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.ClientData.SelectedItem = "Cara Client"
                   F.MainForm.sellerData.SelectedItem = "Sam Seller"
                   Ui.Raise(F.MainForm, "Command1_Click")
                   Dim g = Application.OpenForms.OfType(Of GraphOutput)().Last()
                   Assert.Equal("Seller Name (S): Sam Seller", g.CSLabel2.Text)
                   Assert.Equal("S: " & SellerAnswer(0) & "%", g.E2.Text)
                   Dim r = F.Form2
                   Assert.Equal("SIS - Sales Plan", r.Text)
                   ' each name is followed by that person's own details
                   Assert.Matches("Sam Seller\s*sam@example.org - Sam Ltd; 40 yrs.", r.Out.Text)
                   Assert.Matches("Cara Client\s*cara@example.org - Cara Ltd; 40 yrs.", r.Out.Text)
                   Assert.Contains("Sam will need to be aware of her strengths", r.Out.Text)
                   Assert.Equal("Sam", r.Label2.Text)
                   ClientAnswer(0) = 50 : ClientAnswer(3) = 50
                   SendLongOutput()
                   Assert.Contains("Sam should aim to generate social ties", r.Out.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportIsPrintedAndSaved()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.ClientData.SelectedItem = "Cara Client"
                   F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                   Dim saved = Path.Combine(Path.GetTempPath(), "sis-report.rtf")
                   File.Delete(saved)
                   Using a As New Answers("OK", ">" & saved)
                       Ui.Raise(F.Form2, "PrintButton_Click")
                       Ui.Raise(F.Form2, "SaveButton_Click")
                       Assert.Equal(2, a.Seen.Count)
                   End Using
                   Assert.StartsWith("{\rtf", File.ReadAllText(saved))
                   Assert.Contains("Cara Client", File.ReadAllText(saved))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedProfile()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.ClientData.SelectedItem = "Cara Client"
                   Using a As New Answers("Yes")
                       F.MainForm.DeleteButton_Click(Nothing, EventArgs.Empty)
                       Assert.True(a.Has("Are you sure"))
                   End Using
                   Assert.Equal({"Sam Seller|S|demo|" & String.Join(",", Enumerable.Repeat("3", 28))}, Rows("SELECT * FROM Users").ToArray())
                   Assert.Equal({"none"}, F.MainForm.ClientData.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub MaintenanceAddsChangesAndDeletesUsers()
        Ui.Run(Sub()
                   WithProfiles("boss")
                   Dim m = F.MainForm
                   Using a As New Answers("=clerk", "OK", "=clerk", "OK", "=chief", "=chief", "OK")
                       m.NewAdministrator_Click(Nothing, EventArgs.Empty)
                       m.NewAdministrator_Click(Nothing, EventArgs.Empty)
                       m.ChangeAdministrator_Click(Nothing, EventArgs.Empty)
                       Assert.True(a.Has("New Administrator 'clerk' has been added"))
                       Assert.True(a.Has("This username already exists"))
                       Assert.True(a.Has("Administrator's Password Changed"))
                   End Using
                   Assert.Equal({"chief", "clerk"}, File.ReadAllLines(Path.Combine(Ui.Folder, "its.pwd")))
                   Assert.All(Rows("SELECT * FROM Users"), Sub(r) Assert.Contains("|chief|", r))
                   m.DeleteUser_Click(Nothing, EventArgs.Empty)
                   Dim d = F.frmDeleteUser
                   Assert.Equal({"clerk"}, d.lstUsers.Items.Cast(Of String)().ToArray())
                   d.lstUsers.SelectedIndex = 0
                   Ui.Raise(d, "cmdDelete_Click")
                   Assert.Equal({"chief"}, File.ReadAllLines(Path.Combine(Ui.Folder, "its.pwd")))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeyWindowRefusesABadPinAndBadReleaseCodes()
        Ui.Run(Sub()
                   Ui.Clean()
                   Start("=DEMO").Dispose()
                   AddProfile("Ann", "Smith", "F", "C", String.Join(",", Enumerable.Repeat("2", 28)), "demo")
                   Login("DEMO")
                   Dim before = Ui.LicenceFiles()
                   F.MainForm.DisplayKey_Click(Nothing, EventArgs.Empty)
                   Dim k = F.KeyDisplay
                   Assert.True(k.Visible)
                   Assert.StartsWith("TEI001 - **** - 1 - ", k.KeyField.Text)
                   Using a As New Answers("=12a4", "Cancel")
                       k.Update_Click(Nothing, EventArgs.Empty)
                       Assert.True(a.Has("This is not a valid code!"))
                   End Using
                   ' a code whose check digits ask one key digit to be 1, 2, ... 6 at once, and one with a 0 position digit
                   For Each code In {"111213051415162", "0123456789011"}
                       k.NewPassword.Text = code
                       Using a As New Answers("OK")
                           Ui.Raise(k, "AddProfsButton_Click")
                           Assert.True(a.Has("This is not a valid pass-code"))
                       End Using
                   Next
                   ' a code too short to hold the check digits, while the main screen is hidden, goes back to the login form
                   F.MainForm.Hide()
                   k.NewPassword.Text = "1232"
                   Using a As New Answers("OK")
                       Ui.Raise(k, "AddProfsButton_Click")
                       Assert.True(a.Has("This is not a valid profile-release code"))
                   End Using
                   Assert.True(F.LoginForm.Visible)
                   Assert.Equal(before, Ui.LicenceFiles())
                   ' ordering by internet shows the key code; the e-mail link opens mail
                   Ui.Raise(F.KeyDisplay, "Label4_Click")
                   Assert.True(F.InternetOrder.Visible)
                   Assert.Equal(F.KeyDisplay.KeyField.Text, F.InternetOrder.txtKey.Text)
                   Ui.Raise(F.KeyDisplay, "Label7_Click")
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutHelpAndVideo()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   F.MainForm.AboutWinITS_Click(Nothing, EventArgs.Empty)
                   Assert.True(F.frmAbout.Visible)
                   Assert.Equal("Social Interaction Software", F.frmAbout.lblTitle.Text)
                   F.MainForm.Help_Click(Nothing, EventArgs.Empty)
                   Using a As New Answers("OK")
                       F.MainForm.FindVideo_Click(Nothing, EventArgs.Empty)
                       Assert.True(a.Has("SIS is unable to launch Explorer"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ProfileOfOnePersonUsesThatPersonsPronouns()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   AddProfile("Fay", "Flex", "F", "S", String.Join(",", Enumerable.Repeat("1", 28)), "demo")
                   Login("DEMO")
                   F.MainForm.sellerData.SelectedItem = "Fay Flex"
                   F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                   Assert.Equal("SIS - Profile", F.Form2.Text)
                   Assert.Contains("can also create some difficulty if she needs to provide guidance", F.Form2.Out.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SalesPlanOfTwoDirectorsHasNoBlankWord()
        Ui.Run(Sub()
                   WithProfiles("demo")
                   AddProfile("Dora", "Director", "F", "C", String.Join(",", Enumerable.Repeat("3", 28)), "demo")
                   Login("DEMO")
                   F.MainForm.ClientData.SelectedItem = "Dora Director"
                   F.MainForm.sellerData.SelectedItem = "Sam Seller"
                   F.MainForm.Command3_Click(Nothing, EventArgs.Empty)
                   Assert.Contains("lasting impression that will give him an advantage over others", F.Form2.Out.Text)
               End Sub)
    End Sub
End Class

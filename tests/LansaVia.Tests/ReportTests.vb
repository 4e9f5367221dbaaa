''' <summary>
''' Graphs, 2D plots, profile and team reports, save, print and norm properties, run from
''' the program's start through the Profile Manager's handlers on profiles written to its database.
''' </summary>
Public Class ReportTests
    Const Norm As String = "Adults (default)"

    ''' <summary>Rita (high Sensation Seeker and GOA), Tom and Lou (all low) in team RepTeam.</summary>
    Shared Sub Profiles()
        Ui.Started()
        modDBProfile.WaitToOpenDB(1)
        If Ui.Rows("SELECT [FirstName] FROM [ProfileTable] WHERE [LastName] = 'Rep' ;").Count > 0 Then Exit Sub
        For Each p In {"'Rita','Rep',34,0,29,15,14,10,29,'" & New String("Y"c, 75), "'Tom','Rep',41,-1,14,29,29,0,20,'" & New String("C"c, 75),
                       "'Lou','Rep',29,-1,0,0,0,0,0,'" & String.Concat(Enumerable.Range(1, 75).Select(Function(i) If(i Mod 5 = 3, "Y", "N")))}
            modProfileManager.LSSDB.Execute("INSERT INTO [ProfileTable] ([FirstName],[LastName],[Age],[Male],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[QResponse],[Category],[IconNormName],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm]) VALUES (" & p & "','Staff','" & Norm & "',50,50,50,50,50) ;")
        Next
        If Not modProfileManager.TableExists("TeamTable") Then modDBTeam.cre8TeamTable()
        modDBTeam.AddTeam("RepTeam")
        modProfileManager.LSSDB.Execute("UPDATE [ProfileTable] SET [RepTeam] = TRUE WHERE [LastName] = 'Rep' ;")
    End Sub

    ''' <summary>Runs a job on the profiles, then closes its windows and removes the profiles and team again.</summary>
    Shared Sub Job(body As Action)
        Ui.Run(Sub()
                   Try
                       Profiles()
                       body()
                   Finally
                       CloseAll()
                       modDBProfile.WaitToOpenDB(1)
                       If modProfileManager.TableExists("TeamTable") AndAlso Ui.Rows("SELECT [Teams] FROM [TeamTable] WHERE [Teams] = 'RepTeam' ;").Count > 0 Then modDBTeam.delTeam("RepTeam")
                       modDBProfile.WaitToOpenDB(1)
                       modProfileManager.LSSDB.Execute("DELETE FROM [ProfileTable] WHERE [LastName] = 'Rep' ;")
                   End Try
               End Sub)
    End Sub

    Shared Sub Compare(person As String, withName As String, team As Boolean)
        modProfileManager.CompProfileName = person & " Rep"
        modProfileManager.CompWithName = withName
        modGraph.TeamCompare = If(team, -1, 0)
    End Sub

    Private Shared ReadOnly Property Pro As LansaVia.frmPro
        Get
            Return Global.LansaVia.My.MyProject.Forms.frmPro
        End Get
    End Property

    Shared Function Report() As String
        Return File.ReadAllText(Path.Combine(Ui.Folder, "report.html"))
    End Function

    ''' <summary>Closes the windows a test opened, answering No to "Not Saved".</summary>
    Shared Sub CloseAll()
        Using New Answers("No", "No", "No", "No", "No", "No")
            For Each f In Global.LansaVia.My.MyProject.Forms.mdiDALDAREL.MdiChildren
                If TypeOf f Is LansaVia.frmGraph OrElse TypeOf f Is LansaVia.frm2DPlot OrElse TypeOf f Is LansaVia.frmReport Then f.Close()
            Next
        End Using
        Global.LansaVia.My.MyProject.Forms.Form2.Close()
    End Sub

    <Fact>
    Sub BarGraphOfProfileAndTeam()
        Job(Sub()
                   Compare("Rita", Norm, False)
                   Pro.mnuGraph_Click(Nothing, EventArgs.Empty)
                   Dim g = modGraph.frmG(modGraph.iGFocus)
                   Assert.True(g.Visible)
                   Assert.Equal("Graph :Graph" & modGraph.iGFocus & ".Bmp", g.Text)
                   Assert.Equal("Profile : Rita Rep", g.Graph1.GraphTitle)
                   Compare("Rita", "RepTeam", True)
                   Pro.mnuGraph_Click(Nothing, EventArgs.Empty)
                   Assert.Contains("Norm : RepTeam", modGraph.frmG(modGraph.iGFocus).Graph1.BottomTitle)
               End Sub)
    End Sub

    <Fact>
    Sub PlotOfProfileAndTeamWithLineBoxes()
        Job(Sub()
                   Compare("Rita", Norm, False)
                   Pro.mnu2DPlot_Click(Nothing, EventArgs.Empty)
                   Dim p = modGraph.frmP(modGraph.iPFocus)
                   Assert.Equal(Norm, p.lblTNormName.Text)
                   Assert.True(p.chkShowLine(0).Checked)
                   Assert.False(p.chkShowLine(1).Checked)
                   ' each spoke runs from the grid's centre to its percentile on its axis: 1500 twips at 100 %,
                   ' on the form's scale, where the grid spans 3600 twips
                   Dim cx = p.line4(20).X1, cy = p.line4(21).Y1
                   Dim kx = (p.line4(19).X1 - p.line4(10).X1) / 3600 * 15, ky = (p.line4(5).Y1 - p.line4(4).Y1) / 3600 * 15
                   Dim axes = {0, 1, 1.201056516, 0.309016994, 0.837785252, -0.809016994, -0.837785252, -0.809016994, -1.201056516, 0.309016994}
                   For j = 0 To 4
                       Dim s = p.linLen(j), pc = CDbl(Global.LansaVia.My.MyProject.Forms.frmProfileDetails.lblNormScore(j).Text)
                       Dim centre = If(j = 0, New Drawing.Point(s.X1, s.Y2), New Drawing.Point(s.X1, s.Y1)), tip = If(j = 0, New Drawing.Point(s.X1, s.Y1), New Drawing.Point(s.X2, s.Y2))
                       Assert.InRange(centre.X - cx, -1, 1) : Assert.InRange(centre.Y - cy, -1, 1)
                       Assert.InRange(tip.X - cx - pc * axes(2 * j) * kx, -2, 2) : Assert.InRange(tip.Y - cy - pc * axes(2 * j + 1) * ky, -2, 2)
                   Next
                   Assert.True(p.pic2DPlot.Top >= p.lblUnRegistered(0).Bottom, "the unregistered warning's second line stays whole")
                   Compare("Rita", "RepTeam", True)
                   Pro.mnu2DPlot_Click(Nothing, EventArgs.Empty)
                   p = modGraph.frmP(modGraph.iPFocus)
                   Assert.Equal(Norm, p.lblTNormName.Text) ' the team's norm
                   Assert.True(p.chkShowLine(1).Checked AndAlso p.chkShowLine(2).Checked AndAlso p.chkShowLine(3).Checked)
                   Assert.True(p.linHi(0).Visible)
                   Ui.Check(p.chkShowLine(1), False)
                   Assert.False(p.linHi(0).Visible)
               End Sub)
    End Sub

    <Fact>
    Sub ProfileReportsSummaryShortLong()
        Job(Sub()
                   Compare("Rita", Norm, False)
                   Pro.mnuProSummary_Click(Nothing, EventArgs.Empty)
                   Dim summary = Report()
                   Assert.Contains("Name:</h3></td><td class=""rightColumn"">Rita Rep", summary)
                   Assert.Contains("Summary", summary)
                   Assert.DoesNotContain("Conclusions", summary)
                   Assert.Contains("charset=" & Text.Encoding.Default.WebName, summary) ' the encoding written
                   Assert.True(Global.LansaVia.My.MyProject.Forms.Form2.Visible)
                   Pro.mnuShortReport_Click(Nothing, EventArgs.Empty)
                   Assert.Contains("Summary", Report())
                   Assert.Contains("Conclusions", Report())
                   Assert.DoesNotContain("PART 1", Report())
                   Pro.mnuLongReport_Click(Nothing, EventArgs.Empty)
                   Dim full = Report()
                   Assert.Contains("PART 5", full)
                   Assert.Contains("DEMO mode", full) ' unregistered
                   Assert.Contains("to pose these questions to the organizer of the learning activity", full) ' section 3's footer
                   ' the list picture double-click: graph, plot and long report of the profile
                   IO.File.Delete(Path.Combine(Ui.Folder, "report.html"))
                   Pro.mnuRefresh_Click(Nothing, EventArgs.Empty)
                   Dim l = Pro.TList(0)
                   Dim y = (Math.Max(l.Font.Height, 16) + 2) * Enumerable.Range(0, l.ListCount).First(Function(i) l.get_List(i) = "Rita Rep") + 4
                   Ui.Mouse(l, "OnMouseDown", MouseButtons.Left, 20, y)
                   Ui.Mouse(l, "OnMouseDown", MouseButtons.Left, 20, y, 2)
                   Ui.Mouse(l, "OnMouseDoubleClick", MouseButtons.Left, 20, y, 2)
                   Assert.Equal("Profile : Rita Rep", modGraph.frmG(modGraph.iGFocus).Graph1.GraphTitle)
                   Assert.Equal("Rita Rep", modGraph.frmP(modGraph.iPFocus).lblPFirstName.Text)
                   Assert.Contains("PART 5", Report())
               End Sub)
    End Sub

    <Fact>
    Sub AllLowProfileListsItsLowScoringQuestions()
        Job(Sub()
                   Compare("Lou", Norm, False)
                   Pro.mnuLongReport_Click(Nothing, EventArgs.Empty)
                   Dim r = Report()
                   modDBProfile.WaitToOpenDB(1)
                   Assert.Contains("indicate quite a low preference", r)
                   Assert.Contains("1: " & Ui.Rows("SELECT [Question] FROM [QTable] WHERE [QNumber] = 0 ;")(0), r)
               End Sub)
    End Sub

    <Fact>
    Sub PersonalReportAfterQuestionnaireUkAndUs()
        Job(Sub()
                   Dim tn As modGraph.TNmType : tn.Initialize()
                   Dim rec = modDBProfile.gtrecProfile("Rita Rep", Norm, False, False, tn)
                   Dim saved = modUserInformation.gUserRec.Language
                   Try
                       modUserInformation.gUserRec.Language = modNewReport.cpUKLanguage
                       modNewReport.NewReport()
                       modPReport.PReport(modPReport.cpSummaryShortLong, "Rita", Norm, rec)
                       Dim w = modNewReport.frmR(modNewReport.iRFocus)
                       Assert.Equal("Profile (Long) :Rita", w.Text)
                       Assert.Contains("Rita's most preferred Learning Style is", w.rtbReport.Text)
                       Assert.Contains("SECTION 6: Keeping a Learning Log", w.rtbReport.Text)
                       Assert.Contains("emphasised", w.rtbReport.Text)
                       modUserInformation.gUserRec.Language = modNewReport.cpUSLanguage
                       modNewReport.NewReport()
                       modPReport.PReport(modPReport.cpSummaryShortLong, "Rita", Norm, rec)
                       Dim us = modNewReport.frmR(modNewReport.iRFocus).rtbReport.Text
                       Assert.Contains("emphasized", us)
                       Assert.Equal("analysing", modPReport.UKUS("analysing")) ' a word UKUS has no US form for stays
                       Assert.Contains(Format(Today, "dd MMMM yyyy"), us) ' the VB6 date format
                   Finally
                       modUserInformation.gUserRec.Language = saved
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub TeamReportsInteractionsStrengthsWeaknessesAll()
        Job(Sub()
                   Compare("Rita", "RepTeam", True)
                   Using a As New Answers("OK", "OK", "OK", "OK")
                       Pro.mnuInteractions_Click(Nothing, EventArgs.Empty)
                       Assert.Contains("Section 1: Rita and her interaction", Report())
                       ' Rita's high GOA is set beside the team's GOA average (40, middle), not the Emotional Intelligence one (34, low)
                       Assert.Contains("Being a high Goal Oriented Achiever in a team which is", Report())
                       Assert.DoesNotContain("the team is only poor in this respect", Report())
                       Pro.mnuStrengths_Click(Nothing, EventArgs.Empty)
                       Assert.Contains("With a preference for the Sensation Seeker Style Rita will play an optimal role", Report())
                       Pro.mnuWeaknesses_Click(Nothing, EventArgs.Empty)
                       Assert.Contains("If Rita is encouraged to be a <b> Sensation Seeker</b>", Report())
                       Pro.mnuAll_Click(Nothing, EventArgs.Empty)
                       a.Saw("Team reports provide information")
                   End Using
                   Dim all = Report()
                   Assert.Contains(">Rita Rep</td>", all)
                   Assert.Contains("Team Members", all)
                   Assert.Contains("Section 3", all)
                   Assert.True(Global.LansaVia.My.MyProject.Forms.Form2.Visible)
                   ' an all-low member: the questions answered False, read after the member list closed the database
                   Compare("Lou", "RepTeam", True)
                   Using New Answers("OK")
                       Pro.mnuAll_Click(Nothing, EventArgs.Empty)
                   End Using
                   modDBProfile.WaitToOpenDB(1)
                   Assert.Contains("1.<t> " & Ui.Rows("SELECT [Question] FROM [QTable] WHERE [QNumber] = 0 ;")(0), Report())
               End Sub)
    End Sub

    <Fact>
    Sub SaveGraphPlotAndReport()
        Job(Sub()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   Dim dir = Path.Combine(Path.GetTempPath(), "lv-save")
                   If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
                   IO.Directory.CreateDirectory(dir)
                   Compare("Rita", Norm, False)
                   Pro.mnuGraph_Click(Nothing, EventArgs.Empty)
                   Dim caption = mdi.ActiveMdiChild.Text
                   Using New Answers("Cancel")
                       mdi.mnuSaveAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   Assert.Equal(caption, mdi.ActiveMdiChild.Text)
                   Assert.Equal(-1, modGraph.iGUnSaved(modGraph.iGFocus))
                   Using New Answers(Answers.PickFile(Path.Combine(dir, "g.bmp")))
                       mdi.mnuSaveAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   Assert.Equal("Graph :" & Path.Combine(dir, "g.bmp"), mdi.ActiveMdiChild.Text)
                   Pro.mnu2DPlot_Click(Nothing, EventArgs.Empty)
                   Using New Answers(Answers.PickFile(Path.Combine(dir, "p.bmp")))
                       mdi.mnuSaveAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   ' the saved plot holds the person's name, the norm and the spokes, as the window shows them
                   Dim pl = modGraph.frmP(modGraph.iPFocus)
                   Using b As New Drawing.Bitmap(Path.Combine(dir, "p.bmp"))
                       For Each c As Control In {pl.lblPFirstName, pl.lblTNormName}
                           Assert.True(Enumerable.Range(0, c.Width * c.Height).Any(Function(i) b.GetPixel(c.Left + i Mod c.Width, c.Top + i \ c.Width).R < 128), c.Name)
                       Next
                       Dim s = pl.linLen(1)
                       Assert.Equal(Drawing.Color.Yellow.ToArgb(), b.GetPixel(pl.picBk.Left + (s.X1 + s.X2) \ 2, pl.picBk.Top + (s.Y1 + s.Y2) \ 2).ToArgb())
                   End Using
                   Dim tn As modGraph.TNmType : tn.Initialize()
                   modNewReport.NewReport()
                   modPReport.PReport(modPReport.cpSummary, "Rita", Norm, modDBProfile.gtrecProfile("Rita Rep", Norm, False, False, tn))
                   Using New Answers(Answers.PickFile(Path.Combine(dir, "r.rtf")))
                       mdi.mnuSaveAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   For Each f In {"g.bmp", "p.bmp"}
                       Assert.Equal("BM", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Path.Combine(dir, f)), 0, 2))
                   Next
                   Assert.StartsWith("{\rtf", File.ReadAllText(Path.Combine(dir, "r.rtf")))
                   Assert.Equal(3, IO.Directory.GetFiles(dir).Length)
               End Sub)
    End Sub

    <Fact>
    Sub PrintGraphPlotAndReport()
        Job(Sub()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   Dim pdf = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   Dim before = If(IO.Directory.Exists(pdf), IO.Directory.GetFiles(pdf).Length, 0)
                   Compare("Rita", Norm, False)
                   Pro.mnuGraph_Click(Nothing, EventArgs.Empty)
                   Using New Answers("OK")
                       mdi.mnuPrintAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   Pro.mnu2DPlot_Click(Nothing, EventArgs.Empty)
                   Using New Answers("OK")
                       mdi.mnuPrintAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   Dim tn As modGraph.TNmType : tn.Initialize()
                   modNewReport.NewReport()
                   modPReport.PReport(modPReport.cpSummary, "Rita", Norm, modDBProfile.gtrecProfile("Rita Rep", Norm, False, False, tn))
                   Using New Answers("OK")
                       mdi.mnuPrintAnalysis_Click(Nothing, EventArgs.Empty)
                   End Using
                   Dim wait = Stopwatch.StartNew()
                   Do While wait.Elapsed.TotalSeconds < 60 AndAlso (Not IO.Directory.Exists(pdf) OrElse IO.Directory.GetFiles(pdf).Length < before + 3)
                       Threading.Thread.Sleep(500)
                   Loop
                   Assert.True(IO.Directory.GetFiles(pdf).Length >= before + 3, "three print jobs land as PDF files")
               End Sub)
    End Sub

    <Fact>
    Sub NormPropertiesOfFixedAndUserNorm()
        Ui.Run(Sub()
                   Ui.Started()
                   modDBProfile.WaitToOpenDB(1)
                   modProfileManager.PAction = modProfileManager.cpPropFNormNoEdit
                   modProfileManager.PropName = Norm
                   modProfileManager.upfmNewPRec()
                   Application.DoEvents()
                   Dim f = Global.LansaVia.My.MyProject.Forms.frmNormProp
                   Assert.Equal(Norm, f.lblNormName.Text)
                   ' row 20, Reflector column: label 20 * 4 + 1
                   Assert.Equal(Ui.Rows("SELECT [Rp] FROM [" & Norm & "] WHERE [Percentile] = 20 ;")(0), f.lblPcntl(81).Text)
                   Assert.True(f.shpPcntl(81).Width > 0)
                   Ui.Click(f.cmdClose)
                   If Not modProfileManager.TableExists("TeamTable") Then modDBTeam.cre8TeamTable()
                   modDBUNorms.AddUNorm("RepNorm")
                   modDBUNorms.updtUNorm("RepNorm", "RepNorm2")
                   Assert.True(modDBUNorms.UNormExists("RepNorm2"))
                   modProfileManager.PAction = modProfileManager.cpPropUNormNoEdit
                   modProfileManager.PropName = "RepNorm2"
                   modProfileManager.upfmNewPRec()
                   ' Mono keeps a hidden MDI child active, so showing it again raises no Activated: raise it as Windows does
                   Ui.Raise(f, "frmNormProp_Activated")
                   Assert.Equal("RepNorm2", f.lblNormName.Text)
                   Assert.Equal("0", f.lblPcntl(81).Text) ' a user norm has no percentile table
                   f.Hide()
                   modDBUNorms.delUNorm("RepNorm2")
                   Assert.False(modDBUNorms.UNormExists("RepNorm2"))
               End Sub)
    End Sub

    <Fact>
    Sub LookupOfAMissingProfileKeepsTheDatabaseWritable()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim tn As modGraph.TNmType : tn.Initialize()
                   Using a As New Answers("OK")
                       modDBProfile.gtrecProfile("Nobody Here", Norm, False, False, tn)
                       a.Saw("No Records Match")
                   End Using
                   Try
                       modProfileManager.LSSDB.Execute("INSERT INTO [ProfileTable] ([FirstName],[LastName],[Age],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[IconNormName]) VALUES ('Kept','Row',1,0,0,0,0,0,0,0,0,0,0,'" & Norm & "') ;")
                       Assert.Single(Ui.Rows("SELECT [FirstName] FROM [ProfileTable] WHERE [FirstName] = 'Kept' ;"))
                   Finally
                       modDBProfile.WaitToOpenDB(1)
                       modProfileManager.LSSDB.Execute("DELETE FROM [ProfileTable] WHERE [FirstName] = 'Kept' ;")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub PreferenceOrderOfTheFourStylesMatchesTheReportPatterns()
        Dim p = modPReport.GetPrefPTrait(New Short() {80, 55, 80, 40, 99, 0})
        Assert.Equal("0012", p.TStr)
        Assert.Equal(0, p.iTOdr(3)) ' the best style first; GOA (index 4) is not ranked here
        Assert.Equal(2, p.iTOdr(2))
        Assert.Equal(3, p.iTOdr(0))
        Assert.Equal("0123", modPReport.GetPrefPTrait(New Short() {10, 20, 30, 40, 50, 0}).TStr)
    End Sub
End Class

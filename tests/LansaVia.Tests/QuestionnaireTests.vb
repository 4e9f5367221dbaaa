Public Class QuestionnaireTests
    <Fact>
    Sub UserSettingsAreSaved()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   mdi.mnuUserSet_Click(Nothing, EventArgs.Empty)
                   Dim s = Global.LansaVia.My.MyProject.Forms.frmUserSettings
                   Assert.True(s.Visible)
                   ' Cancel keeps the setting, in the record and in the box shown next time
                   Dim kept = modUserInformation.gUserRec.Language
                   s.optLanguage(1 - kept).Checked = True
                   Ui.Click(s.cmdUserSettings(1))
                   Assert.Equal(kept, modUserInformation.gUserRec.Language)
                   mdi.mnuUserSet_Click(Nothing, EventArgs.Empty)
                   Assert.True(s.optLanguage(kept).Checked)
                   s.optReview(1).Checked = True
                   Ui.Check(s.chkShuffle, False)
                   Ui.Check(s.chkShowInstructions, True)
                   s.optLanguage(1).Checked = True
                   Ui.Click(s.cmdUserSettings(0))
                   Assert.False(s.Visible)
                   Dim saved = modFileIO.getSelUserRec("GUEST")
                   Assert.Equal(1S, saved.QReviewTp)
                   Assert.Equal(0S, saved.QShuffle)
                   Assert.Equal(-1S, saved.ShowInstructions)
                   Assert.Equal(1S, saved.Language)
               End Sub)
    End Sub

    ''' <summary>Answers the 75 statements: Can't Decide on the first, TRUE on the rest.</summary>
    Shared ReadOnly AnswerAll As Action(Of Form) =
        Sub(f)
            Dim q = CType(f, frmQ)
            Assert.True(Screen.PrimaryScreen.Bounds.Contains(q.cmdQResponse(2).RectangleToScreen(q.cmdQResponse(2).ClientRectangle)), "Can't Decide is off the screen")
            Ui.Click(q.cmdQResponse(2))
            For i = 1 To 74
                Ui.Click(q.cmdQResponse(0))
            Next
        End Sub

    <Fact>
    Sub NewQuestionnaireAddsAScoredProfile()
        Ui.Run(Sub()
                   Ui.Started()
                   modUserInformation.gUserRec.QShuffle = 0
                   modUserInformation.gUserRec.ShowInstructions = -1
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   Dim before = Ui.Rows("SELECT [FirstName] FROM [ProfileTable] ;").Count
                   Using a As New Answers("OK", "Start Questionnaire Now", AnswerAll, "OK")
                       mdi.mnuNewQue_Click(Nothing, EventArgs.Empty)
                       a.Saw("random and non-constant errors")
                       Dim d = Global.LansaVia.My.MyProject.Forms.frmProfileDetails
                       Assert.True(d.Visible)
                       d.txtFirstName.Text = "Ann"
                       d.txtLastName.Text = "Lee"
                       d.optSex(0).Checked = True
                       Assert.False(d.cmdResponse(0).Enabled) ' the age is still missing
                       d.txtAge.Text = "34"
                       Assert.True(d.cmdResponse(0).Enabled)
                       d.txtFirstName.Text = "" ' a cleared name disables OK again
                       Assert.False(d.cmdResponse(0).Enabled)
                       d.txtFirstName.Text = "Ann"
                       Ui.Click(d.cmdResponse(0))
                       a.Saw("The Questionnaire Is Complete")
                   End Using
                   Dim norm = Ui.Rows("SELECT [Ap],[Rp],[Tp],[Pp],[Gp] FROM [Adults (default)] WHERE [Percentile] IN (29,30,0) ORDER BY [Percentile] ;")
                   Dim n0 = norm(0).Split("|"c), n29 = norm(1).Split("|"c), n30 = norm(2).Split("|"c)
                   Dim row = Ui.Rows("SELECT [Age],[Male],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[QResponse],[IconNormName] FROM [ProfileTable] WHERE [FirstName] = 'Ann' AND [LastName] = 'Lee' ;")
                   Assert.Equal({String.Join("|", "34", "False", "29", "30", "0", "30", "30", n29(0), n30(1), n0(2), n30(3), n30(4), "C" & New String("Y"c, 74), "Adults (default)")}, row)
                   Assert.Equal(before + 1, Ui.Rows("SELECT [FirstName] FROM [ProfileTable] ;").Count)

                   ' a second new profile starts with OK disabled again
                   Using New Answers("OK")
                       mdi.mnuNewQue_Click(Nothing, EventArgs.Empty)
                   End Using
                   Dim d2 = Global.LansaVia.My.MyProject.Forms.frmProfileDetails
                   d2.txtFirstName.Text = "Bob"
                   Assert.False(d2.cmdResponse(0).Enabled)
                   Ui.Click(d2.cmdResponse(1))
               End Sub)
    End Sub

    <Fact>
    Sub UnregisteredCapStopsTheEleventhProfile()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim used = Ui.Rows("SELECT [FirstName] FROM [ProfileTable] ;").Count
                   For i = used + 1 To 10
                       modProfileManager.LSSDB.Execute("INSERT INTO [ProfileTable] ([FirstName],[LastName],[Age],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[IconNormName]) VALUES ('Cap" & i & "','Test',0,0,0,0,0,0,0,0,0,0,0,'Adults (default)') ;")
                   Next
                   Try
                       Using a As New Answers("OK")
                           Global.LansaVia.My.MyProject.Forms.mdiDALDAREL.mnuNewQue_Click(Nothing, EventArgs.Empty)
                           a.Saw("Maximum Number of Unregistered Profiles Reached")
                           Assert.False(a.Has("random and non-constant errors"))
                       End Using
                       Assert.True(Global.LansaVia.My.MyProject.Forms.frmManagement.Visible)
                   Finally
                       modProfileManager.LSSDB.Execute("DELETE FROM [ProfileTable] WHERE [FirstName] LIKE 'Cap*' ;")
                       Global.LansaVia.My.MyProject.Forms.frmManagement.Close()
                   End Try
               End Sub)
    End Sub
End Class

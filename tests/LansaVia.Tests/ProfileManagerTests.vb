Public Class ProfileManagerTests
    Shared Function Row(list As AxTListProLibCtl.AxTList, text As String) As Integer
        For i = 0 To list.ListCount - 1
            If list.get_List(i) = text Then Return i
        Next
        Return -1
    End Function

    Shared Function Names(list As AxTListProLibCtl.AxTList) As List(Of String)
        Return Enumerable.Range(0, list.ListCount).Select(Function(i) list.get_List(i)).ToList()
    End Function

    <Fact>
    Sub ProfileManagerListsAndEditsProfiles()
        Ui.Run(Sub()
                   Ui.Started()
                   modProfileManager.LSSDB.Execute("INSERT INTO [ProfileTable] ([FirstName],[LastName],[Age],[Male],[Category],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[QResponse],[IconNormName]) VALUES ('Pat','Kim',50,True,'Staff',10,12,14,16,18,3,8,10,60,15,'','Adults (default)') ;")
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   If Not modSettings.ProManActive Then mdi.mnuProfileManager_Click(Nothing, EventArgs.Empty)
                   Dim p = Global.LansaVia.My.MyProject.Forms.frmPro
                   Assert.True(p.Visible)
                   p.mnuRefresh_Click(Nothing, EventArgs.Empty)
                   Assert.Contains("Pat Kim", Names(p.TList(0)))
                   Assert.Equal({"Adults (default)"}, Names(p.TList(3)))

                   ' properties of a male profile
                   p.TList(0).ListIndex = Row(p.TList(0), "Pat Kim")
                   p.mnuProperties_Click(p.mnuProperties(0), EventArgs.Empty)
                   Dim d = Global.LansaVia.My.MyProject.Forms.frmProfileDetails
                   Assert.True(d.optSex(1).Checked) ' Male
                   ' the norm score of raw 16, both with the unregistered random error (0.95-1.00)
                   Dim pp = Ui.Rows("SELECT [Pp] FROM [Adults (default)] WHERE [Percentile] IN (15,16) ORDER BY [Percentile] ;").Select(Function(v) CInt(v)).ToArray()
                   Assert.InRange(CInt(d.lblNormScore(3).Text), Int(pp(0) * 0.95), pp(1))
                   Ui.Click(d.cmdResponse(0))

                   ' select person and comparison group
                   p.TList(0).ListIndex = Row(p.TList(0), "Pat Kim")
                   p.mnuCompare_Click(p.mnuCompare(0), EventArgs.Empty)
                   p.TList(3).ListIndex = 0
                   p.mnuCompare_Click(p.mnuCompare(3), EventArgs.Empty)
                   Assert.Equal("Pat Kim", modProfileManager.CompProfileName)
                   Assert.Equal("Adults (default)", modProfileManager.CompWithName)

                   ' rename in place, from the list's right-click menu
                   Dim k = Row(p.TList(0), "Pat Kim")
                   p.TList(0).ListIndex = k
                   Using New Answers("OK") ' the last profile can't be deleted
                       Ui.Mouse(p.TList(0), "OnMouseDown", MouseButtons.Right, 40, 5)
                   End Using
                   Assert.True(p._mnuRename_0.Visible)
                   p._mnuRename_0.PerformClick()
                   Answers.Find(Of TextBox)(p.TList(0)).First().Text = "Pat Kimber"
                   p.TList(0).set_ItemEditText(k, 1)
                   Assert.Equal({"Kimber"}, Ui.Rows("SELECT [LastName] FROM [ProfileTable] WHERE [FirstName] = 'Pat' ;"))
                   Assert.Contains("Pat Kimber", Names(p.TList(0)))

                   ' hide and show hidden
                   p.TList(0).ListIndex = Row(p.TList(0), "Pat Kimber")
                   p.mnuHide_Click(p.mnuHide(0), EventArgs.Empty)
                   Assert.Equal({"Pat|Kimber"}, Ui.Rows("SELECT * FROM [GUEST] ;", True).Select(Function(r) String.Join("|", r.Split("|"c).Take(2))).ToArray())
                   Assert.DoesNotContain("Pat Kimber", Names(p.TList(0)))
                   p.mnuShowHidden_Click(p.mnuShowHidden(0), EventArgs.Empty)
                   Assert.Contains("Pat Kimber", Names(p.TList(0)))

                   ' add a team (the unregistered allowance is one)
                   p.mnuAddNew_Click(p.mnuAddNew(1), EventArgs.Empty)
                   Assert.Equal({"NewTeam(1)|Adults (default)"}, Ui.Rows("SELECT [Teams],[TeamNormName] FROM [TeamTable] ;"))
                   Using a As New Answers("OK")
                       p.mnuAddNew_Click(p.mnuAddNew(1), EventArgs.Empty)
                       a.Saw("Team Allocation Reached")
                   End Using

                   ' delete the profile
                   p.TList(0).ListIndex = Row(p.TList(0), "Pat Kimber")
                   p.mnuDelete_Click(p.mnuDelete(0), EventArgs.Empty)
                   Assert.Empty(Ui.Rows("SELECT [LastName] FROM [ProfileTable] WHERE [FirstName] = 'Pat' ;"))
                   Assert.DoesNotContain("Pat Kimber", Names(p.TList(0)))

                   ' help and options
                   Ui.Raise(p, "Command1_Click")
                   Assert.True(Global.LansaVia.My.MyProject.Forms.frmProfileHelp.Visible)
                   Global.LansaVia.My.MyProject.Forms.frmProfileHelp.Hide()
                   Using a As New Answers("Close")
                       p.mnuOptions_Click(Nothing, EventArgs.Empty)
                       a.Saw("Options|")
                   End Using
               End Sub)
    End Sub
End Class

Public Class WindowTests
    <Fact>
    Sub BackupAndRevert()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   Dim saved = modSettings.gSuperRec
                   modSettings.gSuperRec.RegAlloc = 20 ' backups are offered to a registered copy
                   Try
                       For Each f In Directory.GetFiles(Ui.Db, "DALDAREL Backup*")
                           File.Delete(f)
                       Next
                       Using a As New Answers("OK")
                           mdi.mnuCreateBackup_Click(Nothing, EventArgs.Empty)
                           a.Saw("Backup Of Database Files Created")
                       End Using
                       Dim bdb = Path.Combine(Ui.Db, "DALDAREL Backup(01).bdb")
                       Assert.True(File.Exists(bdb))
                       Assert.True(File.Exists(Path.ChangeExtension(bdb, ".hdb")))
                       modProfileManager.LSSDB.Execute("INSERT INTO [ProfileTable] ([FirstName],[LastName],[Age],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[IconNormName]) VALUES ('After','Backup',1,0,0,0,0,0,0,0,0,0,0,'Adults (default)') ;")

                       ' cancelled at the file dialog, then at the warning: the database stays
                       Using New Answers("Cancel")
                           mdi.mnuRevertToBackup_Click(Nothing, EventArgs.Empty)
                       End Using
                       Using a As New Answers(Answers.PickFile(bdb), "Cancel")
                           mdi.mnuRevertToBackup_Click(Nothing, EventArgs.Empty)
                           a.Saw("Current Database Files Will Be Deleted")
                       End Using
                       Assert.Single(Ui.Rows("SELECT [FirstName] FROM [ProfileTable] WHERE [FirstName] = 'After' ;"))

                       Using a As New Answers(Answers.PickFile(bdb), "OK", "OK")
                           mdi.mnuRevertToBackup_Click(Nothing, EventArgs.Empty)
                           a.Saw("Database Files Restored From Backup")
                       End Using
                       Assert.Empty(Ui.Rows("SELECT [FirstName] FROM [ProfileTable] WHERE [FirstName] = 'After' ;"))
                       Assert.False(File.Exists(bdb)) ' the backup became the database
                   Finally
                       modSettings.gSuperRec = saved
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub WindowsTutorialHelpAbout()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   mdi.mnuTutorial_Click(Nothing, EventArgs.Empty)
                   Dim h = Global.LansaVia.My.MyProject.Forms.frmHints
                   Assert.True(h.Visible)
                   Assert.Same(mdi, h.MdiParent)
                   mdi.mnuUserSet_Click(Nothing, EventArgs.Empty)
                   mdi.mnuCascade_Click(Nothing, EventArgs.Empty)
                   Dim s = Global.LansaVia.My.MyProject.Forms.frmUserSettings
                   Assert.NotEqual(h.Location, s.Location)
                   mdi.mnuTileHorz_Click(Nothing, EventArgs.Empty)
                   mdi.mnuTileVert_Click(Nothing, EventArgs.Empty)
                   Ui.Click(h.cmdClose)
                   Assert.False(h.Visible)
                   Ui.Click(s.cmdUserSettings(1))

                   ' Help hands the support page to the machine's opener (here one that notes what it is given)
                   Dim bin = Path.Combine(Ui.Db, "opener"), opened = Path.Combine(Ui.Db, "opened")
                   Directory.CreateDirectory(bin)
                   File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
                   Shell("chmod +x """ & Path.Combine(bin, "xdg-open") & """", AppWinStyle.Hide, True)
                   Dim path0 = Environment.GetEnvironmentVariable("PATH")
                   Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
                   Using a As New Answers("OK")
                       mdi.mnuContents_Click(Nothing, EventArgs.Empty)
                       For i = 1 To 50
                           If File.Exists(opened) Then Exit For
                           Threading.Thread.Sleep(100)
                       Next
                       Assert.Empty(a.Seen)
                   End Using
                   Environment.SetEnvironmentVariable("PATH", path0)
                   Assert.Equal("http://www.support.example/softwaresupport.asp", File.ReadAllText(opened).Trim())
                   Using a As New Answers("Register Later")
                       mdi.mnuAboutDALDAREL_Click(Nothing, EventArgs.Empty)
                       a.Saw("To contact us")
                   End Using
               End Sub)
    End Sub
End Class

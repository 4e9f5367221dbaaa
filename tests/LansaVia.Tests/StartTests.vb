Public Class StartTests
    <Fact>
    Sub FirstRunStartsUnregistered()
        Ui.Run(Sub()
                   Dim seen = Ui.Started()
                   Assert.True(File.Exists(Path.Combine(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"), "xCP002.DLL")))
                   Assert.True(File.Exists(Path.Combine(Ui.Db, "xPP002.DLL")))
                   Assert.True(File.Exists(Path.Combine(Ui.Db, "GUEST.Set")))
                   Assert.Equal(2, seen.Count) ' the supplier page, then the registration reminder
                   Assert.Equal(-1, modSettings.gSuperRec.RegAlloc)
                   Assert.Equal("SUPP_DEF", modSettings.gSuperRec.Supplier)
                   Assert.NotEqual("******", modSettings.gSuperRec.SoftwareKey)
                   Assert.Equal("DALDAREL Pro - Unregistered", Global.LansaVia.My.MyProject.Forms.mdiDALDAREL.Text)
                   Assert.True(modSettings.LoginPasswordOk)
                   Assert.Equal({"GUEST|True"}, Ui.Rows("SELECT [UserName],[Active] FROM [UserTable] ;"))
                   ' the install path check: the recorded path is this folder; a moved program fails it
                   Assert.True(modUserInformation.CheckPath())
                   Dim saved = modSettings.gSuperRec.AppPath
                   modSettings.gSuperRec.AppPath = "/ELSEWHERE/OTHER/"
                   Try
                       Assert.False(modUserInformation.CheckPath())
                   Finally
                       modSettings.gSuperRec.AppPath = saved
                   End Try
               End Sub)
    End Sub
End Class

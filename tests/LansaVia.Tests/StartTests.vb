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
               End Sub)
    End Sub
End Class

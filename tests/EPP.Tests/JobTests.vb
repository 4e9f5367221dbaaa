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
        For Each name In {"EPP.mdb", "eppinsky.dll", "epp.pin", "eppinstd.dll", "config/eppinstd.dll"}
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
End Module

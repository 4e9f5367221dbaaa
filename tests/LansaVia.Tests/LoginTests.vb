Public Class LoginTests
    ''' <summary>Types into the login dialog's boxes (index, text pairs) and presses OK.</summary>
    Shared Function Login(ParamArray boxes() As Object) As Action(Of Form)
        Return Sub(f)
                   Dim d = CType(f, frmLoginPassword)
                   For i = 0 To boxes.Length - 1 Step 2
                       d.txtPassword(CShort(boxes(i))).Text = CStr(boxes(i + 1))
                   Next
                   Ui.Click(d.cmdResponse(0))
               End Sub
    End Function

    <Fact>
    Sub UserAndSupervisorLogin()
        Ui.Run(Sub()
                   Ui.Started()
                   ' the state of a registered multi-user copy, where the login dialogs show
                   Dim saved = modSettings.gSuperRec
                   modSettings.gSuperRec.RegAlloc = 20
                   modSettings.gSuperRec.MultiUser = True
                   Try
                       Using a As New Answers(Login(4, "nobody", 0, "x"), "OK", Login(4, "guest", 0, "wrong"), "OK", Login(4, "guest", 0, "guest"))
                           Assert.True(modUserInformation.DALDARELLoginPassword("GUEST", 20, 0, True))
                           a.Saw("User NOBODY Is Unknown")
                           a.Saw("User GUEST Password Invalid")
                       End Using
                       Using a As New Answers(Login(1, "WRONG"), "OK", "OK", Login(1, "temp"), "OK")
                           Assert.True(modUserInformation.DALDARELLoginPassword("SUPERVISOR", 20, 1, True))
                           a.Saw("Supervisor Password Invalid")
                       End Using
                       Using a As New Answers(Login(2, "secret", 3, "other"), "OK", Login(2, "secret", 3, "secret"))
                           Assert.True(modUserInformation.DALDARELLoginPassword("SUPERVISOR", 20, 2, True))
                           a.Saw("Does Not Match")
                           Assert.Equal("SECRET", Trim(modSettings.gSuperRec.SPassword))
                       End Using
                   Finally
                       modSettings.gSuperRec = saved
                   End Try
               End Sub)
    End Sub
End Class

Public Class SupervisorTests
    Private Shared Function Management() As frmManagement
        Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
        mdi.mnuSuperSet_Click(Nothing, EventArgs.Empty)
        Dim f = Global.LansaVia.My.MyProject.Forms.frmManagement
        Assert.True(f.Visible)
        Return f
    End Function

    ''' <summary>Types a code into frmUpdateCode and presses OK.</summary>
    Shared Function Code(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim u = CType(f, frmUpdateCode)
                   u.txtUpdate.Text = text
                   If u.cmdUpdate(0).Enabled Then
                       Ui.Click(u.cmdUpdate(0))
                   Else
                       Ui.Click(u.cmdClose) ' too short: OK stays disabled
                   End If
               End Sub
    End Function

    <Fact>
    Sub RegistrationTab()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim f = Management()
                   f.tbsSuperSettings.Tabs(1).Selected = True
                   Ui.Raise(f, "Command1_Click")
                   Assert.True(Global.LansaVia.My.MyProject.Forms.frmManagementHelp.Visible)
                   Global.LansaVia.My.MyProject.Forms.frmManagementHelp.Hide()

                   ' PIN
                   f.txtRegister(11).Text = "4321"
                   Assert.Equal("4321", modSettings.gSuperRec.PIN)
                   Assert.EndsWith("-4321-" & Format(modProfileManager.gtTnUsed(0), "0000") & "-" & Trim(modSettings.gSuperRec.SoftwareKey), f.txtUpdateString.Text)

                   ' credit update codes: a wrong one, a malformed (short) one; nothing is granted
                   Dim key = modSettings.gSuperRec.SoftwareKey
                   Using a As New Answers(Code("ZZZZZZ"), "OK")
                       Ui.Click(f.cmdUpdateResponse(1))
                       a.Saw("Incorrect Update Code")
                   End Using
                   f = Management() ' entering a code closes the supervisor screen
                   Using New Answers(Code("AB"))
                       Ui.Click(f.cmdUpdateResponse(1))
                   End Using
                   Assert.Equal(-1, modSettings.gSuperRec.RegAlloc)
                   Assert.Equal(key, modSettings.gSuperRec.SoftwareKey)
                   Assert.True(File.Exists(Path.Combine(Ui.Db, "RegInfo.inf")))

                   ' purchase over the internet: the quantity checks, then the order page is handed to the shell
                   f = Management()
                   For Each i In {0, 1, 2, 3, 4, 6, 7, 9}
                       f.txtRegister(i).Text = "x" & i
                   Next
                   f.txtRegister(10).Text = "7"
                   Using a As New Answers("OK")
                       Ui.Click(f.cmdUpdateResponse(3))
                       a.Saw("Must Be a Multiple Of 5")
                   End Using
                   f.txtRegister(10).Text = "20"
                   Using a As New Answers("OK")
                       Ui.Click(f.cmdUpdateResponse(3))
                       a.Saw("firm order")
                   End Using
                   Assert.Equal("20", Trim(modFileIO.GetRegInfo(modFileIO.gpthSet & "RegInfo.inf").QtyReqd))
                   Assert.Equal(-1, modSettings.gSuperRec.RegAlloc)
                   Assert.False(f.Visible)
               End Sub)
    End Sub

    ''' <summary>Fills frmUserInformation's boxes (first, last, user name, confirm, password) and presses OK.</summary>
    Shared Function UserInfo(ParamArray boxes() As String) As Action(Of Form)
        Return Sub(f)
                   Dim u = CType(f, frmUserInformation)
                   For i = 0 To boxes.Length - 1
                       If boxes(i) Is Nothing Then Continue For
                       u.txtUserInformation(CShort(i)).Text = boxes(i)
                       Ui.Raise(u, "txtUserInformation_Leave", u.txtUserInformation(CShort(i)))
                   Next
                   Ui.Click(u.cmdResponse(0))
               End Sub
    End Function

    Private Shared Sub SelectUser(f As frmManagement, name As String)
        For i = 0 To f.lstUser.ListCount - 1
            If Trim(f.lstUser.get_List(i)) = name Then
                f.lstUser.ListIndex = i
                Ui.Raise(f, "lstUser_ClickEvent")
                Return
            End If
        Next
        Throw New Exception(name & " not in the user list")
    End Sub

    <Fact>
    Sub UsersTab()
        Ui.Run(Sub()
                   Ui.Started()
                   ' the state of a registered copy, where the users tab works
                   Dim saved = modSettings.gSuperRec
                   modSettings.gSuperRec.RegAlloc = 20
                   Try
                       Using a As New Answers(LoginTests.Login(1, "temp"), "OK")
                           Management()
                           a.Saw("Must NOT be Shared")
                       End Using
                       Dim f = Global.LansaVia.My.MyProject.Forms.frmManagement
                       f.tbsSuperSettings.Tabs(3).Selected = True
                       ' multi-user access shows the user list
                       Assert.True(f.chkMultiUser.Enabled, "multi-user box disabled, visible=" & f.Visible)
                       Using a As New Answers("OK", "OK")
                           Ui.Check(f.chkMultiUser, True)
                           a.Saw("you must login to the LSP Pro at every start")
                       End Using
                       Assert.True(modSettings.gSuperRec.MultiUser)
                       Assert.Contains("GUEST", Enumerable.Range(0, f.lstUser.ListCount).Select(Function(i) Trim(f.lstUser.get_List(i))))
                       Assert.Equal(Drawing.SystemColors.Window.ToArgb(), f.lstUser.BackColor.ToArgb()) ' the window colour, not near-black

                       ' add: the confirmation must match, the typed entries stay after the message
                       Using a As New Answers(UserInfo("Ann", "Lee", "ANN", "pw1", "pw2"), "OK", UserInfo(Nothing, Nothing, Nothing, "pw2"))
                           f.mnuAddNewUser_Click(Nothing, EventArgs.Empty)
                           a.Saw("Does Not Match")
                       End Using
                       Assert.Equal({"ANN"}, Ui.Rows("SELECT [UserName] FROM [UserTable] WHERE [UserName] = 'ANN' ;"))
                       Assert.Equal("PW2", UCase(Trim(modFileIO.getSelUserRec("ANN").UPassword)))
                       Using a As New Answers(UserInfo("Ann", "Lee", "ANN", "x", "x"), "OK", "Cancel")
                           f.mnuAddNewUser_Click(Nothing, EventArgs.Empty)
                           a.Saw("User Name 'ANN' Already Exists")
                       End Using

                       ' view, edit
                       f.tbsSuperSettings.Tabs(3).Selected = True
                       SelectUser(f, "ANN")
                       Using New Answers("Close")
                           f.mnuUserProperties_Click(Nothing, EventArgs.Empty)
                       End Using
                       Using New Answers(Sub(u As Form)
                                                  Ui.Check(CType(u, frmUserInformation).chkPrivileges(0), False)
                                                  Ui.Click(CType(u, frmUserInformation).cmdResponse(0))
                                              End Sub)
                           f.mnuUserEdit_Click(Nothing, EventArgs.Empty)
                       End Using
                       Assert.False(modFileIO.getSelUserRec("ANN").PrintEnable)

                       ' delete: GUEST is refused, ANN goes
                       SelectUser(f, "GUEST")
                       Using a As New Answers("OK")
                           f.mnuUserDelete_Click(Nothing, EventArgs.Empty)
                           a.Saw("User GUEST Cannot Be Deleted")
                       End Using
                       SelectUser(f, "ANN")
                       Ui.Mouse(f.lstUser, "OnMouseDown", MouseButtons.Right, 40, 5)
                       Assert.True(f.mnuUserDelete.Visible)
                       f.mnuUserDelete.PerformClick()
                       Assert.Empty(Ui.Rows("SELECT [UserName] FROM [UserTable] WHERE [UserName] = 'ANN' ;"))
                       Assert.False(File.Exists(Path.Combine(Ui.Db, "ANN.Set")))
                       f.Close()
                   Finally
                       modSettings.gSuperRec = saved
                   End Try
               End Sub)
    End Sub
End Class

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports DAO
Partial Friend Class LoginForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Enables the maintenance menu only when the global Password equals the first value read from
    ''' its.pwd in the program folder. A mismatch or a missing file leaves the menu disabled.
    ''' </summary>
    Public Sub TestAdministrator()
        Dim testpassword As Object
        If Dir(ProgramPath & "\its.pwd") <> "" Then
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\its.pwd", OpenMode.Input)
            ' Input reads a single comma- or line-delimited field, so only the first value in
            ' its.pwd takes part in the comparison.
            Input(ff, testpassword)
            If Password <> testpassword Then
                MainForm.MaintenanceMenu.Enabled = False
            Else
                MainForm.MaintenanceMenu.Enabled = True
            End If
            FileClose(ff)
        Else
            MainForm.MaintenanceMenu.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the first-run state. It creates a Jet database with Users and Passwords tables, then
    ''' writes several small files, each holding a string whose character codes are shifted up by a
    ''' fixed amount. LoginForm_Load calls this when itsinsky.dll is absent, and then reads back the
    ''' itsinstd.dll files written at the end.
    ''' </summary>
    Public Sub FirstTime(ByRef WinDir As String, ByRef ProgramPath As String)
        Dim encode, i, Thedate, TheTime, Loopr, expirychecks, counter, newkey, temppw As Object
        Dim supps As String
        ' A program path containing "//" ends the program with End before any database or file is
        ' created.
        If InStr(1, ProgramPath, "//") > 0 Then
            result = MsgBox("YOU MUST RUN THIS PROGRAM ON THE INSTALLED MACHINE THE FIRST TIME!!", , "WARNING!!")
            End
        End If
        'First time through create the usernames database - its.mdb
        ws = DAODBEngine_definst.Workspaces(0)
        ' DAO's CreateDatabase raises an error if its.mdb already exists, so this step depends on
        ' being reached only on the first run.
        db = ws.CreateDatabase(ProgramPath & "\its.mdb", DAO.LanguageConstants.dbLangGeneral, DAO.DatabaseTypeEnum.dbVersion30)
        td = db.CreateTableDef("Users")
        ' FullName allows 61 characters, which is one more than FirstName and LastName together.
        FNfd = td.CreateField("FullName", DAO.DataTypeEnum.dbText, 61)
        Nfd = td.CreateField("FirstName", DAO.DataTypeEnum.dbText, 30)
        SNfd = td.CreateField("LastName", DAO.DataTypeEnum.dbText, 30)
        SEXfd = td.CreateField("Sex", DAO.DataTypeEnum.dbText, 1)
        Dim Agefd As Object = td.CreateField("Age", DAO.DataTypeEnum.dbText, 3)
        Dim Replytofd As Object = td.CreateField("Replyto", DAO.DataTypeEnum.dbText, 50)
        Dim Compfd As Object = td.CreateField("Comp", DAO.DataTypeEnum.dbText, 50)
        Dim EMNOfd As Object = td.CreateField("EMNO", DAO.DataTypeEnum.dbText, 50)
        Dim Phonefd As Object = td.CreateField("Phone", DAO.DataTypeEnum.dbText, 30)
        Dim Datefd As Object = td.CreateField("Date", DAO.DataTypeEnum.dbDate)
        Dim Timefd As Object = td.CreateField("Time", DAO.DataTypeEnum.dbDate)
        ANSfd = td.CreateField("Scores", DAO.DataTypeEnum.dbText, 161)
        PWfd = td.CreateField("Password", DAO.DataTypeEnum.dbText, 10)
        Dim Rshipfd As Object = td.CreateField("Relationship", DAO.DataTypeEnum.dbText, 1)
        ' Each field is appended to the TableDef before the TableDef is appended to the database,
        ' and the append order sets the column order.
        td.Fields.Append(FNfd)
        td.Fields.Append(Nfd)
        td.Fields.Append(SNfd)
        td.Fields.Append(SEXfd)
        td.Fields.Append(Agefd)
        td.Fields.Append(Replytofd)
        td.Fields.Append(Compfd)
        td.Fields.Append(EMNOfd)
        td.Fields.Append(Phonefd)
        td.Fields.Append(Datefd)
        td.Fields.Append(Timefd)
        td.Fields.Append(ANSfd)
        td.Fields.Append(PWfd)
        td.Fields.Append(Rshipfd)
        db.TableDefs.Append(td)
        'Now create the passwords table
        td = db.CreateTableDef("Passwords")
        Dim PWItsfd As Object = td.CreateField("Password", DAO.DataTypeEnum.dbText, 10)
        Dim PGfd As Object = td.CreateField("ProfilesGenerated", DAO.DataTypeEnum.dbInteger)
        Dim PRfd As Object = td.CreateField("ProfilesRemaining", DAO.DataTypeEnum.dbInteger)
        ' Compfd and Datefd are reused for the Passwords table only after their earlier fields
        ' were appended to Users, so the Users columns are unaffected.
        Compfd = td.CreateField("Company", DAO.DataTypeEnum.dbText, 60)
        Datefd = td.CreateField("DateCreated", DAO.DataTypeEnum.dbDate)
        Dim LastUsed As Object = td.CreateField("LastUsed", DAO.DataTypeEnum.dbDate)
        Dim LastUser As Object = td.CreateField("LastUser", DAO.DataTypeEnum.dbText, 61)
        td.Fields.Append(PWItsfd)
        td.Fields.Append(PGfd)
        td.Fields.Append(PRfd)
        td.Fields.Append(Compfd)
        td.Fields.Append(Datefd)
        td.Fields.Append(LastUsed)
        td.Fields.Append(LastUser)
        db.TableDefs.Append(td)
        db.Close()
        ws.Close()
        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\supplier.cod", OpenMode.Input)
        Input(ff, supplier)
        ' FileClose with no argument closes every open file, not just ff.
        FileClose()
        gosupplier()
        temppw = "****"
        ff = FreeFile()
        ' Each character of temppw is shifted up by 80 in character code. encode starts unassigned
        ' and concatenates as an empty string on the first pass.
        For Loopr = 1 To Len(temppw)
            encode = encode & Chr(Asc(Mid(temppw, Loopr, 1)) + 80)
        Next Loopr
        FileOpen(ff, ProgramPath & "\its.pin", OpenMode.Output)
        PrintLine(ff, encode)
        FileClose(ff)
        ' Ten digits from RandomDigit are appended to whatever Key already holds. The result is
        ' then wrapped as "0" + digits + "1", which gives 12 characters when Key starts empty.
        For counter = 1 To 10
            Key = Key & RandomDigit()
        Next counter
        Key = "0" & Key & "1"
        'encrypt the key so that iy is no longer readable.
        HoldKey = ""
        ' This uses the same +80 shift as the PIN file, so a digit '5' (code 53) is written as
        ' code 133.
        For Loopr = 1 To Len(Key)
            HoldKey = HoldKey & Chr(Asc(Mid(Key, Loopr, 1)) + 80)
        Next Loopr
        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\itsinsky.dll", OpenMode.Output)
        PrintLine(ff, HoldKey)
        FileClose(ff)
        KeyDisplay.Show()
        KeyDisplay.ProfilesLabel.Text = "0"
        supps = ""
        ' The install path is shifted by +40 per character; for example, 'C' (67) becomes 'k'
        ' (107). LoginForm_Load subtracts 40 to recover the path.
        For Loopr = 1 To Len(ProgramPath)
            supps = supps & Chr(Asc(Mid(ProgramPath, Loopr, 1)) + 40)
        Next Loopr
        ff = FreeFile()
        ' The same encoded path is written both to the WinDir folder and to the program folder.
        ' LoginForm_Load checks the WinDir copy first and falls back to the program-folder copy
        ' only when the WinDir copy is missing.
        FileOpen(ff, WinDir & "\itsinstd.dll", OpenMode.Output)
        PrintLine(ff, supps)
        FileClose(ff)
        FileOpen(ff, ProgramPath & "\itsinstd.dll", OpenMode.Output)
        PrintLine(ff, supps)
        FileClose(ff)
    End Sub

    ''' <summary>
    ''' Returns a digit from 0 to 9 with equal chance. Bytes 250 to 255 are redrawn, so the accepted
    ''' values 0 to 249 map 25 apiece onto each digit.
    ''' </summary>
    Private Function RandomDigit() As Short
        Dim buffer(0) As Byte
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Do
                rng.GetBytes(buffer)
            Loop While buffer(0) >= 250
        End Using
        Return CShort(buffer(0) Mod 10)
    End Function

    Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    ''' <summary>
    ''' Runs the start-up checks in order: supplier file present, first-run setup, installation path
    ''' match, then the demo or PIN prompt. A failed check stops the program with End.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Object
        Dim temppw As Object
        Dim tempprog As String
        Dim tempprogpath As String
        Dim lrc As Short
        Dim ff As Short
        Text = "Social Interaction SoftwareLogin Form"
        ProgramPath = My.Application.Info.DirectoryPath
        Dim supplierAvail As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(128)
        If Dir(ProgramPath & "\supplier.cod") = "" Then
            MsgBox("Your Supplier code file 'supplier.cod' is not correctly installed.  It should be in the same folder as your program.  Please move it to the correct location and re-start.  ")
            End
        End If
        supplierAvail.Value = Space(128)
        Dim bufferLength As Short = 128
        lrc = GetWindowsDirectory(supplierAvail.Value, bufferLength)
        ' WinDir holds the current user's application data folder, where the outside copy of
        ' itsinstd.dll lives.
        WinDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        '
        ' first of all check the normal program folder for the program credit usage file (new style) itsinsky.dll
        '
        tempprogpath = Dir(ProgramPath & "\itsinsky.dll")
        ' A missing itsinsky.dll marks a first run. FirstTime creates that file and both
        ' itsinstd.dll copies, so the path checks that follow find their input.
        If tempprogpath = "" Then
            FirstTime(WinDir, ProgramPath)
        End If
        tempprogpath = Dir(WinDir & "\itsinstd.dll")
        If tempprogpath = "" Then
            'if not use the copy of the credits file in the program folder itsinstd.dll
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\itsinstd.dll", OpenMode.Input, , OpenShare.Shared)
            Input(ff, tempprog)
            FileClose(ff)
            temppw = ""
            For i = 1 To Len(tempprog)
                temppw = temppw + Chr(Asc(Mid(tempprog, i, 1)) - 40)
            Next i
            ' In this fallback check, Mid(temppw, 3) drops the first two characters of the stored
            ' path. For a stored "C:\SIS", only "\SIS" needs to appear somewhere in the current
            ' ProgramPath.
            If InStr(1, ProgramPath, Mid(temppw, 3)) = 0 Then
                result = MsgBox("This is not the original installation!  If you have moved the SIS folder you must move it back to it's original location - " & temppw & ".  If you have re-installed this program you must notify brirolor.  ", MsgBoxStyle.OkOnly, "Authentication error")
                End
            End If
        Else
            ff = FreeFile()
            FileOpen(ff, WinDir & "\itsinstd.dll", OpenMode.Input, , OpenShare.Shared)
            Input(ff, tempprog)
            FileClose(ff)
            temppw = ""
            For i = 1 To Len(tempprog)
                temppw = temppw + Chr(Asc(Mid(tempprog, i, 1)) - 40)
            Next i
            ' When the WinDir copy exists, the decoded path must equal ProgramPath exactly;
            ' otherwise the program ends.
            If ProgramPath <> temppw Then
                result = MsgBox("This is not the original installation!  If you have moved the SIS folder you must move it back to it's original location - " & temppw & ".  If you have re-installed this program you must notify Brirolor.  ", MsgBoxStyle.OkOnly, "Authentication error")
                End
            End If
        End If
        ' KeyDisplay's load handler is run directly before ProfilesLabel is read below.
        KeyDisplay.KeyDisplay_Load(KeyDisplay, New System.EventArgs())
        ' The demo prompt appears only when the profile count reads as 0 and itskz.dll is absent.
        If Val(KeyDisplay.ProfilesLabel.Text) = 0 And Dir(ProgramPath & "\itskz.dll") = "" Then
            newpin = InputBox("This program is running in DEMO mode." & vbCrLf & vbCrLf & "You may login on the following screen using the password 'DEMO' to try out all features of the program, however all profiles will have a certain random element built into the output to prevent them from being used for commercial purposes." & vbCrLf & vbCrLf & "You may recover all 'DEMO' profiles by registering the product with brirolor." & vbCrLf & vbCrLf & "If you have already registered this program, please enter below the PIN number you received from brirolor." & vbCrLf & vbCrLf & "LEAVE 'DEMO' IN THIS FIELD TO CONTINUE IN DEMO MODE", "Registration Check - Enter PIN number", "DEMO")
            ' Val("DEMO") is 0, so leaving the default text skips the PIN checks and falls through
            ' to pre-filling the DEMO password.
            If Val(newpin) <> 0 Then
                ' A PIN is accepted only with exactly four characters, a value of at least 1000,
                ' and not "****". For example, "0999" has length 4 but 0.999 < 1, so it is
                ' rejected, while "1234" is accepted.
                If Len(newpin) <> 4 Or (Val(newpin) / 1000) < 1 Or newpin = "****" Then
                    result = MsgBox("This is not a valid PIN number.  The program will continue to run in DEMO mode.", , "Invalid PIN number")
                Else
                    ' After a valid PIN, the Update handler runs and the routine exits early, so
                    ' PasswordText is not pre-filled with DEMO.
                    KeyDisplay.Update_Click(Nothing, New System.EventArgs())
                    MsgBox("Thank you for registering this program!" & vbCrLf & vbCrLf & "IMPORTANT NEXT STEP" & vbCrLf & vbCrLf & "To release your profile credits just enter the credit key you obtained from Brirolor into the Credit-Key field of the Maintenance Window which has just opened." & vbCrLf & vbCrLf & "Look for the words in yellow: Enter your new credit release code here." & vbCrLf & vbCrLf & "Enter Profile Release Code." & vbCrLf & vbCrLf & "Then click the 'Release Credits' button.")
                    KeyDisplay.SendToBack()
                    Exit Sub
                End If
            End If
            newpin = ""
            PasswordText.Text = "DEMO"
        End If
        Exit Sub
        Resume Next
    End Sub

    Private Sub LoginButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoginButton.Click
        Password = Trim(PasswordText.Text)
        If Password = "" Then
            result = MsgBox("You must enter your Admin or Users Password")
            Exit Sub
        End If
        ' scantext is applied to Password before the character check below.
        scantext(Password)
        ' InStr returns a position, so a nonzero result for either "?" or an apostrophe makes the
        ' condition true and stops the login.
        If InStr(1, Password, "?") Or InStr(1, Password, "'") Then
            result = MsgBox("Passwords may only contain letters and numbers.  ")
            Exit Sub
        End If

        ProgramPath = My.Application.Info.DirectoryPath
        ' Authentication reports its outcome through the shared nonauthentic flag, which is read
        ' right after the call.
        KeyDisplay.Authentication()
        If nonauthentic = True Then Exit Sub

        ' The login form is hidden rather than closed before the Background form and MainStartup
        ' take over.
        Me.Hide()
        Background.Show()
        MainStartup()
    End Sub

    Public Sub Sub_Main()
    End Sub

    Private Sub PasswordText_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PasswordText.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Pressing Enter (code 13) runs the same path as clicking LoginButton.
        If KeyAscii = 13 Then
            LoginButton_Click(LoginButton, New System.EventArgs())
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A code of 0 marks the keystroke as handled, so no character is added to the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub MainScreenLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainScreenLabel.Click

    End Sub

    Private Sub PasswordText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordText.TextChanged

    End Sub
End Class

Friend Class KeyDisplay
    Inherits System.Windows.Forms.Form
    Sub KeyDisplay_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Mono draws only whole lines of a label's text: the count's box holds one line of its font.
        ProfilesLabel.Height = ProfilesLabel.Font.Height
        Me.Refresh()
        Call ExtractKeyData()
    End Sub

    Private Sub KeyField_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KeyField.TextChanged
        KeyField.Text = FullCode

    End Sub

    Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
        Me.Hide()

    End Sub
    '************************************************
    '* Routine for removing one profile credit and  *
    '* disabling new profiles when none remain      *
    '************************************************
    Public Sub RemoveOneProfileCredit()
        Dim x As Object
        Dim Profile As Object
        If LCase(Password) <> "demo" Then
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
            Input(ff, HoldKey)
            Key = ""
            For x = 1 To Len(HoldKey)
                Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80)                 'remove 'scrambling
            Next x
            FileClose(ff)
            offset = Microsoft.VisualBasic.Right(Key, 1)
            Profile = Microsoft.VisualBasic.Left(Key, offset)
            Key = Mid(Key, offset + 1, 10)
            Profile = CStr(Val(Profile) - 1)

            'check for 'Out of profile' condition

            If Profile = 0 Then
                MainForm.NewProfileButton.Enabled = False
            End If
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Output)
            HoldKey = ""
            Key = Profile & Key & Len(Profile)
            For x = 1 To Len(Key)
                HoldKey = HoldKey & Chr(Asc(Mid(Key, x, 1)) + 80)                 'scramble the data
            Next x
            PrintLine(ff, HoldKey)
            FileClose(ff)
        End If
    End Sub
    '********************************************************
    '* This routine takes a look at the key (introducing    *
    '* offsets, etc) and initializes the string the proper  *
    '* way                                                  *
    '********************************************************

    Public Sub ExtractKeyData()

        Dim dbz As DAO.Database
        Dim rsz As DAO.Recordset
        Dim ProfileAmount As Short
        Dim offset As Short
        Dim x As Object
        Dim CreditsRemaining As String
        Dim TiniProfs As Object
        Dim DoubleCheckKey As Object

        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
        Input(ff, HoldKey)
        FileClose(ff)

        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\epp.pin", OpenMode.Input)
        Input(ff, DoubleCheckKey)
        FileClose(ff)

        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\supplier.cod", OpenMode.Input)
        Input(ff, supplier)
        FileClose()
        Call gosupplier()

        dbz = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb")
        Querie = "SELECT DISTINCT FullName FROM Profiles WHERE Password = 'demo' or password = 'Demo' or password = 'DEMO'"
        rsz = dbz.OpenRecordset(Querie)
        If rsz.RecordCount > 0 Then
            rsz.MoveLast()
            ProfileAmount = rsz.RecordCount
        Else : ProfileAmount = 0
        End If


        'find and remove offset and decompose the byte converted scrambled key, then process the key code
        Key = ""
        For x = 1 To Len(HoldKey)
            Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80)  'remove 'scrambling
        Next x
        TiniProfs = ""
        For x = 1 To Len(DoubleCheckKey) 'decode the wired PIN
            TiniProfs = TiniProfs + Chr(Asc(Mid(DoubleCheckKey, x, 1)) - 80)
        Next x


        offset = Microsoft.VisualBasic.Right(Key, 1)           'extract the current profile-remaining data
        CreditsRemaining = Microsoft.VisualBasic.Left(Key, offset)
        If Val(CreditsRemaining) = 0 And Dir(ProgramPath & "\eppkz.dll") <> "" Then   'check for 'Out of profile' condition for corrupted eppkz.dll file
            MainForm.NewProfileButton.Enabled = False
        ElseIf Val(CreditsRemaining) = 0 And Dir(ProgramPath & "\eppkz.dll") = "" Then 'check for 'Out of profile' condition
            MainForm.NewProfileButton.Enabled = True
        ElseIf Val(CreditsRemaining) > 0 And Val(CreditsRemaining) < 10 Then     'check for 'Getting Low' on profiles
            result = MsgBox("You have fewer than 10 profiles remaining.  Contact Brirolor to purchase additional profile credits.  ")
        End If

        Key = Mid(Key, offset + 1, 10)  'calculate other variables
        FullCode = supplier & " - " & TiniProfs & " - " & ProfileAmount & " - " & Key
        KeyField.Text = FullCode
        ProfilesLabel.Text = CreditsRemaining
    End Sub

    Private Sub AddProfsButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddProfsButton.Click
        Dim x As Object
        Dim PasswordMatch As Boolean
        Dim walk_pass As Object
        Dim temp, admin As Object
        Dim temp1, temp2 As String
        Dim tempp As String
        Dim CheckKeycode As Object
        Dim CreditsRemaining As Object
        Dim tiny As String
        Dim rsx As Object


        If NewPassword.Text = "" Then
            Me.Hide()
            Exit Sub

        End If

        'enter new profile credits via release code - ensure validity first, then look for a match to increment database by

        If Dir(ProgramPath & "\eppkz.dll") <> "" Then        'recorded profile release numbers exist

            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppkz.dll", OpenMode.Input)

            Flag = False

            On Error Resume Next 'ignore possible 'type mismatch' if erroneous data has been inserted

            newkey = Microsoft.VisualBasic.Left(NewPassword.Text, 6)
            offset = Val(Microsoft.VisualBasic.Right(NewPassword.Text, 1))
            newkey = newkey & Mid(NewPassword.Text, 7 + offset, 6)

            If CheckKeycode = "9999" Or NewPassword.Text = "9999999999999" Then
                MsgBox("STOP AND NOTE: Please quote (1) number of profiles remaining (2) password 'ABSOLUTE ZERO' to Brirolor Pty Ltd (admin@brirolor.example).")
                ProfRem = "0"
                MsgBox("Profiles remaining have been set to 0 by Brirolor.")
                ProfilesLabel.Text = ProfRem
                MainForm.NewProfileButton.Enabled = False

                Key = ProfRem & Key & Len(ProfRem)
                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Output)
                HoldKey = ""
                For x = 1 To Len(Key)
                    HoldKey = HoldKey & Chr(Asc(Mid(Key, x, 1)) + 80)  'scramble the data
                Next x
                PrintLine(ff, HoldKey)
                FileClose(ff)

                FileOpen(ff, ProgramPath & "\eppkz.dll", OpenMode.Append) 'open up reference file

                NewPass = NewPassword.Text 'add new data

                offset = Microsoft.VisualBasic.Right(NewPass, 1)
                NewProf = Mid(NewPass, 7, offset)
                NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)
                For x = 1 To Len(NewPass)
                    temp = temp + Chr(Asc(Mid(NewPass, x, 1)) + 80)  'scramble the data
                Next x
                PrintLine(ff, temp)
                FileClose(ff)
                temp = ""

                'destroy password stuff
                CheckKeycode = "9999"
                For x = 1 To Len(CheckKeycode)
                    admin = admin & Chr(Asc(Mid(CheckKeycode, x, 1)) + 80)  'scramble the data
                Next x
                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\epp.pin", OpenMode.Output)
                PrintLine(ff, admin)
                FileClose(ff)
                Me.Hide()
                Me.Show()
                Exit Sub

            End If


            If offset = 0 Or Len(newkey) < 12 Or newkey Like "*[!0-9]*" Then
                result = MsgBox("This is not a valid profile-release code.", 48, "Invalid Code")
                FileClose(ff)
                If MainForm.Visible = False Then
                    Call LoginForm.Show()
                    Exit Sub
                Else : Exit Sub
                End If
            End If
            On Error GoTo 0


            Do While Not EOF(ff)
                Input(ff, temp2) 'read release codes from the file and compare with current code
                'check for a match
                oldkey = ""
                For x = 1 To Len(temp2)
                    oldkey = oldkey + Chr(Asc(Mid(temp2, x, 1)) - 80) 'un scramble the readout
                Next x
                If oldkey = newkey Then
                    Flag = True
                End If
            Loop
            FileClose(ff)

        Else

            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
            Input(ff, HoldKey)
            Key = ""
            For x = 1 To Len(HoldKey)
                Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80) 'remove 'scrambling
            Next x
            FileClose(ff)

            offset = Microsoft.VisualBasic.Right(Key, 1)   'extract the current profile-remaining data
            CreditsRemaining = Microsoft.VisualBasic.Left(Key, offset)
            Key = Mid(Key, offset + 1, 10)

            NewPass = NewPassword.Text 'extract the number of new profiles from credit-code
            offset = Val(Microsoft.VisualBasic.Right(NewPass, 1))
            NewProf = Mid(NewPass, 7, offset)
            NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)
            If offset = 0 Or Len(NewPass) < 12 Or NewPass Like "*[!0-9]*" Then
                result = MsgBox("This is not a valid profile-release code.", 48, "Invalid Code")
                FileClose(ff)
                If MainForm.Visible = False Then
                    LoginForm.Show()
                    Exit Sub
                Else
                    Exit Sub
                End If
            End If

            Flag = False
            x = 1

            'compare positions 1, 3, 5, 7, 9, 11 with codes]
            Do
                tempp = Mid(NewPass, x, 1)
                temp1 = Mid(NewPass, x + 1, 1)
                If Val(tempp) = 0 OrElse Mid(Key, Val(tempp), 1) <> temp1 Then
                    Flag = True
                End If

                x = x + 2
            Loop Until x > 12

            If Flag = True Then
                result = MsgBox("This is not a valid pass-code.  Please contact Brirolor if you believe you are receiving this message in error.", 48, "Invalid Code")
                Exit Sub
            End If


            'PASSWORD HAS BEEN VERIFIED - BEGIN OPERATIONS (IF DATABASE EXISTS)

            ff = FreeFile()

            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
            Input(ff, HoldKey)
            Key = ""
            For x = 1 To Len(HoldKey)
                Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80)  'remove 'scrambling
            Next x
            FileClose(ff)
            'change inhouse counter to prevent theft
            offset = Microsoft.VisualBasic.Right(Key, 1)   'extract the current profile-remaining data
            CreditsRemaining = Microsoft.VisualBasic.Left(Key, offset)
            Key = Mid(Key, offset + 1, 10)
            NewPass = NewPassword.Text  'extract the number of new profiles from credit code
            offset = Microsoft.VisualBasic.Right(NewPass, 1)
            NewProf = Mid(NewPass, 7, offset)
            NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)
            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb")
            Querie = "SELECT DISTINCT FullName FROM Profiles"
            rsx = db.OpenRecordset(Querie)
            If rsx.RecordCount > 0 Then
                rsx.MoveLast()
            End If
            If rsx.RecordCount > Val(NewProf) Then
                result = MsgBox("Your first keycode must release as many or more profiles as currently exist in the database, since all profiles in the database will now generate accurate results.  You currently have " &
                                rsx.RecordCount & " profiles in the database and your code releases only " & NewProf &
                                " profiles.  You may opt to delete superfluous profiles and re-enter this code, or alternately you may contact brirolor again to obtain a new code.", 48, "Insufficient Credits Purchased")
                rsx.Close()
                db.Close()
                Exit Sub
            End If
            rsx.Close()
            Do
                tiny = InputBox("VERY IMPORTANT INFORMATION - PLEASE READ CAREFULLY" & vbCrLf & vbCrLf &
                                "Your demo profiles must now be assigned to the " &
                                "person who is going to be the Administrator of this program." & vbCrLf & vbCrLf &
                                "Enter an Administrator's login password in the space below." & vbCrLf & vbCrLf &
                                "Next time you login, you will need to enter this login password so be sure to remember it." & vbCrLf & vbCrLf &
                                "Only this administrator can create new users and purchase additional profiles" & vbCrLf & vbCrLf &
                                "Please choose a new administrator's login password")
                If Trim(tiny) = "" Then
                    result = MsgBox("This transaction has been cancelled and the program will continue to operate in 'DEMO' mode.  The profile release code is still valid and may be used in the future to register your program.", 64, "Continuing in DEMO mode")
                    Exit Sub
                End If
            Loop Until LCase(tiny) <> "demo"
            PasswordMatch = False
            ff = FreeFile()
            If Dir(ProgramPath & "\epp.pwd") <> "" Then
                FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Input)
                Do
                    Input(ff, walk_pass)
                    If tiny = walk_pass Then
                        PasswordMatch = True
                    End If
                Loop Until EOF(ff)
            End If
            FileClose(ff)

            If PasswordMatch = False Then
                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Append)
                PrintLine(ff, tiny)
                FileClose(ff)
            End If
            Password = tiny
            Querie = "SELECT * FROM Profiles"
            rsx = db.OpenRecordset(Querie)
            If rsx.RecordCount > 0 Then
                rsx.MoveFirst()
                Do
                    rsx.Edit()
                    rsx("password") = tiny
                    rsx.Update()
                    rsx.MoveNext()

                Loop Until rsx.EOF

            End If
            rsx.Close()
            Querie = "SELECT DISTINCT fullname FROM Profiles"
            rsx = db.OpenRecordset(Querie)

            CreditsRemaining = CStr(Val(NewProf) - rsx.RecordCount)
            If CreditsRemaining <= "0" Then
                MainForm.NewProfileButton.Enabled = False

            Else
                MainForm.NewProfileButton.Enabled = True

            End If
            rsx.Close()
            db.Close()
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Output)
            Key = CreditsRemaining & Key & Len(CreditsRemaining)
            HoldKey = ""
            For x = 1 To Len(Key)
                HoldKey = HoldKey & Chr(Asc(Mid(Key, x, 1)) + 80)  'scramble the data
            Next x
            PrintLine(ff, HoldKey)
            FileClose(ff)

            FileOpen(ff, ProgramPath & "\eppkz.dll", OpenMode.Append) 'open up reference file

            NewPass = NewPassword.Text 'add new data

            offset = Microsoft.VisualBasic.Right(NewPass, 1)
            NewProf = Mid(NewPass, 7, offset)
            NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)
            For x = 1 To Len(NewPass)
                temp = temp + Chr(Asc(Mid(NewPass, x, 1)) + 80) 'scramble the data
            Next x
            PrintLine(ff, temp)
            FileClose(ff)
            result = MsgBox(NewProf & " profiles have been added to your account", 64, "Profile Credits Added")
            Me.Close()
            MainStartup()

            FileClose(ff)
            Exit Sub
        End If

        If Flag = True Then
            result = MsgBox("This is not a valid key.  Please contact Brirolor for a valid key", 48, "Invalid Key")
            Exit Sub
        Else

            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
            Input(ff, HoldKey)
            If HoldKey = "9999999999999" Then
                CreditsRemaining = "0"
                result = MsgBox("Profiles remaining have been set to 0 by Brirolor.", 48, "Invalid Code")
                ProfilesLabel.Text = CreditsRemaining
                FileClose(ff)
                MainForm.NewProfileButton.Enabled = False
                Exit Sub
            End If
            Key = ""
            For x = 1 To Len(HoldKey)
                Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80) 'remove 'scrambling
            Next x
            FileClose(ff)

            offset = Microsoft.VisualBasic.Right(Key, 1) 'extract the current profile-remaining data
            CreditsRemaining = Microsoft.VisualBasic.Left(Key, offset)
            Key = Mid(Key, offset + 1, 10)

            NewPass = NewPassword.Text  'extract the number of new profiles from credit code
            offset = Microsoft.VisualBasic.Right(NewPass, 1)
            NewProf = Mid(NewPass, 7, offset)
            NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)

            Flag = False
            x = 1

            'compare positions 1, 3, 5, 7, 9, 11 with codes]
            Do
                tempp = Mid(NewPass, x, 1)
                temp1 = Mid(NewPass, x + 1, 1)
                If Val(tempp) = 0 OrElse Mid(Key, Val(tempp), 1) <> temp1 Then
                    Flag = True
                End If

                x = x + 2
            Loop Until x > 12

            If Flag = True Then
                result = MsgBox("This is not a valid key-code.  Please contact Brirolor if you believe you are receiving this message in error.", 48, "Invalid Code")
                Exit Sub
            Else

                'PASSWORD HAS BEEN VERIFIED - BEGIN OPERATIONS (IF DATABASE EXISTS)

                'change inhouse counter to prevent theft

                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Input)
                Input(ff, HoldKey)
                Key = ""
                For x = 1 To Len(HoldKey)
                    Key = Key & Chr(Asc(Mid(HoldKey, x, 1)) - 80)  'remove 'scrambling
                Next x
                FileClose(ff)
                'change inhouse counter to prevent theft
                offset = Microsoft.VisualBasic.Right(Key, 1)   'extract the current profile-remaining data
                CreditsRemaining = Microsoft.VisualBasic.Left(Key, offset)
                Key = Mid(Key, offset + 1, 10)

                CreditsRemaining = CStr(Val(CreditsRemaining) + Val(NewProf))
                If CreditsRemaining = "0" Then
                    MainForm.NewProfileButton.Enabled = False
                Else
                    MainForm.NewProfileButton.Enabled = True
                End If

                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Output)
                Key = CreditsRemaining & Key & Len(CreditsRemaining)
                HoldKey = ""

                For x = 1 To Len(Key)
                    HoldKey = HoldKey & Chr(Asc(Mid(Key, x, 1)) + 80)  'scramble the data
                Next x
                PrintLine(ff, HoldKey)
                FileClose(ff)

                Key = ""
                FileOpen(ff, ProgramPath & "\eppkz.dll", OpenMode.Append) 'open up reference file
                NewPass = NewPassword.Text 'add new data
                offset = Microsoft.VisualBasic.Right(NewPass, 1)
                NewProf = Mid(NewPass, 7, offset)
                NewPass = Microsoft.VisualBasic.Left(NewPass, 6) & Mid(NewPass, 7 + offset, 6)

                For x = 1 To Len(NewPass)
                    Key = Key & Chr(Asc(Mid(NewPass, x, 1)) + 80) 'scramble the data
                Next x
                PrintLine(ff, Key)
                FileClose(ff)
                result = MsgBox(NewProf & " profiles have been added to your account", 64, "New Profile Credits Added")
                Me.Close()

            End If
        End If

    End Sub

    Public Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles [Update].Click
        Dim temp, NewCode As String
        Dim x As Integer


        Do
            If newpin = "" Then newpin = InputBox("DO NOT CHANGE THIS NUMBER unless instructed by Brirolor as this is your authorization to purchase profile-credits over the web.  ",
                                                    "Update PIN")
            If newpin = "" Then Exit Sub
            If newpin = "****" Then Exit Sub
            If Len(newpin) <> 4 Or newpin Like "*[!0-9]*" Then
                result = MsgBox("This is not a valid code!  Please enter the supplied valid 4-digit code, or cancel", vbOKCancel)
                If result <> 1 Then Exit Sub
                newpin = ""
            Else
                Exit Do
            End If
        Loop

        NewCode = newpin
        newpin = ""
        For x = 1 To Len(NewCode)
            temp = temp & Chr(Asc(Mid(NewCode, x, 1)) + 80)  'scramble the data
        Next x

        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\epp.pin", OpenMode.Output)
        PrintLine(ff, temp)
        FileClose(ff)

        result = MsgBox("PIN number updated!", vbOKOnly, "PIN updated")
        Me.Refresh()
        Call ExtractKeyData()
        Me.Activate()

    End Sub

    Private Sub Label4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.Click
        InternetOrder.Show()
    End Sub

    Private Sub Label7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label7.Click
        Dim hwnd As Integer
        Dim value As Integer

        hwnd = Me.Handle.ToInt32
        value = ShellExecute(hwnd, "open", "mailto:sales@brirolor.example", "", "C:\", 1)

    End Sub
End Class

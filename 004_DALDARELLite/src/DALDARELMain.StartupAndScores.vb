' Handles session startup, scoring, ranking and report output for a questionnaire, all through
' module-level state. MainStartup looks up the current Password in LSP_Lite.mdb, reads or stores
' its expl_mat value, and fills MainForm.ClientData from the Users table. The Calculate*Score
' functions total answers per style and the Calc*Norm wrappers normalise those totals.
' OrderPreference reads four norm variables, so they must be set before it runs; it sorts them
' into the shared Preference, PrefScore, Preferword and range arrays. Send and SendOriginal write
' report text, and footer finishes the RTF output and shows it, so it has to come last.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module DALDARELMain

    ''' <summary>
    ''' Ends a report: the closing lines go through Send, then the RTF output is finished, loaded
    ''' into Form2.Out2 and deleted.
    ''' </summary>
    Sub footer()
        Send("<br>")

        Send("<br>")

        Send("<br>")

        Send("<b>")
        Send("Availability of system")

        Send("<br>")
        Send("<br>")
        Send("<br>")
        Send("The Learning Styles Software is available from Brirolor, ")

        Send("<br>")
        Send("e-mail: admin@styles-publisher.example.  ")

        Send("<br>")
        Send("<br>")
        Send("The text was written by Dr. Alex Morgan.  This Windows 95/98/2000/NT/XP/Vista software is (c) Alex Morgan.  ")

        Send("<br>")
        Send("<br>")
        Send("The text of this report, the questions, and this program is copyright Alex Morgan, 2003.  ")

        Send("<br><br>")
        Send("<br>Learning Styles Profiler version (LSP-III V11.02)<br>")
        Send("<br>For full set of terms and conditions, please see the <a href = 'http://www.styles-publisher.example/terms&conditions.asp' alt=""Terms and Conditions"">Brirolor website</a></h6>")
        Send("<br>This Program is copyright  &copy;2005<br>")
        Send("<br>The Learning Styles Profiler is marketed by <a href = 'http://www.styles-publisher.example' alt=""goto homepage"">Brirolor.</a></p>")
        Send("")
        Send("<br>")

        ' The closing brace ends the RTF group; the handle must be closed before LoadFile so the
        ' file on disk is complete when it is read back.
        PrintLine(ff, "\par }")

        FileClose(ff)
        Form2.Out2.LoadFile(ProgramPath & "/" & "testoutput.rtf")
        ' The file is removed only after LoadFile, because the control reads its contents from
        ' disk.
        Kill(ProgramPath & "/" & "testoutput.rtf")
    End Sub

    ''' <summary>
    ''' Yes starts a new user with the password typed on LoginForm. No sets nonauthentic and leaves
    ''' Password as it was.
    ''' </summary>
    Sub NonAuthenticatedUser()
        result = MsgBox("This user does not currently exist - Do you wish to start this session as a new user?", MsgBoxStyle.YesNo, "User Not Recognized")

        If result = MsgBoxResult.Yes Then
            nonauthentic = False

            Password = LoginForm.PasswordText.Text
        Else
            nonauthentic = True

        End If

    End Sub





    ''' <summary>
    ''' Slots 1 to 4 each pair a code, a norm score and a label. Slot 0 is only swap space for the
    ''' sort below, so its starting values never reach the result.
    ''' </summary>
    Sub OrderPreference()
        Preference(1) = "GOA"
        PrefScore(1) = GOAlNorm
        Preferword(1) = "Goal Oriented Achiever"
        Preference(2) = "DLA"
        PrefScore(2) = PragmatistNorm
        Preferword(2) = "Deep Learning Achiever"
        Preference(3) = "EIA"
        PrefScore(3) = TheoristNorm
        Preferword(3) = "Emotionally Intelligent Achiever"
        Preference(4) = "CA"
        PrefScore(4) = ReflectorNorm
        Preferword(4) = "Conscientious Achiever"
        Preference(0) = "HOLD"
        PrefScore(0) = 0
        range(1) = "bottom"

        ' Bands are set by strict comparisons: 65 gives top, 64 or 36 give middle, 35 or less
        ' keeps bottom. The same cut-offs repeat for each slot.
        If (GOAlNorm > 64) Then
            range(1) = "top"
        Else
            If (GOAlNorm > 35) Then
                range(1) = "middle"
            End If
        End If

        range(2) = "bottom"

        If (PragmatistNorm > 64) Then
            range(2) = "top"
        Else

            If (PragmatistNorm > 35) Then
                range(2) = "middle"
            End If
        End If

        range(3) = "bottom"

        If (TheoristNorm > 64) Then
            range(3) = "top"
        Else
            If (TheoristNorm > 35) Then
                range(3) = "middle"
            End If
        End If

        range(4) = "bottom"

        If (ReflectorNorm > 64) Then
            range(4) = "top"
        Else
            If (ReflectorNorm > 35) Then
                range(4) = "middle"
            End If
        End If

        ' Bubble sort into descending score order. errorflag records that a swap happened, so
        ' passes repeat until one full pass makes none.
        Do
            errorflag = False

            For x = 1 To 3

                ' Strict > leaves equal scores in their starting order. Scores 40, 70, 50, 70
                ' become 70 (DLA), 70 (CA), 50 (EIA), 40 (GOA) after three passes, with DLA still
                ' ahead of CA.
                If (PrefScore(x + 1) > PrefScore(x)) Then

                    errorflag = True
                    PrefScore(0) = PrefScore(x)
                    Preference(0) = Preference(x)
                    Preferword(0) = Preferword(x)
                    range(0) = range(x)
                    PrefScore(x) = PrefScore(x + 1)
                    Preference(x) = Preference(x + 1)
                    Preferword(x) = Preferword(x + 1)
                    range(x) = range(x + 1)
                    PrefScore(x + 1) = PrefScore(0)
                    Preference(x + 1) = Preference(0)
                    Preferword(x + 1) = Preferword(0)
                    range(x + 1) = range(0)
                End If
            Next x
        Loop Until (errorflag = False)
    End Sub

    ''' <summary>
    ''' Writes one line to file number 1, so its text does not go to the RTF handle that
    ''' SendOriginal and footer use.
    ''' </summary>
    Sub Send(ByRef inp As String)
        PrintLine(1, inp)

    End Sub

    ''' <summary>
    ''' Maps a few HTML tags onto RTF. Open tags switch on italic, bold or underline with Print, so
    ''' no newline is written and the text that follows stays on the same line.
    ''' </summary>
    Sub SendOriginal(ByRef inp As String)
        If inp = "<i>" Then
            Print(ff, "\plain\f2\fs20\i ")

        Else
            If inp = "</i>" Then
                ' Every closing tag emits the same \plain reset, which clears all character
                ' formatting, not just the style that tag opened.
                Print(ff, "\plain\f2\fs20\ ")
            Else
                If inp = "<b>" Then
                    Print(ff, "\plain\f2\fs20\b ")
                Else
                    If inp = "</b>" Then
                        Print(ff, "\plain\f2\fs20\ ")
                    Else
                        If inp = "<u>" Then
                            Print(ff, "\plain\f2\fs20\ul ")

                        Else
                            If inp = "</u>" Then

                                Print(ff, "\plain\f2\fs20\ ")
                            Else
                                ' The LCase test also catches "<BR>", and a break becomes an empty
                                ' RTF line.
                                If (inp = "<br>" Or LCase(inp) = "<br>") Then

                                    PrintLine(ff, "")
                                Else
                                    ' Any other string, HTML tags included, is written as it
                                    ' stands, followed by a newline.
                                    PrintLine(ff, inp)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Password must already hold the session password, because both queries below filter on it.
    ''' </summary>
    Public Sub MainStartup()
        KeyDisplay.Close()
        MainForm.Show()


        LoginForm.TestAdministrator()

        db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\" & "LSP_Lite.mdb")
        ' Single quotes are doubled so the password stays inside the SQL string literal: O'Neil
        ' becomes O''Neil.
        Querie = "SELECT * FROM Passwords WHERE " & "Password = '" & Replace(Password, "'", "''") & "' "

        rs = db.OpenRecordset(Querie)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' Each record overwrites expl_mat, so the last matching row wins.
            Do

                expl_mat = rs.Fields("expl_mat").Value
                rs.MoveNext()
            Loop Until rs.EOF
        Else
            ' A password's first start makes its row, with the norm group in use; Options updates it.
            rs.AddNew()
            rs.Fields("Password").Value = Password
            rs.Fields("expl_mat").Value = expl_mat
            rs.Update()
        End If

        rs.Close()

        db.Close()

        db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\" & "LSP_Lite.mdb")

        ' Hidden users are left out, and the list is ordered by Lastname.
        Querie = "SELECT * FROM Users WHERE " & "Password = '" & Replace(Password, "'", "''") & "' and hidden = false " & "ORDER BY Lastname"
        rs = db.OpenRecordset(Querie)
        MainForm.ClientData.Items.Clear()
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
        End If
        'Empty the drop down box on the main form ready to hold names of clients associated with the user (the admin user may potentially have thousands) - or else the list extends indefinitely.

        MainForm.ClientData.Items.Add("none")
        Do While rs.EOF = False
            If rs.RecordCount = 0 Then Exit Do
            ' Each entry reads "FullName; Replyto".
            newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
            ' Every "=" is replaced in place by a single quote, one per pass, until none remain:
            ' "a=b=c" becomes "a'b'c".
            Do While (InStr(1, newitem, "=") <> 0)

                a = InStr(1, newitem, "=")
                If a > 0 Then

                    Mid(newitem, CInt(a), 1) = "'"

                End If

            Loop




            MainForm.ClientData.Items.Add(newitem)

            rs.MoveNext()

        Loop
        rs.Close()
        ' Item 0 is always the "none" entry added before the loop, so the selection starts on
        ' "none" even when users were found.
        MainForm.ClientData.Text = VB6.GetItemString(MainForm.ClientData, 0)

        db.Close()

    End Sub

    ''' <summary>
    ''' Each Calc*Norm function only passes its raw total to the matching Normalize function and
    ''' returns that result.
    ''' </summary>
    Function CalcActivistNorm(ByRef ActivistScore As Short) As Short

        CalcActivistNorm = Normalizeactivist(ActivistScore)

    End Function

    Function CalcPragmatistNorm(ByRef PragmatistScore As Short) As Short

        CalcPragmatistNorm = Normalizepragmatist(PragmatistScore)

    End Function
    Function CalcReflectorNorm(ByRef ReflectorScore As Short) As Short

        CalcReflectorNorm = Normalizereflector(ReflectorScore)

    End Function
    Function CalcGOANorm(ByRef GOAScore As Short) As Short


        CalcGOANorm = NormalizeGoal(GOAScore)

    End Function
    Function CalcTheoristNorm(ByRef TheoristScore As Short) As Short


        CalcTheoristNorm = Normalizetheorist(TheoristScore)

    End Function
    ''' <summary>
    ''' Answers are kept zero-based in ClientAnswer, and question numbers run from 1 to 75, so
    ''' question x is read from index x - 1.
    ''' </summary>
    Function CalculateActivistScore() As Short

        Dim ActivistScore As Short

        ActivistScore = 0
        For x = 1 To 75
            For Y = 1 To 15
                ' A question adds its answer once for each time it appears among the 15 listed
                ' numbers.
                If (activistQuestion(Y) = x) Then

                    ActivistScore = CShort(ActivistScore + ClientAnswer(x - 1))
                    Qn(x) = ClientAnswer(x - 1)
                End If
            Next Y
        Next x
        CalculateActivistScore = CShort(ActivistScore)
    End Function
    Function CalculatePragmatistScore() As Short
        Dim PragmatistScore As Short

        PragmatistScore = 0
        For x = 1 To 75
            For Y = 1 To 15
                If (pragmatistQuestion(Y) = x) Then

                    PragmatistScore = CShort(PragmatistScore + ClientAnswer(x - 1))
                    Qn(x) = ClientAnswer(x - 1)
                End If
            Next Y
        Next x
        CalculatePragmatistScore = CShort(PragmatistScore)
    End Function
    Function CalculateReflectorScore() As Short
        Dim ReflectorScore As Short

        ReflectorScore = 0
        For x = 1 To 75
            For Y = 1 To 15
                If (reflectorQuestion(Y) = x) Then

                    ReflectorScore = CShort(ReflectorScore + ClientAnswer(x - 1))
                    Qn(x) = ClientAnswer(x - 1)
                End If
            Next Y
        Next x
        CalculateReflectorScore = CShort(ReflectorScore)
    End Function
    ''' <summary>
    ''' Scores the theorist questions in reverse, unlike the other Calculate*Score functions.
    ''' </summary>
    Function CalculateTheoristScore() As Short

        Dim TheoristScore As Short

        TheoristScore = 0

        For x = 1 To 75
            For Y = 1 To 15
                If (theoristQuestion(Y) = x) Then

                    TheoristScore = CShort(TheoristScore + ClientAnswer(x - 1))
                    ' Each stored answer is flipped as 2 minus the answer, matching the reversal
                    ' of the total below.
                    Qn(x) = 2 - ClientAnswer(x - 1)
                End If
            Next Y
        Next x
        ' 30 is 15 items times 2, so 30 minus the raw sum equals the sum of the flipped answers. A
        ' raw sum of 12 gives 18.
        TheoristScore = 30 - TheoristScore
        CalculateTheoristScore = CShort(TheoristScore)
    End Function

    Function CalculateGOAScore() As Short
        Dim GOAScore As Short
        GOAScore = 0
        For x = 1 To 75
            For Y = 1 To 15
                If (GoalQuestion(Y) = x) Then

                    GOAScore = CShort(GOAScore + ClientAnswer(x - 1))
                    Qn(x) = ClientAnswer(x - 1)
                End If
            Next Y
        Next x
        CalculateGOAScore = CShort(GOAScore)

    End Function
    ''' <summary>
    ''' Writes the closing statement and the terms footer as raw HTML through Send, so none of these
    ''' tags go through the RTF mapping in SendOriginal.
    ''' </summary>
    Sub closingstatement()

        Send("<p></p>")
        Send("<div id='reportData'>")
        Send("</div>")
        Send("<strong><h3><font size = 2>Closing Statement</h3></strong>")
        Send("<p>")
        Send("<p><font size = 2>")
        Send("<p><font size =2>The five learning styles reflect different parts of the process of learning but are inter-connected. Each style leads to a particular type of activity which can, on rare occasions, appear to be similar. Be sure therefore to read the text carefully because otherwise subtleties can be missed! Moreover, all answers to the questions reflect a style of learning of one sort or another, which may be adaptive to some environments. Be sure therefore to keep results in perspective and be prepared to seek expert assistance should you need it.")
        Send("</p>")
        Send("<p>")
        Send("The authors of the questionnaire and of this report writer have made every effort to make their work as accurate as possible. However the authors, distributors and publishers can take no responsibility for the accuracy of this report nor any use of the report. Sole liability for over-interpretation and incorrect use of this report and questionnaire lie with the user of this product.")
        Send("</p></font>")

        Send("<br /><br /><br /><br /><br /><br /><br /><br /><hr/>")
        Send("<h6>Learning Styles Profiler version (LSP-III V11.02)</h6>")
        Send("<h6>For full set of terms and conditions, please see the <a href = 'http://www.styles-publisher.example/terms&conditions.asp' alt=""Terms and Conditions"">Brirolor website</a></h6>")
        Send("<h6>This Program is copyright  &copy;2005</h6><br />")
        Send("<p>The Learning Styles Profiler is marketed by <a href = 'http://www.styles-publisher.example' alt=""goto homepage"">Brirolor.</a></p>")
        Send("</div>")
        Send("</div>")
        Send("<br>")

    End Sub
End Module

' Builds a team learning-style report as report.html in the program folder and then opens it in
' the shell's default handler or in Form2. TReport first turns the profile record into score
' flags, gender wording and a trait order. It then calls SetGlobal to copy its arguments into
' module globals and writes the HTML header and score table to file number 1. RT then picks the
' sections that follow: 0 interaction, 1 develop, 2 react, 3 all three. File 1 stays open across
' every section routine and is closed only after RTFTDisc, so nothing may close or reuse that file
' number in between.
Imports Microsoft.VisualBasic.Compatibility

Module modTeamReport
    ''' <summary>
    ''' Copies each argument into its G-prefixed global and raises setg; setg goes back to False
    ''' only after TReport closes the file. It always returns 1, and TReport keeps that only in the
    ''' Object variable i.
    ''' </summary>
    Public Function SetGlobal(ByRef RT As Short, ByRef CPN As String, ByRef CWN As String, ByRef NPR As modProfileManager.NewProfileRecord, ByRef Tn As modGraph.TNmType) As Short
        GRT = RT
        GCPN = CPN
        GCWN = CWN
        GNPR = NPR
        GTn = Tn
        setg = True
        Return 1
    End Function

    Public Sub TReport(ByRef RT As Short, ByRef CPN As String, ByRef CWN As String, ByRef NPR As modProfileManager.NewProfileRecord, ByRef Tn As modGraph.TNmType)
        Dim KT As String
        Dim Gen As modNewReport.GenType
        Dim i As Object
        Dim LData As Short
        Dim Pri As modNewReport.PriType
        Dim Intro As String
        Dim Rs As DAO.Recordset
        Dim mysql As String
        Dim Scr As modNewReport.ScrType
        Dim KG As Object
        Dim ProgVal As Short

        LData = -1
        ' Scr's Lo flag later chooses between the short low-score path and the full sections. HiRT
        ' adds the RTFHiRT paragraph, and Hi suppresses the react paragraphs.
        Scr = SpecialCond(NPR.NmScore)
        Gen = SetGenderStr(NPR.PMale)

        ' Pri.TStr later picks how many develop and react paragraphs are written, and Pri.iTOdr
        ' supplies the trait index for each one.
        Pri = GetPrefPTrait(NPR.NmScore)

        GetAdj(NPR)

        candidateactive = "true"

        ' A RegAlloc of -1 is handled as demo mode: this message appears before any file is
        ' written, and a demo notice row is added to the score table further down.
        If gSuperRec.RegAlloc = -1 Then
            MsgBox("Team reports provide information about how a person works with other members of a team." & Chr(13) & "Team reports work best with three plus people in a team.")
        End If

        ' The globals are filled before any section routine runs, and setg stays True until after
        ' the file is closed.
        i = SetGlobal(RT, CPN, CWN, NPR, Tn)

        ' Reads Display_Options from the first row of UserTable into bBrowser, which decides at
        ' the end how the report is shown. The database is closed again straight away, and an
        ' empty UserTable leaves no current record to read.
        Call WaitToOpenDB(1)
        mysql = "select Display_Options from UserTable  ;"
        Rs = LSSDB.OpenRecordset(mysql)
        bBrowser = Rs.Fields("Display_Options").Value
        LSSDB.Close()

        ProgramPath = My.Application.Info.DirectoryPath

        temp1 = Replace(ProgramPath, "\", "/")
        temp1 = Replace(temp1, " ", "%20")
        temp1 = "file://localhost/" + temp1

        Age = CStr(NPR.PAge)

        ' A PMale of -1 selects the female pronoun set; every other value, including 0, selects
        ' the male set.
        If NPR.PMale = -1 Then
            Sex = "Female"
            HSU = "She"
            HSL = "she"
            HHL = "her"
            HsHrU = "Her"
            HsHrL = "her"
            HHS = "herself"
        Else
            Sex = "Male"
            HSU = "He"
            HSL = "he"
            HHL = "him"
            HsHrL = "his"
            HsHrU = "His"
            HHS = "himself"
        End If

        PragmatistScore = NPR.PScore(3)
        ActivistScore = NPR.PScore(0)
        TheoristScore = NPR.PScore(2)
        ReflectorScore = NPR.PScore(1)
        GOAScore = NPR.PScore(4)

        PragmatistNorm = NPR.NmScore(3)
        ActivistNorm = NPR.NmScore(0)
        TheoristNorm = NPR.NmScore(2)
        ReflectorNorm = NPR.NmScore(1)
        GOAlNorm = NPR.NmScore(4)
        Fname = NPR.PFirstName

        ' OpenMode.Output replaces any existing report.html, so each run overwrites the previous
        ' report.
        FileOpen(1, ProgramPath & "\report.html", OpenMode.Output)
        PrintLine(1, "<html><head><title>Candidate Report of Learning Styles Profiler</title>")
        PrintLine(1, "<style type='text/css' media='print'>")
        PrintLine(1, "@import url('" + temp1 + "/css/print.css');")
        PrintLine(1, "</style>")
        PrintLine(1, "<style type='text/css' media='screen'>")
        PrintLine(1, "@import url('" + temp1 + "/css/default.css');")
        PrintLine(1, "</style>")
        PrintLine(1, "<style type='text/css' media='screen'>      @import url('" + temp1 + "/css/default.css');</style>")
        PrintLine(1, "<script language='JavaScript'>")
        PrintLine(1, "var isReady = false;")
        PrintLine(1, "function doSaveAs(){")


        PrintLine(1, "if (document.execCommand){")
        PrintLine(1, "if (isReady){document.execCommand('SaveAs');}")

        PrintLine(1, "}else{")
        PrintLine(1, "alert('Feature available only in Internet Exlorer 4.0 and later.');")
        PrintLine(1, "}")
        PrintLine(1, "}")
        PrintLine(1, "</script>")

        PrintLine(1, "<script>")
        PrintLine(1, "function printWindow(){")
        PrintLine(1, "bV = parseInt(navigator.appVersion)")
        PrintLine(1, "if (bV >= 4) window.print()")
        PrintLine(1, "}")
        PrintLine(1, "</script>")
        PrintLine(1, "</head>")


        PrintLine(1, "<body>")

        PrintLine(1, "<body onload='isReady=true'>")
        PrintLine(1, "<div id='date'><script type='Text/Javascript'>")
        PrintLine(1, "var theDate=new Date();")
        PrintLine(1, "document.writeln('<p id=""; theDate; "">' + theDate.toLocaleString() + '</p>');")

        PrintLine(1, "</script></div>")
        PrintLine(1, "</h1><p id='person'><strong>")

        PrintLine(1, "</strong></p></div>")
        PrintLine(1, "<div id='info'>")
        PrintLine(1, "<div>")
        PrintLine(1, "<h2><font size =2>Assessment of Functional And Dysfunctional Self-Development Learning")
        PrintLine(1, "<br>Using The Learning Styles Profiler (LSP-iii) </h2>")
        PrintLine(1, "<p><font size =2></p>")
        PrintLine(1, "</div>")
        PrintLine(1, "<div id='reportData'>")
        PrintLine(1, "</div>")

        PrintLine(1, "<table id='reporttable'>")

        ' Each row pairs a personal field with one trait's raw score and percentile, in index
        ' order 0, 4, 2, 1, 3.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Name:</h3></td><td  class=""rightColumn"">" & NPR.PFirstName & " " & NPR.PLastName & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3><font size =2>Sensation seeker:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")

        PrintLine(1, "Score " & Str(NPR.PScore(0)))
        ' Suffix rule: a last digit of 1, 2 or 3 gives st, nd or rd, and 10 to 20 is forced back
        ' to th. So 42 gives "nd", 12 gives "th" and 100 gives "th". Str adds a leading space for
        ' positive numbers, so the text reads "( 42nd percentile)".
        KT = "th"
        If Right(CStr(NPR.NmScore(0)), 1) = "1" Then KT = "st"
        If Right(CStr(NPR.NmScore(0)), 1) = "2" Then KT = "nd"
        If Right(CStr(NPR.NmScore(0)), 1) = "3" Then KT = "rd"
        If NPR.NmScore(0) >= 10 And NPR.NmScore(0) <= 20 Then KT = "th"
        PrintLine(1, "<strong>(" & Str(NPR.NmScore(0)) & KT & " percentile) </strong>")

        PrintLine(1, "</td></tr>")
        ' Today is the date of generation, so the Test Date shown is when the report is produced,
        ' not a date stored with the profile.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Test Date:</h3></td><td class=""rightColumn"">" & VB6.Format(Today, "dddd, mmm d, yyyy") & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3><font size =2>Goal Oriented Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")

        PrintLine(1, "Score " & Str(NPR.PScore(4)))
        KT = "th"
        If Right(CStr(NPR.NmScore(4)), 1) = "1" Then KT = "st"
        If Right(CStr(NPR.NmScore(4)), 1) = "2" Then KT = "nd"
        If Right(CStr(NPR.NmScore(4)), 1) = "3" Then KT = "rd"
        If NPR.NmScore(4) >= 10 And NPR.NmScore(4) <= 20 Then KT = "th"
        PrintLine(1, "<strong>(" & Str(NPR.NmScore(4)) & KT & " percentile) </strong>")

        PrintLine(1, "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Sex:</h3></td><td class=""rightColumn"">" & Sex & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3><font size =2>Emotionally Intelligent Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")

        PrintLine(1, "Score " & Str(NPR.PScore(2)))
        KT = "th"
        If Right(CStr(NPR.NmScore(2)), 1) = "1" Then KT = "st"
        If Right(CStr(NPR.NmScore(2)), 1) = "2" Then KT = "nd"
        If Right(CStr(NPR.NmScore(2)), 1) = "3" Then KT = "rd"
        If NPR.NmScore(2) >= 10 And NPR.NmScore(2) <= 20 Then KT = "th"
        PrintLine(1, "<strong>(" & Str(NPR.NmScore(2)) & KT & " percentile) </strong>")

        PrintLine(1, "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Age:</h3></td><td class=""rightColumn"">" & CStr(NPR.PAge) & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3><font size =2>Conscientious Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")

        PrintLine(1, "Score " & Str(NPR.PScore(1)))
        KT = "th"
        If Right(CStr(NPR.NmScore(1)), 1) = "1" Then KT = "st"
        If Right(CStr(NPR.NmScore(1)), 1) = "2" Then KT = "nd"
        If Right(CStr(NPR.NmScore(1)), 1) = "3" Then KT = "rd"
        If NPR.NmScore(1) >= 10 And NPR.NmScore(1) <= 20 Then KT = "th"
        PrintLine(1, "<strong>(" & Str(NPR.NmScore(1)) & KT & " percentile) </strong>")

        PrintLine(1, "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Norm</h3></td><td class=""rightColumn"">" & NPR.INorm & "</td>")

        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3><font size =2>Deep Learning Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")

        PrintLine(1, "Score " & Str(NPR.PScore(3)))
        KT = "th"
        If Right(CStr(NPR.NmScore(3)), 1) = "1" Then KT = "st"
        If Right(CStr(NPR.NmScore(3)), 1) = "2" Then KT = "nd"
        If Right(CStr(NPR.NmScore(3)), 1) = "3" Then KT = "rd"
        If NPR.NmScore(3) >= 10 And NPR.NmScore(3) <= 20 Then KT = "th"
        PrintLine(1, "<strong>(" & Str(NPR.NmScore(3)) & KT & " percentile) </strong>")

        PrintLine(1, "<br><font size = -3>A percentile is % of people who get the same score or less</font>")
        PrintLine(1, "</td></tr>")

        Dim LAlloc As Short
        LAlloc = gSuperRec.RegAlloc
        ' Demo notice row; it is written only when RegAlloc is -1, matching the message box above.
        If LAlloc = -1 Then
            PrintLine(1, "<td><tr>")
            PrintLine(1, "This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.  ")
            PrintLine(1, "</td></tr>")
        End If
        PrintLine(1, "</table>")
        PrintLine(1, "<div id='reportData'>")
        PrintLine(1, "<a href='javascript:doSaveAs()'>")

        PrintLine(1, "<p><font size =2>Save       </a>")
        PrintLine(1, "<a href='javascript:printWindow()'>Print </p></a>")
        PrintLine(1, "<p><font size =2></p><p></p>")

        ' part starts at 1 and is raised once more when the interaction section runs.
        part = 1

        Call RTFTHeader(CWN)


        ' When Scr.Lo is set, all RT-specific sections are skipped and only the low-score
        ' introduction and RTFFalseQ4 are written before the disclaimer.
        If Not Scr.Lo Then

            Call RTFTIntro123(NPR)

            ' new interaction paragraph
            If RT = 0 Or RT = 3 Then
                Call RTFTIntro1(NPR, Gen)
                ' The extra RTFHiAP paragraph needs both NmScore(1) and NmScore(0) strictly above
                ' 60; a value of exactly 60 does not qualify.
                If NPR.NmScore(1) > 60 And NPR.NmScore(0) > 60 Then
                    Call RTFHiAP(NPR, Gen)
                End If
                If Scr.HiRT Then
                    Call RTFHiRT(NPR, Gen)
                End If
                part = part + 1
                Call SetGenderStr(GNPR.PMale)
                Call modPReport.Getactivist1()

                All_Top = False
                If PragmatistNorm >= 64 And GOAlNorm >= 64 And ReflectorNorm >= 64 And TheoristNorm >= 64 Then
                    All_Top = True
                End If
                Call OrderPreference()
                HighRefectorActivist = False

                ' The simple case needs every consecutive gap in PrefScore(1..4) to exceed 15. For
                ' example, 90, 70, 50, 30 gives gaps of 20, 20 and 20, so SimpleTeamCase is
                ' called.
                If ((PrefScore(1) - PrefScore(2)) > 15) And ((PrefScore(2) - PrefScore(3)) > 15) And ((PrefScore(3) - PrefScore(4)) > 15) Then

                    ' Maps each preference code to its display words, which carry a leading space;
                    ' a code not listed leaves that Preferword entry unchanged.
                    For KG = 1 To 4
                        If Preference(CInt(KG)) = "GOA" Then Preferword(CInt(KG)) = " Goal Oriented Achiever"
                        If Preference(CInt(KG)) = "EIA" Then Preferword(CInt(KG)) = " Emotionally Intelligent Achiever"
                        If Preference(CInt(KG)) = "CA" Then Preferword(CInt(KG)) = " Conscientious Achiever"
                        If Preference(CInt(KG)) = "DLA" Then Preferword(CInt(KG)) = " Deep Learning Achiever"
                    Next KG

                    Call SimpleTeamCase()

                Else
                    For KG = 1 To 4
                        If Preference(CInt(KG)) = "GOA" Then Preferword(CInt(KG)) = " Goal Oriented Achiever"
                        If Preference(CInt(KG)) = "EIA" Then Preferword(CInt(KG)) = " Emotionally Intelligent Achiever"
                        If Preference(CInt(KG)) = "CA" Then Preferword(CInt(KG)) = " Conscientious Achiever"
                        If Preference(CInt(KG)) = "DLA" Then Preferword(CInt(KG)) = " Deep Learning Achiever"
                    Next KG

                    ' The first matching branch wins. With 80, 70, 68, 66 the first score is
                    ' within 15 of all three, giving (4, 4). With 80, 70, 68, 40 it gives (12, 3),
                    ' and with 80, 70, 40, 20 it gives (1, 2). Because this Else runs only when
                    ' some consecutive gap is 15 or less, exactly one ComplexTeamCase call is
                    ' always made.
                    If ((PrefScore(1) - PrefScore(2)) <= 15) And ((PrefScore(1) - PrefScore(3)) <= 15) And ((PrefScore(1) - PrefScore(4)) <= 15) Then

                        Call ComplexTeamCase(4, 4)

                    ElseIf ((PrefScore(1) - PrefScore(2)) <= 15) And ((PrefScore(1) - PrefScore(3)) <= 15) Then

                        Call ComplexTeamCase(12, 3)

                    ElseIf ((PrefScore(1) - PrefScore(2)) <= 15) Then

                        Call ComplexTeamCase(1, 2)

                    ElseIf ((PrefScore(2) - PrefScore(3)) <= 15) And ((PrefScore(3) - PrefScore(4)) <= 15) Then

                        Call ComplexTeamCase(23, 4)

                    ElseIf ((PrefScore(2) - PrefScore(3)) <= 15) Then

                        Call ComplexTeamCase(2, 3)

                    ElseIf (PrefScore(3) - PrefScore(4)) <= 15 Then

                        Call ComplexTeamCase(3, 4)

                    End If
                End If

                If All_Top = True Then


                End If

            End If

            ' new develop paragraph
            If RT = 1 Or RT = 3 Then

                ' The TStr cases call gtRtfTeamDevelop for iTOdr(3) and then for lower indices.
                ' "0123", "0122", "0112" and "0111" give one paragraph, "0012" and "0011" give
                ' two, "0001" three and "0000" four. Any other TStr writes none, but RTFHiPpl2
                ' still follows.
                Call RTFTIntro2(NPR, Gen)

                Select Case Pri.TStr
                    Case "0123"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))

                    Case "0122"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))

                    Case "0012"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(2))

                    Case "0112"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))

                    Case "0111"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))

                    Case "0011"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(2))

                    Case "0001"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(2))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(1))

                    Case "0000"
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(3))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(2))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(1))
                        Call gtRtfTeamDevelop(NPR, Gen, Pri.iTOdr(0))
                End Select

                Call RTFHiPpl2(Tn, Gen)
            End If

            If RT = 2 Or RT = 3 Then

                Call RTFTIntro3(Gen)

                ' The react paragraphs use the same TStr-to-count mapping as the develop section.
                ' They are skipped entirely when Scr.Hi is set, while RTFHiPpl3 and RTFHiWeak3 are
                ' still written.
                If Not Scr.Hi Then

                    Select Case Pri.TStr
                        Case "0123"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))

                        Case "0122"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))

                        Case "0012"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(2))

                        Case "0112"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))

                        Case "0111"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))

                        Case "0011"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(2))

                        Case "0001"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(2))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(1))

                        Case "0000"
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(3))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(2))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(1))
                            Call gtRtfTeamReact(NPR, Gen, Pri.iTOdr(0))
                    End Select
                End If

                Call RTFHiPpl3(Tn, Gen)

                Call RTFHiWeak3(Tn, Gen)

            End If

        Else 'Low flag set

            ' Low-score path; WaitToOpenDB(1) runs before RTFFalseQ4, the only routine here that
            ' is preceded by a database wait.
            Call RTFIntroLow(NPR, Gen)
            Call WaitToOpenDB(1)
            Call RTFFalseQ4(NPR)

        End If

        ' The disclaimer and closing tags must be written before FileClose; once file 1 is closed,
        ' nothing more can be added to the report.
        Call RTFTDisc()

        PrintLine(1, "<br>")
        PrintLine(1, "</body></html>")

        FileClose(1)

        ' setg is cleared only after the file is complete, so the globals stay flagged throughout
        ' every section routine.
        setg = False

        ProgVal = 100


        ' Intro takes a label for the four RT values; any other RT leaves it empty.
        Select Case RT
            Case 0
                Intro = "Team (Interaction):"
            Case 1
                Intro = "Team (Strengths):"
            Case 2
                Intro = "Team (Weakness):"
            Case 3
                Intro = "Team (All):"
        End Select

        ' ShellExecute opens report.html with the shell's default handler. Any failure is shown
        ' to the user and not rethrown.
        If bBrowser Then
            Try
                ' ShellExecute returns 32 or less when it fails, and that case is turned into a
                ' Win32Exception.
                If ShellExecute(0, "open", ProgramPath + "\report.html", vbNullString, vbNullString, 1) <= 32 Then Throw New ComponentModel.Win32Exception(2)
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & ex.ToString)
            End Try
        Else
            ' With Display_Options false, Form2 is shown instead of launching the file through the
            ' shell.
            Form2.Show()
        End If
        Exit Sub

    End Sub

End Module

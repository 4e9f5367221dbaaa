' Writes the HTML narrative of a learning-style report through Send, filling in the person's name
' (Fname) and pronoun (HSL) from module-level state. OrderPreference ranks the four achiever
' styles by their normed scores into the shared Preference, PrefScore, Preferword and range
' arrays. SimpleTeamCase and SimpleCase then walk those arrays from rank 1 to 4 and dispatch to
' each style's text routine, so OrderPreference has to run before them. The three Goal routines
' each write one goal-setting paragraph and, when setg is True, pick the TAdj wording from the GOA
' score and hand off to modTeamRTF.RTFGOAPref. SimpleCase goes on to add the summary, conclusion
' and numbered sections according to the report type and per-section switches.
Partial Module modPReport


    ''' <summary>
    ''' Writes the paragraph for a person who finds specific, difficult goals hard to set. The text
    ''' is fixed, and only Fname and HSL vary.
    ''' </summary>
    Public Sub Goal0_29()

        Dim GT As New GenType
        Dim Gend As String
        Send("<font size ='2'>")
        Send("<br>" + Fname + " tends to be quite self-critical, self-conscious and " & _
            "finds it quite difficult to set specific and difficult goals which if set " & _
            "could channel thinking resources towards more of an achievement orientation. " & _
            "With this somewhat relaxed attitude to life, " + HSL + " is probably " & _
            "quite happy with what " + HSL + " has.</font>")
        Send("")
        ' GT is reset before the setg test, so it has been initialized even when gendered text is
        ' off. When setg is True, SetGenderStr's result for GNPR.PMale replaces it.
        GT.Initialize()

        If setg = True Then

            GT = SetGenderStr(GNPR.PMale)

            '                                   GOA

            Select Case GNPR.NmScore(4)


                ' The four TAdj adjective slots are picked from GNPR.NmScore(4). For example, a
                ' score of 45 falls in 30 To 69 and gives "highly", "quite often", "fairly" and
                ' "quite". A score that fits none of the three ranges leaves TAdj holding whatever
                ' an earlier call stored.
                Case 0 To 29
                    TAdj(1) = "quite highly"
                    TAdj(2) = "somewhat"
                    TAdj(3) = "just below"
                    TAdj(4) = "a little"
                Case 30 To 69
                    TAdj(1) = "highly"
                    TAdj(2) = "quite often"
                    TAdj(3) = "fairly"
                    TAdj(4) = "quite"
                Case 70 To 100
                    TAdj(1) = "very highly"
                    TAdj(2) = "generally"
                    TAdj(3) = "just above"
                    TAdj(4) = "very"

            End Select

            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            ' TAdj is module-level and is not passed as an argument, so the words set just above
            ' are the ones in place while RTFGOAPref runs. The final 4 is the same index that the
            ' Select reads from NmScore.
            modTeamRTF.RTFGOAPref(GNPR, GT, GTn.Av, 4)

        End If

    End Sub
    ''' <summary>
    ''' Writes the paragraph for a person who sets goals reasonably well, then runs the same
    ''' gendered GOA step as Goal0_29.
    ''' </summary>
    Public Sub Goal30_69()

        Dim GT As New GenType
        Dim Gend As String


        If GOAlNorm >= 30 Then
        End If

        If GOAlNorm > 42 Then
        End If

        If GOAlNorm > 55 Then
        End If


        Send("<font size ='2'>" + Fname + " tends to have quite a reasonable amount of self-confidence and is reasonably good " & _
            "at setting difficult and specific goals. " & _
            "This is quite successful " & _
            "because this approach channels thinking resources towards more of an " & _
            "achievement orientation. " & _
            "With this balance between reasonable goal setting and a " & _
            "relatively relaxed attitude to life, " + HSL + " is probably quite " & _
            "happy with what " + HSL + " has.")
        Send("")
        GT.Initialize()

        If setg = True Then

            GT = SetGenderStr(GNPR.PMale)

            '                                   GOA

            Select Case GNPR.NmScore(4)


                ' This table is the same as the one in Goal0_29 and Goal70_100. A wording change
                ' has to be made in all three routines, or the same score will read differently
                ' depending on which paragraph came first.
                Case 0 To 29
                    TAdj(1) = "quite highly"
                    TAdj(2) = "somewhat"
                    TAdj(3) = "just below"
                    TAdj(4) = "a little"
                Case 30 To 69
                    TAdj(1) = "highly"
                    TAdj(2) = "quite often"
                    TAdj(3) = "fairly"
                    TAdj(4) = "quite"
                Case 70 To 100
                    TAdj(1) = "very highly"
                    TAdj(2) = "generally"
                    TAdj(3) = "just above"
                    TAdj(4) = "very"

            End Select

            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            modTeamRTF.RTFGOAPref(GNPR, GT, GTn.Av, 4)

        End If


    End Sub
    ''' <summary>
    ''' Writes the paragraph for a person whose satisfaction depends on goal success. It sends a
    ''' line break where the other two routines send an empty string, then runs the same gendered
    ''' GOA step.
    ''' </summary>
    Public Sub Goal70_100()

        Dim GT As New GenType
        Dim Gend As String
        Dim the
        Dim The2


        If GOAlNorm >= 70 Then
            the = "quite high"
            The2 = "quite"
        End If

        If GOAlNorm > 80 Then
            the = "high"
            The2 = "very"
        End If

        If GOAlNorm > 90 Then
            the = "very high"
            The2 = "extremely"
        End If

        Send(Fname + " has lots of self-confidence and has learnt that achievement and " & _
             "success " & _
             "comes from setting goals and tasks. It is through having a successful goal " & _
             "orientation that " + HSL + " is able to succeed and overcome challenges " & _
             "and obstacles through allocating thinking resources towards the problem. " & _
             "As soon as one goal is achieved, another and probably harder goal " & _
             "will then be set. Satisfaction however tends to be contingent upon goal " & _
             "success so this person will likely have a general need to succeed in order " & _
             "to stay happy.")
        Send("<br/>")
        GT.Initialize()

        If setg = True Then

            GT = SetGenderStr(GNPR.PMale)

            '                                   GOA

            Select Case GNPR.NmScore(4)


                ' Same score-to-wording table as in the other Goal routines, so edits must be kept
                ' in step across all three.
                Case 0 To 29
                    TAdj(1) = "quite highly"
                    TAdj(2) = "somewhat"
                    TAdj(3) = "just below"
                    TAdj(4) = "a little"
                Case 30 To 69
                    TAdj(1) = "highly"
                    TAdj(2) = "quite often"
                    TAdj(3) = "fairly"
                    TAdj(4) = "quite"
                Case 70 To 100
                    TAdj(1) = "very highly"
                    TAdj(2) = "generally"
                    TAdj(3) = "just above"
                    TAdj(4) = "very"

            End Select
            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            modTeamRTF.RTFGOAPref(GNPR, GT, GTn.Av, 4)

        End If


    End Sub
    ''' <summary>
    ''' Loads the four styles with their normed scores, gives each a band, and sorts them so that
    ''' slot 1 holds the highest score and slot 4 the lowest.
    ''' </summary>
    Public Sub OrderPreference()

        Dim L
        Dim K

        ' Slots 1 to 4 start in the fixed order GOA, DLA, EIA, CA. Each slot pairs a code with its
        ' score, display name and band, and the sort below keeps those four values together.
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

        ' Slot 0 is scratch space for holding one entry during a swap and is not part of the
        ' ranking. After any swap, it holds the last entry moved rather than HOLD and 0.
        Preference(0) = "HOLD"
        PrefScore(0) = 0
        ' The bands are: above 64 is top, above 35 up to 64 is middle, and 35 or below is bottom.
        ' For example, 65 gives top, 64 gives middle and 35 gives bottom.
        range(1) = "bottom"
        If GOAlNorm > 64 Then range(1) = "top"
        If GOAlNorm <= 64 Then If GOAlNorm > 35 Then range(1) = "middle"
        range(2) = "bottom"

        If PragmatistNorm > 64 Then range(2) = "top"
        If PragmatistNorm <= 64 Then If PragmatistNorm > 35 Then range(2) = "middle"
        range(3) = "bottom"

        If TheoristNorm > 64 Then range(3) = "top"
        If TheoristNorm <= 64 Then If TheoristNorm > 35 Then range(3) = "middle"
        range(4) = "bottom"

        If ReflectorNorm > 64 Then range(4) = "top"
        If ReflectorNorm <= 64 Then If ReflectorNorm > 35 Then range(4) = "middle"
' Bubble sort into descending score order. Each pass swaps any adjacent pair whose lower-numbered
' slot has the smaller score, and passes repeat until one makes no swap. Equal scores are never
' swapped, so ties keep the order GOA, DLA, EIA, CA. For example, scores 40, 70, 55, 20 become 70,
' 40, 55, 20 and then 70, 55, 40, 20 during the first pass; the second pass swaps nothing and
' ends.
Again:
        errorflag = False
        For K = 1 To 3
            If PrefScore(K + 1) > PrefScore(K) Then
                errorflag = True
                PrefScore(0) = PrefScore(K)
                Preference(0) = Preference(K)
                Preferword(0) = Preferword(K)

                ' range moves with its entry, so each band stays attached to its own score after
                ' sorting.
                range(0) = range(K)

                PrefScore(K) = PrefScore(K + 1)
                Preference(K) = Preference(K + 1)
                Preferword(K) = Preferword(K + 1)
                range(K) = range(K + 1)

                PrefScore(K + 1) = PrefScore(0)
                Preference(K + 1) = Preference(0)
                Preferword(K + 1) = Preferword(0)


                range(K + 1) = range(0)

            End If
        Next K
        ' errorflag only records that this pass swapped something. Restarting until a pass with no
        ' swaps is what guarantees the order is complete.
        If errorflag = True Then GoTo Again

    End Sub

    ''' <summary>
    ''' Writes the four ranked styles. Each one appears as a sentence naming the style in bold,
    ''' followed by that style's text from GetGoal1, Gettheorist1, Getreflector1 or Getpragmatist1.
    ''' </summary>
    Sub SimpleTeamCase()


        Dim i
        Dim AName As String

        ' candidateactive and regenerateactive are compared against the text "true". Each flag
        ' that matches writes its own copy of the same block, so with both set the ranking is
        ' written twice.
        If candidateactive = "true" Then
            Send("<p><font size =2>")
            Send("<font size =2>")
            For i = 1 To 4
                Send("<br>")

                Send(Fname + "'s ")
                ' i selects the ordinal wording: 1 is most preferred, 2 second, 3 third and 4
                ' least.
                If i = 1 Then
                    Send("most preferred conscious learning style is ")
                End If
                If i = 2 Then
                    Send("second most preferred conscious learning style is ")
                End If
                If i = 3 Then
                    Send("third most preferred conscious learning style is ")
                End If
                If i = 4 Then
                    Send("least preferred conscious learning style is ")
                End If
                Send("<strong>")
                Send(Preferword(i))
                Send("</strong>")

                Send("")

                ' Dispatch goes by the code stored in Preference(i), not by position, so rank 1
                ' gets whichever style sorted highest. A code outside these four adds no text
                ' after the name.
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If

            Next
            Send("</font>")
            Send("</p>")


        End If

        If regenerateactive = "true" Then


            Send("<p><font size =2>")
            Send("<font size =2>")
            For i = 1 To 4
                Send("<br>")

                Send(Fname + "'s ")
                If i = 1 Then
                    Send("most preferred conscious learning style is ")
                End If
                If i = 2 Then
                    Send("second most preferred conscious learning style is ")
                End If
                If i = 3 Then
                    Send("third most preferred conscious learning style is ")
                End If
                If i = 4 Then
                    Send("least preferred conscious learning style is ")
                End If
                Send("<strong>")
                Send(Preferword(i))
                Send("</strong>")


                Send("")
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If

            Next
            Send("</font>")
            Send("</p>")

        End If


    End Sub

    ''' <summary>
    ''' Writes the same ranked list as SimpleTeamCase, then the remaining parts of the report in a
    ''' fixed order: summary, conclusion, sections 2 to 6 and the closing statement.
    ''' </summary>
    Sub SimpleCase()


        Dim i
        Dim AName As String

        If candidateactive = "true" Then
            Send("<p><font size =2>")
            Send("<font size =2>")
            For i = 1 To 4
                Send("<br>")

                Send(Fname + "'s ")
                If i = 1 Then
                    Send("most preferred conscious learning style is ")
                End If
                If i = 2 Then
                    Send("second most preferred conscious learning style is ")
                End If
                If i = 3 Then
                    Send("third most preferred conscious learning style is ")
                End If
                If i = 4 Then
                    Send("least preferred conscious learning style is ")
                End If
                Send("<strong>")
                Send(Preferword(i))
                Send("</strong>")

                Send("")

                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If

            Next
            Send("</font>")
            Send("</p>")


        End If

        If regenerateactive = "true" Then


            Send("<p><font size =2>")
            Send("<font size =2>")
            For i = 1 To 4
                Send("<br>")

                Send(Fname + "'s ")
                If i = 1 Then
                    Send("most preferred conscious learning style is ")
                End If
                If i = 2 Then
                    Send("second most preferred conscious learning style is ")
                End If
                If i = 3 Then
                    Send("third most preferred conscious learning style is ")
                End If
                If i = 4 Then
                    Send("least preferred conscious learning style is ")
                End If
                Send("<strong>")
                Send(Preferword(i))
                Send("</strong>")


                Send("")
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If

            Next
            Send("</font>")
            Send("</p>")

        End If

        ' Each later part is gated twice: by the active mode flag and by that mode's own switch,
        ' with Rx-prefixed switches for regenerate and x-prefixed ones for candidate. Only the
        ' exact text "false" turns a part off, so any other value, including an empty one, lets it
        ' through.
        If regenerateactive = "true" And RxSummary <> "false" Then SendSummary()

        If candidateactive = "true" And xSummary <> "false" Then SendSummary()



        ' Report type C stops after the summary, type S adds the conclusion, and every other type
        ' goes on to sections 2 to 6 and the closing statement.
        If reporttype <> "C" Then

            If regenerateactive = "true" And RxConclusion <> "false" Then SendConclusion()

            If candidateactive = "true" And xConclusion <> "false" Then SendConclusion()

        End If

        '            SEND THE REPORT HERE

        If reporttype = "S" Or reporttype = "C" Then
            '          DON'T SEND ANYTHING
        Else

            Send("<p><font size =2></p>")
            Send("<p><font size =2></p>")


            ' As with the ranking, a section whose switches allow it in both modes is sent once
            ' for each mode that is "true".
            If regenerateactive = "true" And RxPart2 <> "false" Then SendSection2()
            If candidateactive = "true" And xPart2 <> "false" Then SendSection2()

            Send("<p><font size =2></p>")
            Send("<p><font size =2></p>")

            If regenerateactive = "true" And RxPart3 <> "false" Then SendSection3()
            If candidateactive = "true" And xPart3 <> "false" Then SendSection3()
            Send("<p><font size =2></p>")
            Send("<p><font size =2></p>")

            If regenerateactive = "true" And RxPart4 <> "false" Then SendSection4("no duplicate bottom")
            If candidateactive = "true" And xPart4 <> "false" Then SendSection4("no duplicate bottom")
            Send("<p><font size =2></p>")
            Send("<p><font size =2></p>")

            If regenerateactive = "true" And RxPart5 <> "false" Then SendSection5()
            If candidateactive = "true" And xPart5 <> "false" Then SendSection5()

            Send("<p><font size =2></p>")
            Send("<p><font size =2></p>")

            If regenerateactive = "true" And RxPart6 <> "false" Then SendSection6()
            If candidateactive = "true" And xPart6 <> "false" Then SendSection6()

            ' closingstatement is called once for every report type other than S and C, regardless
            ' of the mode flags or section switches.
            closingstatement()

        End If

    End Sub


End Module

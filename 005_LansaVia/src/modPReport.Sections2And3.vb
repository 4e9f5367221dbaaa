' Writes the HTML body of a learning-styles report through Send. It starts with the part that
' walks the ranked styles and ends by dispatching the later report parts. ComplexCase reads the
' shared ranking arrays: Preference holds the style codes, Preferword the display words and
' PrefScore the scores, each used at indexes 1 to 4. It picks a heading layout from the upper and
' lower pair and calls the per-style activity routine for each code. It then emits the summary,
' the conclusion and parts 2 to 6 according to the regenerate and candidate flags and the report
' type. SendSection2 and SendSection3 both keep only the styles scoring within 15 points of the
' top score and call the matching per-style routine for each.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports stdole
Partial Module modPReport

    ''' <summary>
    ''' Every later part is gated twice, once on regenerateactive with its Rx flag and once on
    ''' candidateactive with its x flag, so when both pairs are enabled the same part is sent twice.
    ''' upper and lower are only read here, never assigned, even though they are passed ByRef.
    ''' </summary>
    Public Sub ComplexCase(ByRef upper As Short, ByRef lower As Short)
        ' Declared once for every loop below; its value after the loops decides whether the
        ' trailing block at the end of part 1 prints rank 4 on its own.
        Dim steplooperref As Object

        'restated for visual basic.
        '' Complex Case

        '1.  Go through points A, B and C to pick up all of the Goalactivities up to but not including the
        '    headings at the end of point C.  Also, pick up all of the Theorist, Reflector, and Pragmatist
        '    activities up to but not including their headings after point C.  Separate the pick one or two
        '    activities command buttons and the heading with the activity name from the activities and
        '    note them for later inclusion into the report.
        Dim sStr As String
        Dim NotNeeded As String
        ' Part 1 is written only for a candidate report, and only when its part flag has not been
        ' switched off.
        If candidateactive = "true" And xPart1 <> "false" Then
            ' The 4 and 4 layout names all four styles in one sentence. When the loop ends,
            ' steplooperref holds 5, so the trailing rank-4 block is skipped.
            If upper = 4 And lower = 4 Then
                sStr = "<br>"
                Send(sStr)
                sStr = "<font size =2>"
                Send(sStr)
                sStr = Fname & "'s "
                Send(sStr)
                sStr = "Most preferred learning styles are "
                Send(sStr)
                sStr = "<strong>" & Preferword(1) & ", " & Preferword(2) & ", " & Preferword(3) & ", and " & Preferword(4) & "</strong>"
                Send(sStr)
                sStr = ""
                Send(sStr)
                ' Each code maps to one activity routine; a code matching none of the four strings
                ' adds no activities but keeps its place in the heading.
                For steplooperref = 1 To 4 Step 1
                    If Preference(steplooperref) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(steplooperref) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(steplooperref) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(steplooperref) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next steplooperref
                sStr = "</font>"
                Send(sStr)
            ElseIf upper = 12 And lower = 3 Then
                sStr = "<font size =2>"
                Send(sStr)
                'send a carriage return
                sStr = "<br>"
                Send(sStr)
                'print the line
                sStr = Fname & "'s "
                Send(sStr)
                sStr = "most preferred learning styles are "
                Send(sStr)
                'print the three preferred styles.
                sStr = "<strong>" & Preferword(1) & "," & Preferword(2) & ", and " & Preferword(3) & "</strong>"
                Send(sStr)
                sStr = ""
                Send(sStr)
                For steplooperref = 1 To 3 Step 1
                    If Preference(steplooperref) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(steplooperref) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(steplooperref) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(steplooperref) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next steplooperref
                sStr = "</font>"
                Send(sStr)
            ElseIf upper = 23 And lower = 4 Then
                sStr = "<br>"
                Send(sStr)
                'print the 1st most preferred subhead
                sStr = "<font size =2>"
                Send(sStr)
                NotNeeded = Fname & "'s "
                Send(NotNeeded)
                sStr = "most preferred conscious learning style is "
                Send(sStr)
                sStr = "<strong>" & Preferword(1) & "</strong>"
                Send(sStr)
                sStr = ""
                Send(sStr)
                If Preference(1) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(1) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(1) = "CA" Then
                    Getreflector1()
                ElseIf Preference(1) = "DLA" Then
                    Getpragmatist1()
                End If
                'send a carriage return
                sStr = "<br>"
                Send(sStr)
                sStr = "</font>"
                Send(sStr)
                sStr = "<font size =2>"
                Send(sStr)
                NotNeeded = "<br>" & Fname & "'s least preferred conscious learning styles are "
                Send(NotNeeded)
                sStr = "<strong>" & Preferword(2) & "," & Preferword(3) & ", and " & Preferword(4) & "</strong>"
                Send(sStr)
                sStr = ""
                Send(sStr)
                For steplooperref = 2 To 4 Step 1
                    If Preference(steplooperref) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(steplooperref) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(steplooperref) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(steplooperref) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next steplooperref
                sStr = "</font>"
                Send(sStr)
            Else
                ' Trace of the exits: with no ties, ranks 1 to 3 print singly and the loop leaves
                ' 4. A tie only at rank 2 pairs 2 and 3 and bumps the counter to 3; Next makes it
                ' 4 and the loop exits, so rank 4 prints below. A tie at rank 3 pairs 3 and 4, and
                ' the bump plus Next leave 5, so the trailing block is skipped.
                For steplooperref = 1 To 3 Step 1
                    ' A gap of 15 or less counts as a tie. For example, scores of 60 and 46 give
                    ' 14, so the two ranks share one heading; 60 and 44 give 16 and print
                    ' separately.
                    If (PrefScore(steplooperref) - PrefScore(steplooperref + 1)) <= 15 Then
                        'print a carriage return
                        sStr = "<br>"
                        Send(sStr)
                        sStr = "<font size =2>"
                        Send(sStr)
                        'by definition, one or two preferences have been listed as tied
                        'and there is no further differentiation.
                        'print a sub heading for the #1 most preferred learning styles
                        'and the command to pick up one or two activities.
                        If steplooperref = 1 Then
                            NotNeeded = Fname & "'s most preferred conscious learning styles are "
                            Send(NotNeeded)
                        End If
                        'print a sub heading for the #2 most preferred learning style
                        'and the command to pick up the one or two activities.
                        If steplooperref = 2 Then
                            NotNeeded = Fname & "'s second and third most conscious preferred learning styles are "
                            Send(NotNeeded)
                        End If
                        'print a sub heading for the least preferred learning styles and
                        'the command to pick up the one or two activities.
                        If steplooperref = 3 Then
                            NotNeeded = Fname & "'s least preferred conscious learning styles are "
                            Send(NotNeeded)
                        End If
                        ' Both style words go in bold, joined by "and", under the heading just
                        ' sent.
                        sStr = "<strong>" & Preferword(steplooperref) & "</strong> and <strong>" & Preferword(steplooperref + 1) & "</strong>"
                        Send(sStr)
                        sStr = ""
                        Send(sStr)
                        If Preference(steplooperref) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(steplooperref) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(steplooperref) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(steplooperref) = "DLA" Then
                            Getpragmatist1()
                        End If
                        ' The second style of the pair also gets its activities, because the
                        ' increment below makes the loop skip that rank.
                        If Preference(steplooperref + 1) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(steplooperref + 1) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(steplooperref + 1) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(steplooperref + 1) = "DLA" Then
                            Getpragmatist1()
                        End If
                        'print the ending font command
                        sStr = "</font>"
                        ' After this tag the counter is bumped past the paired rank, so the next
                        ' pass compares the rank after the pair.
                        Send(sStr)
                        'do not print the progressive learning styles again
                        steplooperref = steplooperref + 1
                    Else
                        'no tie was listed
                        'print the learning style by learning style preference print
                        'a carriage return
                        sStr = "<br>"
                        Send(sStr)
                        sStr = "<font size = 2>"
                        Send(sStr)
                        'again print the sub headings for the most preferred,
                        'the second most preferred, etc. styles.
                        'print a sub heading for the #1 most preferred learning styles
                        'and the command to pick up one or two activities.
                        If (steplooperref = 1) Then
                            NotNeeded = Fname & "'s most preferred conscious learning style is "
                            Send(NotNeeded)
                        End If
                        'print a sub heading for the #2 most preferred learning style and
                        'the command to pick up the one or two activities.
                        If (steplooperref = 2) Then
                            NotNeeded = Fname & "'s second most preferred conscious learning style is "
                            Send(NotNeeded)
                        End If
                        If (steplooperref = 3) Then
                            NotNeeded = Fname & "'s third most preferred conscious learning style is "
                            Send(NotNeeded)
                        End If
                        'print the preferred style.
                        sStr = "<strong>" & Preferword(steplooperref) & "</strong> "
                        Send(sStr)
                        sStr = ""
                        Send(sStr)
                        If Preference(steplooperref) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(steplooperref) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(steplooperref) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(steplooperref) = "DLA" Then
                            Getpragmatist1()
                        End If
                        'print the ending font command
                        sStr = "</font>"
                        Send(sStr)
                    End If
                Next steplooperref
            End If

            'print the least preferred printed style.
            If (steplooperref = 4) Then
                ' Reached only when the loops above ended with steplooperref at exactly 4, meaning
                ' rank 4 has not been printed yet; the word and activities then come from index 4.
                sStr = "<br><br>"
                Send(sStr)
                sStr = "<font size =2>"
                Send(sStr)
                NotNeeded = Fname & "'s least preferred conscious learning style is "
                Send(NotNeeded)
                sStr = "<strong>" & Preferword(steplooperref) & "</strong>"
                Send(sStr)
                sStr = ""
                Send(sStr)
                If Preference(steplooperref) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(steplooperref) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(steplooperref) = "CA" Then
                    Getreflector1()
                ElseIf Preference(steplooperref) = "DLA" Then
                    Getpragmatist1()
                End If
            End If
            ' This closing tag is sent whichever layout ran, after any tag the branch already
            ' closed.
            sStr = "</font>"
            Send(sStr)
        End If  '' candidateactive = "true" and xpart1 <> "false"

        ' The summary is sent for any report type, once per enabled flag pair.
        If regenerateactive = "true" And RxSummary <> "false" Then
            SendSummary()
        End If
        If candidateactive = "true" And xSummary <> "false" Then
            SendSummary()
        End If

        ' Type C reports skip the conclusion; every other type sends it when a flag pair enables
        ' it.
        If reporttype <> "C" Then
            If regenerateactive = "true" And RxConclusion <> "false" Then
                SendConclusion()
            End If
            If candidateactive = "true" And xConclusion <> "false" Then
                SendConclusion()
            End If
        End If

        ' Types S and C stop here, so they get no parts 2 to 6 and no closing statement.
        If ((reporttype = "S") Or (reporttype = "C")) Then
        Else
            Send("")
            If regenerateactive = "true" And RxPart2 <> "false" Then
                SendSection2()
            End If
            If candidateactive = "true" And xPart2 <> "false" Then
                SendSection2()
            End If
            If regenerateactive = "true" And RxPart3 <> "false" Then
                SendSection3()
            End If
            If candidateactive = "true" And xPart3 <> "false" Then
                SendSection3()
            End If

            ' The 3 and 4 pair matters only for this choice; in part 1 it falls through to the
            ' general layout. The string passed tells SendSection4 which bottom variant to
            ' produce.
            If upper = 3 And lower = 4 Then
                If regenerateactive = "true" And RxPart4 <> "false" Then
                    SendSection4("bottom2")
                End If
                If candidateactive = "true" And xPart4 <> "false" Then
                    SendSection4("bottom2")
                End If
            ElseIf upper = 23 And lower = 4 Then
                If regenerateactive = "true" And RxPart4 <> "false" Then
                    SendSection4("bottom3")
                End If
                If candidateactive = "true" And xPart4 <> "false" Then
                    SendSection4("bottom3")
                End If
            Else
                If regenerateactive = "true" And RxPart4 <> "false" Then
                    SendSection4("no duplicate bottom")
                End If
                If candidateactive = "true" And xPart4 <> "false" Then
                    SendSection4("no duplicate bottom")
                End If
            End If

            ' Four empty font paragraphs act as vertical spacing before part 5; two more follow
            ' before part 6.
            sStr = "<p><font size =2></p>"
            Send(sStr)
            sStr = "<p><font size =2></p>"
            Send(sStr)
            sStr = "<p><font size =2></p>"
            Send(sStr)
            sStr = "<p><font size =2></p>"
            Send(sStr)
            If regenerateactive = "true" And RxPart5 <> "false" Then
                SendSection5()
            End If
            If candidateactive = "true" And xPart5 <> "false" Then
                SendSection5()
            End If

            sStr = "<p><font size =2></p>"
            Send(sStr)
            sStr = "<p><font size =2></p>"
            Send(sStr)
            If regenerateactive = "true" And RxPart6 <> "false" Then
                SendSection6()
            End If
            If candidateactive = "true" And xPart6 <> "false" Then
                SendSection6()
            End If
            ' The closing statement is written for every type other than S and C, even when all
            ' part flags are off.
            closingstatement()
        End If
    End Sub

    ''' <summary>
    ''' The heading takes its number from the shared part counter and then increments it, so each
    ''' part sent afterwards gets the next number.
    ''' </summary>
    Public Sub SendSection2()
        Dim stepSection As Object
        Dim sStr As String
        'restated

        ' SECTION PART 2:  Creating the best Conditions for conscious Learning

        'send the headings at the beginning
        Send("<h3><font size =2><font size =2>PART " & part & ": Creating the best environment for " & Fname & "'s efficient learning</h3>")
        'increment the counter for the next part
        part = part + 1
        sStr = "</strong></p>"
        Send(sStr)
        sStr = "<br>"
        Send(sStr)
        sStr = "<font size =2>"
        Send(sStr)
        Send("Now consider what kind of environment will be helpful to maximise efficient learning. Sensation Seeking is different from the other four conscious learning styles since it has more of an instinctive origin. It will therefore be considered separately.")
        sStr = "</font>"
        Send(sStr)
        ' For a whole-number norm, the test above 29 and the tests below 30 split cleanly: 30 goes
        ' to activist2, while 29 gets the low Sensation Seeking text and both paragraphs that
        ' follow.
        If ActivistNorm > 29 Then
            Module2.activist2()
        Else
            sStr = "<font size =2>"
            Send(sStr)
            Send("As a low Sensation seeker, " & Fname & " will tend to prefer the safety of what is known and be relatively unenthusiastic about new learning experiences. The best learning conditions for maximizing information input are in a relatively safe environment, and the best learning conditions for self-development are to find situations which create buzz, excitement, passion, stimulation and fun. In so doing, this will create the drive to break out of the 'safety rut' and create the conditions for personal growth and development.")
            sStr = "</font>"
            Send(sStr)
        End If

        ' These two blocks share the low-score condition of the Else above, so low scorers get
        ' three paragraphs in order.
        If ActivistNorm < 30 Then
            sStr = "<font size =2>"
            Send(sStr)
            Send("Staying safe and secure is not necessarily problematical but for some the consequent lack of personal momentum may lead to stagnation. Equally, change and learning creates unknowns, challenges and the possibility of making mistakes as well as the self-development of overcoming these challenges. Take stock and decide what is the right course.")
            sStr = "<br>"
            Send(sStr)
            Send("Now consider the kind of environment that appeals to the <strong>higher scoring conscious </strong>learning styles.")
            sStr = "</font>"
            Send(sStr)
        End If

        If ActivistNorm < 30 Then
            sStr = "<font size =2>"
            Send(sStr)
            Send("Some people can be relatively low in Sensation Seeking and yet higher scorers on the conscious learning styles. This indicates potential for achievement and competence without a current desire to continue to find stimulating environments that lead to self-development.")
            sStr = "</font>"
            Send(sStr)
        End If

        sStr = "<br>"
        Send(sStr)
        ' All_Top picks the intro wording; HSL and HsHrL are inserted as given into the two
        ' variants.
        If All_Top Then
            sStr = "<font size =2>"
            Send(sStr)
            Send("<p><font size =2><font size =2>Since " & Fname & " is a high scorer on all four learning styles, " & HSL & " will be able to learn in most situations. Overall however, here are the situations that " & HSL & " will learn best from.</p>")
            sStr = "</font>"
            Send(sStr)
        Else
            sStr = "<font size =2>"
            Send(sStr)
            Send("<p><font size =2><font size =2>The following list presents useful learning oriented activities that will create the optimal conditions for " & HsHrL & " efficient conscious learning.</p>")
            sStr = "</font>"
            Send(sStr)
        End If
        sStr = ""
        Send(sStr)
        'stuff to printors in one big loop
        PrefScore(0) = -1
        For stepSection = 1 To 4 Step 1

            ' The filter is measured against the top score and is strict. For example, with a top
            ' score of 70, a style at 56 (gap 14) is included and one at 55 (gap 15) is not. Rank
            ' 1 always passes because its gap is zero, so at least one routine runs when its code
            ' is recognised.
            If ((PrefScore(1) - PrefScore(stepSection)) < 15) Then
                If Preference(stepSection) = "GOA" Then
                    Goal2()

                ElseIf Preference(stepSection) = "EIA" Then
                    theorist2()
                ElseIf Preference(stepSection) = "CA" Then
                    reflector2()
                ElseIf Preference(stepSection) = "DLA" Then
                    pragmatist2()
                End If

            End If
        Next stepSection
        sStr = "</font>"
        Send(sStr)
    End Sub

    ''' <summary>
    ''' Part 3 always prints its intro, then adds per-style material only when not every style is a
    ''' top score.
    ''' </summary>
    Public Sub SendSection3()

        Dim stepSection As Object

        PrintIntro3()

        ' When All_Top is set, the intro is the whole of part 3.
        If All_Top Then
        Else
            For stepSection = 1 To 4 Step 1
                ' The same strict 15-point filter as part 2 is used, so both parts cover the same
                ' styles; each recognised style is followed by its own footer3 call.
                If ((PrefScore(1) - PrefScore(stepSection)) < 15) Then

                    If Preference(stepSection) = "GOA" Then
                        Goal3()
                        footer3()

                    ElseIf Preference(stepSection) = "EIA" Then
                        theorist3()
                        footer3()

                    ElseIf Preference(stepSection) = "CA" Then
                        reflector3()
                        footer3()

                    ElseIf Preference(stepSection) = "DLA" Then
                        pragmatist3()
                        footer3()
                    End If
                End If
            Next stepSection
        End If
    End Sub

End Module

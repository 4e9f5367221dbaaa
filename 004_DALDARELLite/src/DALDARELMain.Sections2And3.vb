' Builds an HTML learning-style report for the person in Fname by sending it to Send one fragment
' at a time. ComplexCase writes the ranked-style part. It picks its wording from the upper and
' lower pattern codes and from the gaps between PrefScore entries. It then uses reporttype and the
' string flags to decide how much more follows: summary, conclusion, sections 2 to 6, then the
' closing statement. SendSection2 and SendSection3 each take the styles scoring within 15 points
' of PrefScore(1) and call the matching per-style routines. All of this reads shared module state
' (Preference, Preferword, PrefScore, Fname, the flag strings and the loop variable x), and
' ComplexCase reads x again after its loops finish.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.Compatibility



Partial Module DALDARELMain

    ''' <summary>
    ''' upper and lower pick the part 1 pattern: 4/4, 12/3, 23/4, or the gap-driven default. Later
    ''' they also pick the Section 4 variant.
    ''' </summary>
    Sub ComplexCase(ByRef upper As Short, ByRef lower As Short)

        Dim Send_String As String

        ' Part 1 is written only when the candidate gate is on and xPart1 is not "false".
        ' Everything from the summary onward runs whatever this test gives.
        If candidateactive = "true" And xPart1 <> "false" Then

            ' In the 4/4 pattern all four styles are named in one sentence, and each is then
            ' described in rank order.
            If upper = 4 And lower = 4 Then

                Send_String = "<br>"
                Send(Send_String)
                Send_String = "<font size =2>"
                Send(Send_String)
                Send_String = Fname & "'s "
                Send(Send_String)
                Send_String = "Most preferred learning styles are "
                Send(Send_String)
                Send_String = "<strong>" & Preferword(1) & ", " & Preferword(2) & ", " & Preferword(3) & ", and " & Preferword(4) & "</strong>"
                Send(Send_String)
                Send_String = ""
                Send(Send_String)
                ' A Preference code matching none of the four branches adds no description. The
                ' loop leaves x at 5, so the trailing block near the end of part 1 is skipped.
                For x = 1 To 4

                    If Preference(x) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(x) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(x) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(x) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next
                Send_String = "</font>"
                Send(Send_String)
            ElseIf upper = 12 And lower = 3 Then
                Send_String = "<font size =2>"
                Send(Send_String)
                Send_String = "<br>"
                Send(Send_String)
                Send_String = Fname & "'s "
                Send(Send_String)
                Send_String = "most preferred learning styles are "
                Send(Send_String)
                Send_String = "<strong>" & Preferword(1) & "," & Preferword(2) & ", and " & Preferword(3) & "</strong>"
                Send(Send_String)

                Send_String = ""
                Send(Send_String)
                For x = 1 To 3
                    If Preference(x) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(x) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(x) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(x) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next

                Send_String = "</font>"
                Send(Send_String)

            ElseIf upper = 23 And lower = 4 Then

                ' In the 23/4 pattern rank 1 is presented alone and ranks 2 to 4 as least
                ' preferred. The second loop ends with x at 5, so the trailing block is skipped.
                Send_String = "<br>"
                Send(Send_String)
                Send_String = "<font size =2>"
                Send(Send_String)
                Send_String = Fname & "'s "
                Send(Send_String)
                Send_String = "most preferred conscious learning style is "
                Send(Send_String)
                Send_String = "<strong>" & Preferword(1) & "</strong>"
                Send(Send_String)
                Send_String = ""
                Send(Send_String)
                If Preference(1) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(1) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(1) = "CA" Then
                    Getreflector1()
                ElseIf Preference(1) = "DLA" Then
                    Getpragmatist1()
                End If
                Send_String = "<br>"
                Send(Send_String)
                Send_String = "</font>"
                Send(Send_String)
                'This ends the description of the most preferred learning style
                'now starts the description of the three least preferred learning styles
                Send_String = "<font size =2>"
                Send(Send_String)
                Send_String = "<br>" & Fname & "'s least preferred conscious learning styles are "
                Send(Send_String)
                Send_String = "<strong>" & Preferword(2) & "," & Preferword(3) & ", and " & Preferword(4) & "</strong>"
                Send(Send_String)

                Send_String = ""
                Send(Send_String)
                ' Ranks 2 to 4 are described in order, each with the same code-to-routine mapping
                ' used for rank 1.
                For x = 2 To 4

                    If Preference(x) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(x) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(x) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(x) = "DLA" Then
                        Getpragmatist1()
                    End If
                Next

                Send_String = "</font>"
                Send(Send_String)
            Else
                ' Walks adjacent ranks. When a style is within 15 points of the next one, the two
                ' are reported as a pair. Example: scores 90, 60, 50, 20 give rank 1 alone (gap
                ' 30), then ranks 2 and 3 as a pair (gap 10), and the loop exits with x at 4.
                ' Scores 70, 60, 30, 25 give two pairs, and x finishes at 5.
                For x = 1 To 3
                    ' This pairing uses <= 15 between neighbours. Sections 2 and 3 use < 15
                    ' measured from the top score, so a gap of exactly 15 pairs styles here but
                    ' leaves the lower one out there.
                    If PrefScore(x) - PrefScore(x + 1) <= 15 Then
                        Send_String = "<br>"
                        Send(Send_String)
                        Send_String = "<font size =2>"
                        Send(Send_String)
                        ' The heading depends on the rank the group starts at. A pair starting at
                        ' rank 3 covers ranks 3 and 4, so it is labelled least preferred.
                        If x = 1 Then
                            Send_String = Fname & "'s most preferred conscious learning styles are "
                            Send(Send_String)
                        End If
                        If x = 2 Then
                            Send_String = Fname & "'s second and third most conscious preferred learning styles are "
                            Send(Send_String)
                        End If
                        If x = 3 Then
                            Send_String = Fname & "'s least preferred conscious learning styles are "
                            Send(Send_String)
                        End If

                        Send_String = "<strong>" & Preferword(x) & "</strong> and <strong>" & Preferword(x + 1) & "</strong>"
                        Send(Send_String)
                        Send_String = ""
                        Send(Send_String)
                        ' Both members of the pair are described, higher rank first.
                        If Preference(x) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(x) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(x) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(x) = "DLA" Then
                            Getpragmatist1()
                        End If
                        If Preference(x + 1) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(x + 1) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(x + 1) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(x + 1) = "DLA" Then
                            Getpragmatist1()
                        End If

                        Send_String = "</font>"
                        Send(Send_String)
                        ' Changing the For variable skips the partner that was just described, and
                        ' Next then adds its own 1. A pair starting at 3 therefore pushes x to 5
                        ' and ends the loop.
                        x = x + 1
                    Else
                        ' A style stands alone when its gap to the next rank is more than 15.
                        Send_String = "<br>"
                        Send(Send_String)
                        Send_String = "<font size = 2>"
                        Send(Send_String)
                        If x = 1 Then
                            Send_String = Fname & "'s most preferred conscious learning style is "
                            Send(Send_String)
                        End If
                        If x = 2 Then
                            Send_String = Fname & "'s second most preferred conscious learning style is "
                            Send(Send_String)
                        End If
                        If x = 3 Then
                            Send_String = Fname & "'s third most preferred conscious learning style is "
                            Send(Send_String)
                        End If

                        Send_String = "<strong>" & Preferword(x) & "</strong> "
                        Send(Send_String)
                        Send_String = ""
                        Send(Send_String)
                        If Preference(x) = "GOA" Then
                            GetGoal1()
                        ElseIf Preference(x) = "EIA" Then
                            Gettheorist1()
                        ElseIf Preference(x) = "CA" Then
                            Getreflector1()
                        ElseIf Preference(x) = "DLA" Then
                            Getpragmatist1()
                        End If
                        Send_String = "</font>"
                        Send(Send_String)
                    End If
                Next
            End If
            ' x is 4 here only when the loop that just ran stopped there. That happens in the 12/3
            ' pattern, or in the default pattern when rank 3 was not paired with rank 4. Rank 4
            ' then gets its own paragraph.
            If x = 4 Then
                Send_String = "<br><br>"
                Send(Send_String)
                Send_String = "<font size =2>"
                Send(Send_String)
                Send_String = Fname & "'s least preferred conscious learning style is "
                Send(Send_String)

                Send_String = "<strong>" & Preferword(x) & "</strong>"
                Send(Send_String)
                Send_String = ""
                Send(Send_String)
                If Preference(x) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(x) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(x) = "CA" Then
                    Getreflector1()
                ElseIf Preference(x) = "DLA" Then
                    Getpragmatist1()
                End If
            End If
            ' This closing tag is sent for every part 1 pattern, whether or not the trailing block
            ' ran.
            Send_String = "</font>"
            Send(Send_String)

        End If

        ' The regenerate gate and the candidate gate are tested separately. Each gate that passes
        ' sends the summary once.
        If regenerateactive = "true" And RxSummary <> "false" Then
            SendSummary()
        End If
        If candidateactive = "true" And xSummary <> "false" Then
            SendSummary()
        End If
        ' reporttype "C" ends the report after the summary and "S" after the conclusion. Any other
        ' value goes on to sections 2 to 6 before closing.
        If reporttype = "C" Then
            closingstatement()
        Else

            If regenerateactive = "true" And RxConclusion <> "false" Then
                SendConclusion()
            End If
            If candidateactive = "true" And xConclusion <> "false" Then
                SendConclusion()
            End If
            If reporttype = "S" Then
                closingstatement()
            Else

                ' Separates the conclusion from the detailed sections.
                Send_String = ""
                Send(Send_String)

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
                ' The Section 4 variant comes from the same pattern codes: 3/4 gives "bottom2",
                ' 23/4 gives "bottom3", and every other pair gives "no duplicate bottom".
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

                ' Empty paragraphs add vertical space before Section 5.
                Send_String = "<p></p>"
                Send(Send_String)
                Send_String = "<p></p>"
                Send(Send_String)
                Send_String = "<p></p>"
                Send(Send_String)
                Send_String = "<p></p>"
                Send(Send_String)
                If regenerateactive = "true" And RxPart5 <> "false" Then
                    SendSection5()
                End If
                If candidateactive = "true" And xPart5 <> "false" Then
                    SendSection5()
                End If

                ' More spacing, this time before Section 6.
                Send_String = "<p></p>"
                Send(Send_String)
                Send_String = "<p></p>"
                Send(Send_String)

                If regenerateactive = "true" And RxPart6 <> "false" Then
                    SendSection6()
                End If
                If candidateactive = "true" And xPart6 <> "false" Then
                    SendSection6()
                End If

                ' The full report also finishes with the closing statement, as the "C" and "S"
                ' types do.
                closingstatement()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the environment section. It opens with a numbered heading and sensation-seeking
    ''' commentary driven by ActivistNorm, then lists activities for every style near the top score.
    ''' </summary>
    Sub SendSection2()

        ' The heading uses the current part number. part is then incremented so that later section
        ' headings keep counting.
        Send(("<h3><font size =2>" & "PART " & part & ": Creating the best environment for " & Fname & "'s efficient learning</h3>"))
        part = (part + 1)
        Send("</strong></p>")
        Send("<br>")
        Send("<font size =2>")
        Send("Now consider what kind of environment will be helpful to maximise efficient learning. Sensation Seeking is different from the other four conscious learning styles since it has more of an instinctive origin. It will therefore be considered separately.")
        Send("</font>")
        ' The split is at 30. A score of 30 or more calls activist2. A score of 29 or less gets
        ' this low sensation-seeker text, and the two blocks below, which test the same boundary,
        ' add two more paragraphs.
        If ActivistNorm > 29 Then
            activist2()
        Else
            Send("<font size =2>")

            Send("<font size = 2>As a low Sensation seeker, " & Fname & " will tend to prefer the safety of what is known and be relatively unenthusiastic about new learning experiences. The best learning conditions for maximizing information input are in a relatively safe environment, and the best learning conditions for self-development are to find situations which create buzz, excitement, passion, stimulation and fun. In so doing, this will create the drive to break out of the 'safety rut' and create the conditions for personal growth and development.")
            Send("</font>")
        End If
        If ActivistNorm < 30 Then
            Send("<font size =2>")
            Send("<font size = 2>Staying safe and secure is not necessarily problematical but for some the consequent lack of personal momentum may lead to stagnation. Equally, change and learning creates unknowns, challenges and the possibility of making mistakes as well as the self-development of overcoming these challenges. Take stock and decide what is the right course.")
            Send("<br>")
            Send("<font size = 2>Now consider the kind of environment that appeals to the <strong>higher scoring conscious </strong>learning styles.")
            Send("</font>")
        End If
        If ActivistNorm < 30 Then
            Send("<font size =2>")
            Send("<font size = 2>Some people can be relatively low in Sensation Seeking and yet higher scorers on the conscious learning styles. This indicates potential for achievement and competence without a current desire to continue to find stimulating environments that lead to self-development.")
            Send("</font>")
        End If
        Send("<br>")
        ' All_Top changes only the wording of the intro. The per-style activity list below runs in
        ' both cases.
        If All_Top = True Then
            Send("<font size =2>")
            Send("<p><font size = 2>Since " & Fname & " is a high scorer on all four learning styles, " & HSL & " will be able to learn in most situations. Overall however, here are the situations that " & HSL & " will learn best from.</p>")
            Send("</font>")
        Else
            Send("<font size =2>")
            ' HsHrL and HSL are inserted as they stand into the generated sentences.
            Send("<p><font size = 2>The following list presents useful learning oriented activities that will create the optimal conditions for " & HsHrL & " efficient conscious learning.</p>")
            Send("</font>")
        End If

        Send("")
        PrefScore(0) = -1
        ' Only styles scoring less than 15 below PrefScore(1) get activity lists. x = 1 always
        ' qualifies because its gap is 0. Example: with a top score of 70, a style at 56 is
        ' included (gap 14) and one at 55 is not (gap 15).
        For x = 1 To 4
            If PrefScore(1) - PrefScore(x) < 15 Then
                If Preference(x) = "GOA" Then
                    Goal2()
                ElseIf Preference(x) = "EIA" Then
                    theorist2()
                ElseIf Preference(x) = "CA" Then
                    reflector2()
                ElseIf Preference(x) = "DLA" Then
                    pragmatist2()
                End If
            End If
        Next
        Send("</font>")
    End Sub
    ''' <summary>
    ''' Writes the third section: an intro from PrintIntro3, then one block and footer for each
    ''' style near the top score.
    ''' </summary>
    Sub SendSection3()
        PrintIntro3()
        ' When All_Top is True the per-style loop is jumped over and only the intro is sent.
        ' Section 2 works differently and still lists styles in that case.
        If All_Top = True Then
            GoTo next_x
        End If
        For x = 1 To 4

            ' Same selection rule as Section 2: rank 1 plus any style scoring less than 15 below
            ' it.
            If PrefScore(1) - PrefScore(x) < 15 Then

                ' Each selected style's block is followed by footer3, so the footer appears once
                ' per selected style. A code matching none of the four branches adds neither block
                ' nor footer.
                If Preference(x) = "GOA" Then
                    Goal3()
                    footer3()

                ElseIf Preference(x) = "EIA" Then
                    theorist3()
                    footer3()

                ElseIf Preference(x) = "CA" Then
                    reflector3()
                    footer3()
                ElseIf Preference(x) = "DLA" Then
                    pragmatist3()
                    footer3()
                End If
            End If
        Next
' Target of the All_Top jump, so that case leaves the routine without sending anything more.
next_x:
    End Sub



End Module

' Writes the body of a team learning-style report as HTML-style markup to file number 1, which
' must already be open because every text routine calls PrintLine(1, ...). RTFTInter1 walks a
' person's five styles in preference order and calls gtRtfTeamPref for each one. gtRtfTeamPref
' sets the shared modNewReport.TAdj adjectives from that person's score band, then calls the
' per-style routine that reads them. Other dispatchers map a style index to fixed delegation or
' reaction lists, RTFHiPpl2 and RTFHiPpl3 describe members grouped by band, and RTFTHeader lists
' names read from the database. The order of report sections is set entirely by the order in which
' the caller invokes these routines.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Scores are banded by inclusive ranges throughout. A person's own score is low for 0–29, middle
''' for 30–69 and high for 70–100; the team figure in the comparison routines is banded 0–39, 40–59
''' and 60–100. A value below 0 or above 100 matches no band, so the affected routine writes only
''' its enclosing font lines and no descriptive text.
''' </summary>
Module modTeamRTF

    ''' <summary>
    ''' Dispatches on a style index to the routine listing the duties in which the person plays an
    ''' optimal role. Index 0 gives Sensation Seeker, 1 Conscientious Achiever, 2 Emotionally
    ''' Intelligent Achiever and 3 Deep Learning Achiever, matching the style named in each callee's
    ''' text. Any other value, including 4, falls through the Select and writes nothing. Both
    ''' structures are handed on by reference unchanged.
    ''' </summary>
    Public Sub gtRtfTeamDevelop(ByRef N As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef nTt As Short)
        Select Case nTt
            Case 0
                RTFTAcHi2(N, G)
            Case 1
                RTFTReHi2(N, G)
            Case 2
                RTFTThHi2(N, G)
            Case 3
                RTFTPrHi2(N, G)
        End Select
    End Sub

    ''' <summary>
    ''' Writes the paragraphs comparing the person with the team for one style index, and the order
    ''' of steps matters. TAdj(1) to TAdj(4) live in modNewReport and are only read by the per-style
    ''' routines, so they must be filled here first from the same score the callee will band. For
    ''' example, a score of 45 falls in the middle band and sets TAdj(2) to "quite often". The
    ''' Activist routine's middle branch then prints "will be quite often involved".
    ''' </summary>
    Public Sub gtRtfTeamPref(ByRef NP As modProfileManager.NewProfileRecord, ByRef Tgn As modNewReport.GenType, ByRef Tn As modGraph.TNmType, ByRef nTr As Short)
        Dim nS, iTlr As Short
        ' NmScore is indexed by the style index itself, and each callee forces its own index to
        ' the same value before reading NmScore. For nTr from 0 to 4, the band chosen here and the
        ' band chosen inside the callee are therefore the same.
        nS = NP.NmScore(nTr)
        ' Bands are inclusive at both ends and are tested in ascending order, so 29 is low, 30 is
        ' middle, 69 is middle and 70 is high. Each matching band assigns all four slots, so no
        ' slot keeps a word from an earlier call once a band matches. A score outside 0–100 leaves
        ' all four slots as the previous call set them, but the callee then matches no band
        ' either.
        If nS >= 0 And nS <= 29 Then
            'Low
            modNewReport.TAdj(1) = "quite highly"
            modNewReport.TAdj(2) = "somewhat"
            modNewReport.TAdj(3) = "just below"
            modNewReport.TAdj(4) = "a little"
        ElseIf nS >= 30 And nS <= 69 Then
            'Middle
            modNewReport.TAdj(1) = "highly"
            modNewReport.TAdj(2) = "quite often"
            modNewReport.TAdj(3) = "fairly"
            modNewReport.TAdj(4) = "quite"
        ElseIf nS >= 70 And nS <= 100 Then
            'High
            modNewReport.TAdj(1) = "very highly"
            modNewReport.TAdj(2) = "generally"
            modNewReport.TAdj(3) = "just above"
            modNewReport.TAdj(4) = "very"
        End If
        ' Only indices 0 to 4 have a branch. Any other index still sets TAdj above
        ' but writes no paragraph. The literal passed as the last argument is overwritten by the
        ' callee through ByRef, which leaves this routine's own nTr unchanged.
        Select Case nTr
            ' Each callee receives the same array and reads only its own element of it, as
            ' AvTNmS(0) for Activist through AvTNmS(4) for Goal Oriented Achiever. It then bands
            ' that element with the team ranges.
            Case 0
                RTFActivistPref(NP, Tgn, Tn.Av, 0)
            Case 1
                RTFReflectorPref(NP, Tgn, Tn.Av, 1)
            Case 2
                RTFTheoristPref(NP, Tgn, Tn.Av, 2)
            Case 3
                RTFPragmatistPref(NP, Tgn, Tn.Av, 3)
            Case 4
                RTFGOAPref(NP, Tgn, Tn.Av, 4)
        End Select
    End Sub

    ''' <summary>
    ''' Has the same dispatch shape as gtRtfTeamDevelop, but the callees list the team activities
    ''' the person learns least from under each style. Index 0 gives Sensation Seeker, 1
    ''' Conscientious Achiever, 2 Emotionally Intelligent Achiever and 3 Deep Learning Achiever.
    ''' Index 4 and any other value write nothing.
    ''' </summary>
    Public Sub gtRtfTeamReact(ByRef N As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef nTt As Short)
        Select Case nTt
            Case 0
                RTFTEncAc3(N, G)
            Case 1
                RTFTEncRe3(N, G)
            Case 2
                RTFTEncTh3(N, G)
            Case 3
                RTFTEncPr3(N, G)
        End Select
    End Sub

    ''' <summary>
    ''' Writes one fixed paragraph inside a size-2 font block. Only two parts vary: the trimmed
    ''' first name, which opens the paragraph, and Gen(0), which starts the second sentence. Trim
    ''' removes any padding around the stored first name, so the name sits flush against the
    ''' following word.
    ''' </summary>
    Public Sub RTFHiRT(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>")
        PrintLine(1, "" & Trim(nR.PFirstName) & " would like team members to work hard in an independent and rational manner. " & Tg.Gen(0) & " realises that unity cannot be forced on other members of the team as at the end of the day teamwork will develop as a result of being a shared conclusion whereby everyone is aware of the need to work hard and leave emotions out of the equation. ")
        PrintLine(1, "</font>")
    End Sub

    ''' <summary>
    ''' For each of the five styles, finds the highest band of member names that is not empty,
    ''' checking PHi, then PMd, then PLo. It prints those names under a "highest scoring" heading
    ''' and adds the paragraph for that band. For example, if PHi(3) is empty and PMd(3) holds
    ''' names, the scan stops at nP = 1 and the average Deep Learning Achiever paragraph follows the
    ''' list.
    ''' </summary>
    Public Sub RTFHiPpl2(ByRef TNm As modGraph.TNmType, ByRef Tg As modNewReport.GenType)
        Dim nR As Short
        Dim TNmSet As String
        Dim nP, iTlr As Short
        Dim nTt As Short
        Dim sAdjLo, sAdjMd As String

        PrintLine(1, "<font size = '2'>")

        ' nTt indexes the per-style name arrays and also selects the paragraph block below. The
        ' values 0–4 follow the same style order as the dispatchers above.
        For nTt = 0 To 4

            ' Stepping down from 2 lets the high band win whenever it has names. If all three
            ' bands are empty, the loop runs to completion and leaves nP at -1, with TNmSet
            ' holding the empty PLo value. The heading then prints with no names, and no case in
            ' the nested Select matches, so no description follows.
            For nP = 2 To 0 Step -1
                Select Case nP
                    Case 0
                        TNmSet = TNm.PLo(nTt)
                    Case 1
                        TNmSet = TNm.PMd(nTt)
                    Case 2
                        TNmSet = TNm.PHi(nTt)
                End Select
                ' Len returns 0 both for an empty string and for one never assigned, so an array
                ' element that was never set counts as a band with no members.
                If Len(TNmSet) > 0 Then
                    Exit For
                End If
            Next nP

            ' The heading is written before any check that a band had names, so every style gets a
            ' heading even when all bands were empty. A literal "s" is appended to
            ' modNewReport.PT(nTt) inside the bold text.
            PrintLine(1, "<font size = '2'>The following members of the team are the highest scoring <b> " & modNewReport.PT(nTt) & "s:</b><p><p>")
            PrintLine(1, "<t><font size = '2'> " & TNmSet & "</font><p><p> ")

            ' Each outer case pairs the style index with the style named in its text: 0 Sensation
            ' Seeker, 1 Conscientious Achiever, 2 Emotionally Intelligent Achiever, 3 Deep
            ' Learning Achiever and 4 Goal Oriented Achiever. Within each case, the inner Select
            ' on nP chooses low (0), average (1) or high (2) wording. That wording matches
            ' whichever band array supplied the names printed just above.
            Select Case nTt
                'Activist Diagnostics
                Case 0
                    Select Case nP
                        Case 0
                            'Activist low score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are low scoring Sensation Seekers who prefer the safety and security of what is known and thus tend to be " & sAdjLo & " uninvolved in new things that the team experiences. They have low curiousity and a low drive to learn new things.'<p>")
                            PrintLine(1, "They will want the team to consider the consequences of an action very carefully before doing anything new because, more than most, " & Tg.Gen(1) & " will tend to prefer what is known. In doing so, they will often not be the centre of attention within the team. <p><p>")
                        Case 1
                            'Activist middle score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>" & VB.Left("<font size = '2'>", 19) & "These team members are average Sensation Seekers who will be somewhat involved in creating new and interesting experiences for the team. They tend to be " & sAdjMd & " average in terms of curiousity and adventure and this tends to make them fairly keen about anything new. <p><p> ")
                        Case 2
                            ' Activist High score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are high Sensation Seekers who are involved fully and at the forefront of the team. They are exploratory and curious and enjoy initiating projects. They embrace new concepts and not sceptical - this tends to make them enthusiastic about anything new. ")
                            PrintLine(1, "<font size = '2'>They try to influence and lead the team so that it acts first and considers the consequences afterwards. They tackle problems with enthusiasm and by brainstorming. They love excitement and thrive on the challenge of new experiences. At the same time, they can be bored with implementation and longer term consolidation. They seek to centre all team activities around themselves. <p><p>")
                    End Select
                    'Reflector diagnostics
                Case 1
                    Select Case nP
                        Case 0
                            ' Reflector Low score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are low scoring Conscientious Achievers who tend to be a bit low on responsibility and commitment to hard work. There may be a tendency for short cuts and not to have thought about things thoroughly before reaching a conclusion. On the other hand, they will tend not to delay in reaching a conclusion. <p><p> ")
                        Case 1
                            'Reflector Middle score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are average scoring Conscientious Achievers who are average on responsibility and commitment to hard work.<p><p>")
                        Case 2
                            ' Reflector High score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are high Conscientious Achievers who have high social responsibility and a high commitment to hard work. <p><p>")
                    End Select
                    'Theorist Diagnostics
                Case 2
                    Select Case nP
                        Case 0
                            'Theorist Low score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are low scoring Emotionally Intelligent Achievers who tend to have less emotional control of their decision making than others and yet who can also make quite intuitive decisions based on their emotions. They tend to have little interest in a detached, analytical and rational approach. They are likely to be comfortable with subjective judgements, lateral thinking and anything flippant. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average scoring Emotionally Intelligent Achievers who think problems through in somewhat of a logical way but nevertheless there may well be gaps in the logic. Their philosophy has only partial emphasis on rational and logical trains of thought and tend to be quite subjective and emotional as opposed to being detahed, analytical and dedicated to rational objectivity.<p><p>")
                        Case 2
                            'Theorist High score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are high scoring Emotionally Intelligent Achievers who are intensely rational and logical people who keep their emotions separate from their decisions. They tend to be perfectionists who won't rest easy until the team produces things that are tidy and fit into a rational scheme. As such, their philosophy prizes the rational and logical. <p><p>")
                    End Select
                    'Pragmatist Diagnostics
                Case 3
                    Select Case nP
                        Case 0
                            'Pragmatist low score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are low scoring Deep Learning Achievers who are expedient and practical in their approach to problems. They may be a bit naïve but they focus on doing as opposed to researching. <p><p>")
                        Case 1
                            'Pragmatist moderate score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are average Deep Learning Achievers who are relatively keen to implement and yet also see some advantage in research and knowledge. They prefer to get on with things and will act reasonably quickly and confidently to ideas that attract them. They tend to be a little impatient with ruminating and open-ended discussions during team meetings. As something of practical, down to earth person, they are relatively comfortable when making practical decisions and solving problems. <p><p>")
                        Case 2
                            'Pragmatist High score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are high Deep Learning Achievers who love to learn about things. They want the team to think and reflect before they act and often have new ideas derived from their research; some of which will be a little bit too academic for practice. <p><p>")
                    End Select
                    'Goal Oriented Achiever Dialogue
                Case 4
                    Select Case nP
                        Case 0
                            PrintLine(1, "<font size = '2'>These team members are low scoring Goal Oriented Achievers who tend not to plan too far ahead and who can lack the confidence in themselves to succeed. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average Goal Oriented Achievers who have some tendency to set hard and specific goals and who have some confidence in their ability to meet them. <p><p>")
                        Case 2
                            PrintLine(1, "<font size = '2'>These team members are high Goal Oriented Achievers who set hard and specific goals and who have the confidence in themselves to meet these goals. Their sense of direction will inspire and direct the team towards new successes. <p><p>")
                    End Select
            End Select
        Next nTt
        ' Closes the single font tag written before the loop began. The per-paragraph tags written
        ' inside the loop are not counted here.
        PrintLine(1, "</font>")
    End Sub
    ''' <summary>
    ''' Writes the "no learning weaknesses" statement only when WeakHML holds 2 for all five styles.
    ''' Any other combination, including four of five, writes nothing at all, not even the font
    ''' lines. For example, WeakHML = (2,2,2,1,2) fails the fourth test and the routine returns
    ''' without output.
    ''' </summary>
    Public Sub RTFHiWeak3(ByRef TNm As modGraph.TNmType, ByRef Tg As modNewReport.GenType)
        ' VB's And evaluates every comparison rather than stopping at the first False. This is
        ' harmless here because each operand is a plain array read, but elements 0 to 4 must exist
        ' or the read raises an index error.
        If TNm.WeakHML(0) = 2 And TNm.WeakHML(1) = 2 And TNm.WeakHML(2) = 2 And TNm.WeakHML(3) = 2 And TNm.WeakHML(4) = 2 Then
            'Top Dialogue
            PrintLine(1, "<font size = '2'>")
            PrintLine(1, "<b> Since all members of the team are high scorers on all five learning styles, the team does not appear to have any learning weaknesses.</b><p><p>")
            PrintLine(1, "</font>")
        End If
    End Sub
    ''' <summary>
    ''' Writes the fixed disclaimer paragraph. It takes no parameters and needs only file 1 to be
    ''' open, so the caller can place it anywhere in the report.
    ''' </summary>
    Public Sub RTFTDisc()
        PrintLine(1, "<font size = '2'><br/><br/>")
        PrintLine(1, "The authors of the questionnaire and of this report writer have made every effort to make their work as accurate as possible. However the authors, distributors and publishers can take responsibility neither for the accuracy of this report nor for any use of the report. Sole liability for over- interpretation and incorrect use of this report and questionnaire lie with the purchaser of this product. </p></p>")
        PrintLine(1, "</font>")
    End Sub
    ''' <summary>
    ''' VB.Left("&lt;font size = '2'&gt;", 19) asks for 19 characters of a 17-character string, so
    ''' it returns the whole tag. Every line built with it therefore starts with a complete size-2
    ''' font tag. The list itself is fixed; only the trimmed first name, Gen(1) in the subject slots
    ''' and Gen(3) in the possessive slot before "own" vary.
    ''' </summary>
    Public Sub RTFTEncAc3(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        'Activists2
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "If " & Trim(nR.PFirstName) & " is encouraged to be a <b> Sensation Seeker</b>  ," & Tg.Gen(1) & " will learn least from, and may react against, team activities where " & Tg.Gen(1) & " is:<p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to engage in passive learning(i.e. listening to lectures, monologues, explanations, statements of how things should be done, reading, watching). <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to remain on the periphery of what is happening. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> required to engage in repetitive and solitary work (i.e. reading, self-study, writing, thinking on " & Tg.Gen(3) & " own)<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to put a lot of effort in to what seems very mundane<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to repeat essentially the same activity over and again (i.e. when practising). <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> given precise and very complete instructions with little room to experiment<p><p>")
        PrintLine(1, "<font size = '2'></font>")
    End Sub

    ''' <summary>
    ''' Gives the Conscientious Achiever version of the "learns least from" list, reached from
    ''' gtRtfTeamReact with index 1. Unlike the Sensation Seeker version, the opening sentence
    ''' repeats the trimmed first name as the subject of "will learn least", and Gen(1) appears only
    ''' after "where". The six bullet items are fixed text.
    ''' </summary>
    Public Sub RTFTEncRe3(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        'Reflector
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "If " & Trim(nR.PFirstName) & " is encouraged to be a <b> Conscientious Achiever</b>  " & Trim(nR.PFirstName) & " will learn least from, and may react against, team activities where " & Tg.Gen(1) & " is:<p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> fellow team members are irresponsible. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> action without planning is needed<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> there is little time for organization of ideas. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> given insufficient information on which to base a conclusion. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> worried by time pressures or rushed from one activity to another. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to make short cuts or do a superficial job. <p><p>")
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Emotionally Intelligent Achiever version, reached with index 2. It opens with one
    ''' font tag and closes with a single &lt;/font&gt;, and between them writes the lead-in
    ''' sentence and three fixed bullet items.
    ''' </summary>
    Public Sub RTFTEncTh3(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        'Theorist
        PrintLine(1, "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "If " & Trim(nR.PFirstName) & " is encouraged to be a <b> Emotionally Intelligent Achiever</b>  " & Trim(nR.PFirstName) & " will learn least from, and may react against team activities where " & Tg.Gen(1) & " is:<p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> pitch-forked into doing something intuitive and which lacks logic. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to participate in situations emphasising emotions and feelings. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> asked to act or decide without a basis in rationality, good sense, policy, principle or concept. <p><p>")
        PrintLine(1, "</font>")
    End Sub
    ''' <summary>
    ''' Gives the Deep Learning Achiever version, reached with index 3. Gen(1) fills both subject
    ''' slots in the first bullet as well as the lead-in, so all four occurrences change together if
    ''' the Gen entries change.
    ''' </summary>
    Public Sub RTFTEncPr3(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        'Pragmatist
        PrintLine(1, "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "If " & Trim(nR.PFirstName) & " is encouraged to be a <b> Deep Learning Achiever</b>  " & Tg.Gen(1) & " will learn least from, and may react against, team activities where " & Tg.Gen(1) & " is:<p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> assigned a task where the learning is not related to a strategic need " & Tg.Gen(1) & " recognises and " & Tg.Gen(1) & " cannot see an immediate relevance to or practical benefit from. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> given an activity which seems close to reality and which requires expedience to get the job done<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> given a duty where there is clear practical guidelines on how to do it<p>")
        PrintLine(1, "</font>")
    End Sub
    ''' <summary>
    ''' Gives the Goal Oriented Achiever version of the list, following the same lead-in pattern
    ''' with Gen(1) in both subject slots and three fixed bullet items.
    ''' </summary>
    Public Sub RTFTEncGO3(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        'Goal Oriented Achiever
        PrintLine(1, "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "If " & Trim(nR.PFirstName) & " is encouraged to be a <b> Goal Oriented Achiever</b>  " & Tg.Gen(1) & " will learn least from, and may react against, team activities where " & Tg.Gen(1) & " is:<p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> assigned a task where the learning is related to an immediate need. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> little opportunity to develop and master new skills. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> little opportunity to develop self-confidence<p>")
        PrintLine(1, "</font>")
    End Sub
    ''' <summary>
    ''' Mirrors RTFHiPpl2 for a "lowest scoring" heading: the band scan runs upward, so the lowest
    ''' band with names supplies both the names and the paragraph. For example, if PLo(0) is empty
    ''' but PMd(0) has names, nP stops at 1. The average Sensation Seeker text is then written under
    ''' the "lowest scoring" heading, because the heading wording does not depend on which band was
    ''' found.
    ''' </summary>
    Public Sub RTFHiPpl3(ByRef TNm As modGraph.TNmType, ByRef Tg As modNewReport.GenType)
        Dim nR As Short
        Dim TNmSet As String
        Dim nP, iTlr As Short
        Dim nTt As Short
        Dim nTt0, nTt1, nTt2 As String
        PrintLine(1, "<font size = '2'>")
        For nTt = 0 To 4
            ' Counting up lets PLo win whenever it has names. If every band is empty, the For loop
            ' finishes with nP = 3, which no inner case handles. Only the heading and an empty
            ' name line are written for that style.
            For nP = 0 To 2
                Select Case nP
                    Case 0
                        TNmSet = TNm.PLo(nTt)
                    Case 1
                        TNmSet = TNm.PMd(nTt)
                    Case 2
                        TNmSet = TNm.PHi(nTt)
                End Select
                ' Comparing with "" also treats a string that was never assigned as empty, because
                ' VB string comparison treats Nothing as equal to the empty string.
                If TNmSet <> "" Then
                    Exit For
                End If
            Next nP
            PrintLine(1, "<font size = '2'>The following members of the team are the lowest scoring <b> " & modNewReport.PT(nTt) & "s:</b><p><p>")
            PrintLine(1, "<t><font size = '2'> " & TNmSet & "</font><p><p> ")
            ' The style-to-text mapping matches RTFHiPpl2: 0 is Sensation Seeker through 4 Goal
            ' Oriented Achiever. Within each case, nP values 0, 1 and 2 select low, average and
            ' high wording.
            Select Case nTt
                Case 0
                    'Activist low score diagnostics and descriptors:
                    Select Case nP
                        Case 0
                            PrintLine(1, "<font size = '2'>These team members are low Sensation Seekers who prefer the safety and security of what is known. They do not seek out new sensations and activities. As a result, they tend to be somewhat conservative and traditional in viewpoint and like the team to progress at a very steady and safe rate. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average Sensation Seekers who are somewhat happy with the prospect of excitement and the thrill of new opportunties whilst also liking and enjoying the safety and security of what is familiar. <p><p>")
                        Case 2
                            PrintLine(1, "<font size = '2'>These team members are high Sensation Seekers. High Sensation Seekers are exploratory and curious such that the will be involved with the team and forever pushing fellow team mebers onwards. <p><p>")
                    End Select
                    'Reflector diagnostics
                Case 1
                    Select Case nP
                        Case 0
                            ' Reflector Low score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are low scoring Conscientious Achievers who have a tendency towards taking short-cuts and not taking things too seriously. <p><p>")
                        Case 1
                            'Reflector Middle score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are average scoring Conscientious Achievers who have the capacity to see the need for short cuts and lack of seriousness on occasion whilst on other occasions will be responsible and serious. <p><p>")
                        Case 2
                            ' Reflector High score diagnostics
                            PrintLine(1, "<font size = '2'>These team members are high Conscientious Achievers who will tend to be very responsible and serious in the way that they approach problems. <p><p>")
                    End Select
                    'Theorist Diagnostics
                Case 2
                    Select Case nP
                        Case 0
                            'Theorist Low score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>Low Emotionally Intelligent Achievers who tend to be somewhat intuitive and trusting to luck. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average Emotionally Intelligent Achievers who sometimes trust to luck and intuition whilst at other times will tend to be rational and analytical in what they do. <p><p>")
                        Case 2
                            'Theorist High score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are high Emotionally Intelligent Achievers who are highly rational and analytical in what they do. <p><p>")
                    End Select
                    'Pragmatist Diagnostics
                Case 3
                    Select Case nP
                        Case 0
                            'Pragmatist low score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are low scoring Deep Learning Achievers who tend to be expedient and practical. They tend to focus on the problem as opposed to wanting to know more about the issues which are involved. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average Deep Learning Achievers who are relatively expedient and practical whilst also relatively interested in knowing more about the issues which underlie the problem. <p><p>")
                        Case 2
                            'Pragmatist High score diagnostics and descriptors:
                            PrintLine(1, "<font size = '2'>These team members are high Deep Learning Achievers who are very interested in knowing more about the underlying issues which are involved. They read widely and think deeply, but this also tends to mean that they lack a practical focus which gets the job done in an expedient way. <p><p>")
                    End Select
                    'Goal Oriented Achiever diagnostics
                Case 4
                    Select Case nP
                        Case 0
                            PrintLine(1, "<font size = '2'>These team members are low scoring Goal Oriented Achievers who tend not to select hard and specific goals and who do not set out to master the issue involved and as a result tend not to have much confidence in their abilities. Such people might try their best but this does not provide enough focus to direct cognitive resources towards solving the problem. <p><p>")
                        Case 1
                            PrintLine(1, "<font size = '2'>These team members are average Goal Oriented Achievers who tend to set reasonably specific and hard goals, have reasonable confidence in their abilities, and who generally want to master most situations . <p><p>")
                        Case 2
                            PrintLine(1, "<font size = '2'>These team members are high Goal Oriented Achievers who set hard and specific goals, are confident in their abilities to achieve these goals and who devote their cognitive resources as needed towards mastering problems. <p><p>")
                    End Select
            End Select
        Next nTt
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Deep Learning Achiever delegation list, reached from gtRtfTeamDevelop with index
    ''' 3. Each of the three bullets is preceded by its own line that opens another size-2 font tag.
    ''' The lead-in names the person by trimmed first name and uses Gen(1) as the subject of "is
    ''' given responsibility".
    ''' </summary>
    Public Sub RTFTPrHi2(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With a preference for the Deep Learning Achiever Style " & Trim(nR.PFirstName) & " will play an optimal role in the team where " & Tg.Gen(1) & " is given responsibility to develop: <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> a link between deeper knowledge and the problem or opportunity. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> background principles. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> general rules to apply to different situations. <p><p> ")
        PrintLine(1, "<font size = '2'>" & "</font>")
    End Sub
    ''' <summary>
    ''' Writes the Section 3 heading in a size-3 font, followed by the fixed paragraph introducing
    ''' the worst-case delegation scenario. No name or Gen entry is inserted, so the text is the
    ''' same for every person.
    ''' </summary>
    Public Sub RTFTIntro3(ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "<br/><font size = '3'><b> Section 3: Worst case scenario: Delegation of duties to exactly the wrong people</b> </font><p><p><br/><br/>")
        PrintLine(1, "<font size = '2'><font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "A team that does not have information about how to delegate responsibility to the team members may do the delegation randomly or entirely wrong. The following scenario is the worst case scenario where the wrong members of the team are encouraged to undertake duties to which they are ill-suited to. <p><p>")
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Sensation Seeker delegation list, reached with index 0, with four bullet items
    ''' each preceded by a font-tag line. The last line builds its closing tag from two pieces,
    ''' "&lt;/font" and " &gt;", so the output reads "&lt;/font &gt;".
    ''' </summary>
    Public Sub RTFTAcHi2(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With a preference for the Sensation Seeker Style " & Trim(nR.PFirstName) & " will play an optimal role in the team where " & Tg.Gen(1) & " is given responsibility in, <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> being exploratory and curious<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> crisis management. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> taking the limelight and being involved in high visibility activities. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> 'having a go' to see what happens.<p><p>")
        PrintLine(1, "<font size = '2'>" & "</font" & " >")
    End Sub
    ''' <summary>
    ''' Gives the Emotionally Intelligent Achiever delegation list, reached with index 2. Gen(1)
    ''' appears both in the lead-in and inside the second bullet, and the three bullets are written
    ''' as continuations of the lead-in sentence.
    ''' </summary>
    Public Sub RTFTThHi2(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With a preference for the Emotionally Intelligent Achiever Style " & Trim(nR.PFirstName) & " will play an optimal role in a team where " & Tg.Gen(1) & " is given responsibility and time to develop: <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> a rational system or a logical model. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> where " & Tg.Gen(1) & " has the chance to question the logic behind something. <p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> can listen to or read about ideas and concepts that emphasise rationality or logic. <p><p> ")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "</font>")
    End Sub
    ''' <summary>
    ''' Gives the Conscientious Achiever delegation list, reached with index 1. Gen(1) is the
    ''' subject throughout, where the other lists use the first name, and Gen(3) is the possessive
    ''' in "own time".
    ''' </summary>
    Public Sub RTFTReHi2(ByRef NP As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With a preference for the Conscientious Achiever Style " & Tg.Gen(1) & " will play an optimal role in a team where " & Tg.Gen(1) & " is given opportunity to develop, <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> responsibilities and ways to be careful<p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> ways to think before acting, to assimilate before commenting (i.e. time to prepare, a chance to read in advance a brief giving background data). <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> can make a decision in " & Tg.Gen(3) & " own time. <p><p>")
        PrintLine(1, "<font size = '2'></font>")
    End Sub

    ''' <summary>
    ''' Gives the Goal Oriented Achiever delegation list: a lead-in with Gen(1) in both subject
    ''' slots, followed by four fixed bullet items.
    ''' </summary>
    Public Sub RTFTGOHi2(ByRef NP As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'>" & "" & VB.Left("<font size = '2'>", 19) & "")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With a preference for the Goal Oriented Achiever Style " & Tg.Gen(1) & " will play an optimal role in a team where " & Tg.Gen(1) & " is given responsibility to develop <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> goals, objectives, mission statements. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> plans of how to succeed. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> specific targets. <p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t> an intense focus on the problem. <p><p>")
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Writes the Section 2 heading and its introduction. The trimmed first name appears twice,
    ''' Gen(1) twice as a subject, and Gen(3) once as the possessive before "learning style".
    ''' </summary>
    Public Sub RTFTIntro2(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'><font size = '2'><br/>")
        PrintLine(1, "<br/><font size = '3'><b> Section 2: Delegating team responsibilities to achieve maximum potential</b></font> <p><p><br/><br/>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "Where " & Trim(nR.PFirstName) & "'s learning preference and team activity are similar, " & Tg.Gen(1) & " is likely to be successful in, and useful in, the team. If there is a mismatch " & Tg.Gen(1) & " is much less likely to be a successful team player. Successful teams delegate activities to team members that match their learning preferences; whereas unsuccessful teams generally do not take this into account. In this section we show how " & Trim(nR.PFirstName) & " can choose team activities which are likely to dovetail with " & Tg.Gen(3) & " learning style. This section then shows which members of the team excel in each learning style. Give these team members responsibilities in these areas! <p><p>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "</font>")
    End Sub
    ''' <summary>
    ''' Writes a leadership paragraph for someone described as strong in both sensation seeking and
    ''' goal orientation, followed by a fourteen-item numbered list. Gen(0) opens five sentences,
    ''' Gen(2) is the object of "enable" and Gen(3) the possessive before "vision". Nothing here
    ''' checks the scores, so the caller decides when this text applies.
    ''' </summary>
    Public Sub RTFHiAP(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        Dim lStr As String
        ' lStr is fixed at "well", so the opening always reads "With well developed skills".
        ' Changing this one assignment changes that phrase.
        lStr = "well"

        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "With " & lStr & " developed skills in sensation seeking which leads to being curious and exploratory and in being goal oriented " & Trim(nR.PFirstName) & " will tend to have energy and a clear and engaging set of goals that can enable " & Tg.Gen(2) & " to organise the team. " & Tg.Gen(0) & " has the potential to lead the team so that it can accomplish its objectives. " & Tg.Gen(0) & " can make things happen by challenging the status quo and by taking planned risks to achieve objecives. " & Tg.Gen(0) & " sets goals which the rest of the team accept if " & Tg.Gen(3) & " vision involves ideas generated by the rest of the team. " & Tg.Gen(0) & " has the potential to inspire the team to share this dream but only by including the rest of the team. Good ways for " & Trim(nR.PFirstName) & " to encourage team development are by: <p><p>")

        ' Each numbered item is preceded by a line that opens two size-2 font tags. The numbering
        ' is literal text, so inserting or removing an item means renumbering the following items
        ' by hand.
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>1. assessing and keeping in sight the team's goals <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>2. promoting the development of individuality of skill but commonality of purpose <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>3. confronting grievances and conflicts <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>4. initiating planned developments <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>5. encouraging the team to learn positive lessons from failures <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>6. preparing a mission statement <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>7. encouraging open communication <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>8. revising and updating the vision <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>9. acknowledging other team member's accomplishments <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>10.  measuring achievements against goals that have been set<p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>11. fostering motivation by ensuring the tasks are challenging <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>12. reinforcing team co-operation by means of a psychological group pledge or contract <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>13. assigning team members to different tasks <p>")
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<t>14. developing team identity. <p><p>")
        PrintLine(1, "<font size = '2'>" & "</font>")
    End Sub


    ''' <summary>
    ''' Writes the person's own Sensation Seeker paragraph, then one team-comparison paragraph. The
    ''' person's score picks one of three self bands, and inside it AvTNmS(0) picks one of three
    ''' team bands, giving nine combinations. For example, a self score of 75 with a team figure of
    ''' 50 selects the high self text and then the high-self, average-team text. That text reads
    ''' TAdj(2), which gtRtfTeamPref sets to "generally" for a high score.
    ''' </summary>
    Public Sub RTFActivistPref(ByRef nR As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef AvTNmS() As Short, ByRef nTr As Short)
        Dim nP, aP, MyEr As Short
        PrintLine(1, "<font size = '2'>")
        ' nTr is overwritten with 0, so the score read is always the Activist element whatever
        ' index was passed in. Because the parameter is ByRef, a variable passed by the caller
        ' also becomes 0.
        nTr = 0
        nP = nR.NmScore(nTr)
        If nP >= 0 And nP <= 29 Then
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will want the team to prefer the safety and security of what is known. In doing so, " & G.Gen(1) & " will often not be the person who drives the team forward. <P> ")

            ' The array is read only after a self band has matched, so a self score outside 0–100
            ' never touches it. The team's middle range (40–59) is narrower than the self middle
            ' range (30–69), so the two bands are not interchangeable.
            aP = AvTNmS(0)
            If aP >= 0 And aP <= 39 Then
                'Self Low Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a relatively low Sensation Seeker in a team of low Sensation Seekers, " & G.Gen(1) & " is likely to be fairly detached from the 'loose knit' group of people who comprise the team. The team is likely to be sceptical about new learning experiences, and it is likely that the team will consolidate a position and make sure that any projects that are started are finished properly. In general, " & Trim(nR.PFirstName) & " and the team will function better if they actively engage in learning opportunities as opposed to simply relying on what is known. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self Low Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As quite a low Sensation Seeker in a team of average Sensation Seekers, " & Trim(nR.PFirstName) & " will sometimes feel that the team rushes into things a bit too quickly. The team will value " & G.Gen(3) & " expertise in finishing tasks however. " & Trim(nR.PFirstName) & " needs to develop " & G.Gen(3) & " learning opportunities here. <p><p>")

            ElseIf aP >= 60 And aP <= 100 Then
                'Self Low Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since the majority of the team are Sensation Seekers, " & Trim(nR.PFirstName) & " will often feel somewhat separate from the rest of the team. The team may be quite critical of " & G.Gen(3) & " reserved type of manner which they will interpret as lack of enthusiasm and energy for rushing into new projects. Nevertheless the team will often in fact be grateful for " & G.Gen(3) & " ability to finish projects and for " & G.Gen(3) & " ability to warn the team that finishing projects is just as important as starting them. <p><p>")

            End If
            'Self Average Score diagnostics and descriptors:
        ElseIf nP >= 30 And nP <= 69 Then

            ' Through gtRtfTeamPref this branch runs only for a score of 30–69, so TAdj(2) is
            ' "quite often" here. If the routine is called directly, the slot holds whatever word
            ' was last set.
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will be " & modNewReport.TAdj(2) & " involved in creating new and interesting experiences for the team. " & G.Gen(0) & " takes a relatively active role in the team and on occasion wants the team to be relatively more forward looking and dynamic; " & G.Gen(1) & " takes a lead in tackling problems by exploratory learning. <p><p>")


            aP = AvTNmS(0)
            If aP >= 0 And aP <= 39 Then
                'Self Average Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a moderately high Sensation Seeker in a team of low Sensation Seekers, " & Trim(nR.PFirstName) & " will tend to be more curious about things than the other team members. " & G.Gen(0) & " will tend to be slightly more enthusiastic than other members but will still be able to relate to the steady pace that the team is likely to work at. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self Average Tem Average Score diagnostics and descriptors:
                PrintLine(1, "<font size = '2'>As an average Sensation Seeker in a team of average Sensation Seekers, " & Trim(nR.PFirstName) & " will fit in quite well. As a whole the team will be able to learn through curiousity and exploratory learning quite well. Many members of the team would however benefit from developing their Sensation Seeker learning style by being more enthusiastic and by getting involved with the start-up of projects. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self Average Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since the majority of the team are high Sensation Seekers, the team will generally learn by curiousity and exploratory learning. This is in contrast to " & Trim(nR.PFirstName) & " who is a bit less curious. Quite often, " & G.Gen(1) & " will be a considerable asset to the team because " & G.Gen(1) & " tends to be a bit more sceptical than the other members whilst also being able to relate to their enthusiasm. " & G.Gen(4) & " role here maybe to warn other members of the team that the headlong rush to get involved can lead to problems. <p><p>")

            End If


        ElseIf nP >= 70 And nP <= 100 Then
            'Self High
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will be at the forefront of the team. " & G.Gen(0) & " and is enthusiastic about initiating projects. " & G.Gen(0) & " is curious and not sceptical - this tends to make " & G.Gen(2) & " " & modNewReport.TAdj(1) & " enthusiastic about anything new. <p><p>")


            ' The high self sentence just above reads TAdj(1), which gtRtfTeamPref sets to "very
            ' highly" for scores of 70–100. That makes the sentence read "... very highly
            ' enthusiastic about anything new".
            aP = AvTNmS(0)
            If aP >= 0 And aP <= 39 Then
                'Self High Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a high Sensation Seeker in a team of low Sensation Seekers, " & Trim(nR.PFirstName) & " will sometimes feel frustrated at the lack of pace that the other team members work at. " & G.Gen(0) & " will tend to be the person who drives the team forward into new learning opportunities. It is likely that " & G.Gen(1) & " will have more social skills than many of the other team members. " & G.Gen(0) & " may feel that some of the other team members exert social pressure on " & G.Gen(2) & " to slow down - in general, " & G.Gen(0) & " should resist such temptation. In fact, all parties have much to learn about each other. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self High Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Being a high Sensation Seeker in a team of average Sensation Seekers will tend to mean that " & Trim(nR.PFirstName) & " is " & modNewReport.TAdj(2) & " more exploratory than the other members. There is likely to be something of a tendency for some of the other team members to look to " & G.Gen(2) & " for enthusiasm, leadership and initiative. <p><p>")

            ElseIf aP >= 60 And aP <= 100 Then
                'Self high Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Being part of a team in which the majority of people are Sensation Seekers means that many of the team have a similar nature to the above description. The effect of having a preponderance of lively and enthusiastic people keen on exploratory learning is that ideas are generated and work is started. The team is curious about new challenges and is enthusiastic about anything new. The team will thrive on these new experiences but will tend to be bored by actually getting the mundane accomplished. <p><p>")
            End If
        End If
        ' This closing pair is written on every path, including a self score outside 0–100. The
        ' routine therefore always emits at least its opening and closing font lines.
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Deep Learning Achiever version of the same self-band-then-team-band structure,
    ''' reading NmScore(3) and AvTNmS(3). Only the middle self sentence uses TAdj, slot 3, which
    ''' gtRtfTeamPref sets to "fairly" for scores of 30–69, giving "is fairly average in terms of
    ''' deeper knowledge". For example, a self score of 20 with a team figure of 65 writes the low
    ''' self sentence, then the high-team contrast text.
    ''' </summary>
    Public Sub RTFPragmatistPref(ByRef nR As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef AvTNmS() As Short, ByRef nTr As Short)
        Dim nP, aP, MyEr As Short
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        ' Forcing nTr to 3 ties the score lookup to the Deep Learning Achiever element, whatever
        ' argument was supplied.
        nTr = 3
        nP = nR.NmScore(nTr)
        If nP >= 0 And nP <= 29 Then
            'Self Low
            'Self Low score diagnostics & descriptors:

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " needs to research and understand more about the way that things work. <p><p>")


            aP = AvTNmS(3)
            ' The team test is repeated separately inside each self band, with the same three
            ' ranges. Editing one team range means editing it in all three places in this routine.
            If aP >= 0 And aP <= 39 Then
                'Self Low Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Both " & G.Gen(1) & " and the team will need to develop Deep Learning Achiever skills. Issues need to be more deeply understood at the conceptual level. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self Low Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will need to develop " & G.Gen(3) & " potential at deep learning as the team is in general more skilled at all of this than " & Trim(nR.PFirstName) & ". The team members will often think of " & Trim(nR.PFirstName) & " as a bit unknowledgeable about the deeper reasons for the way things work as they do. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self Low Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "On average the rest of the team is high in being Deep Learning Achievers. The team may well think of new and interesting concepts and think that " & Trim(nR.PFirstName) & " is a bit unknowledgeable but " & Trim(nR.PFirstName) & " will think of the team as too academic and not focused enough on the problem.<p> ")

            End If
            'Self Average
            'Self Average Score diagnostics and descriptors:
        ElseIf nP >= 30 And nP <= 69 Then

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is " & modNewReport.TAdj(3) & " average in terms of deeper knowledge concerning ideas, theories and techniques to see if they work in practice. <p><p>")


            aP = AvTNmS(3)
            If aP >= 0 And aP <= 39 Then
                'Self Average Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "In general the members of the team will be lower Deep Learning Achievers than " & Trim(nR.PFirstName) & ". As such, " & Trim(nR.PFirstName) & " will tend to take a leading role in looking for deeper understanding even though " & G.Gen(1) & " is not entirely easy with this role. " & Trim(nR.PFirstName) & " will tend to find that " & G.Gen(3) & " skills in this area will develop as responsibility will encourage this type of learning. However the rest of the team should also work on developing Deep Learning Achiever skills as well. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self Average Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a reasonably high Deep Learning Achiever amongst a team generally comprised of reasonably high Deep Learning Achievers, " & Trim(nR.PFirstName) & " and the rest of the team will find that some ideas are researched and considered at an appropriate depth. The team will act in a reasonably confident and reasonably quick manner. <p><p>")

            ElseIf aP >= 60 And aP <= 100 Then
                'Self Aaverage Team High Score diagnostics and descriptors:

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since the team is higher on average in terms of deep learning than " & Trim(nR.PFirstName) & ", " & G.Gen(1) & " can be a bit of an asset to the team in that " & G.Gen(1) & " encourages the team to maintain a sense of reality over what can and can not be done. In general the team will be brimming with research ideas and changes and sometimes " & Trim(nR.PFirstName) & " will feel these ideas lack practicality. Some of the rest of the team may however feel that " & G.Gen(1) & " should develop " & G.Gen(3) & " skills at being more intellectually knowledgeable about things. <p><p>")

            End If
            'Self High
        ElseIf nP >= 70 And nP <= 100 Then

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " wants the team to research ideas, theories and techniques and is less interested in seeing how they work in practice. <p><p>")


            aP = AvTNmS(3)
            ' For example, a self score of 80 with a team figure of 20 writes the high self
            ' sentence, then the text contrasting an idea-rich person with a conservative,
            ' practical team.
            If aP >= 0 And aP <= 39 Then
                'Self High Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will often be frustrated by the other members of the team because " & G.Gen(1) & " is brimming full of ideas that " & G.Gen(1) & " wants the rest of the team to consider, yet the team is generally conservative and practical. The team will generally consider " & Trim(nR.PFirstName) & " as too intellectual - in general, they will tend to feel that " & G.Gen(1) & " will be a bit academic in perspective. " & Trim(nR.PFirstName) & ", on the other hand, will find many of the other team members to be not very well researched.<p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self High Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will be somewhat more of a Deep Learning Achiever than many of the other team members. As such, " & G.Gen(1) & " will be more keen on researching ideas than many of the other team members and will often feel restrained by the more focused but less deep approach adopted by other members of the team. Nevertheless, " & G.Gen(1) & " should realise that sometimes focus is useful and therefore that the rest of the team may well have a useful contribution to make even if research is also very useful. <p><p>")

            ElseIf aP >= 60 And aP <= 100 Then
                'Self High Team High score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a high Deep Learning Achiever in a team of high Deep Learning Achievers, " & Trim(nR.PFirstName) & " will find that many of the members of the team are also strong in research and knowledge. The group will in general be eager to learn more about issues but sometimes gets lost in the ideas and loses focus on the solutions. par<p>")

            End If
        End If

        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Conscientious Achiever version, reading NmScore(1) and AvTNmS(1). Each self
    ''' paragraph spans two PrintLine calls, and the first call has no closing &lt;p&gt;, so the two
    ''' lines read as one paragraph. Through gtRtfTeamPref, a low self score with a low team makes
    ''' TAdj(4) read "a little" ("rely a little on hearsay"). A high self score with a 40–59 team
    ''' makes TAdj(3) read "just above".
    ''' </summary>
    Public Sub RTFReflectorPref(ByRef nR As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef AvTNmS() As Short, ByRef nTr As Short)
        Dim nP, aP, MyEr As Short
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        ' nTr is forced to 1, so the Conscientious Achiever score is always the one banded here.
        nTr = 1
        nP = nR.NmScore(nTr)

        If nP >= 0 And nP <= 29 Then
            'Self low score
            'Self low score diagnostics & descriptor

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " likes to make quick decisions and does not like the team to ponder experiences and observe them from different perspectives. " & G.Gen(0) & " will be comfortable making decisions based on limited amounts of data and thus will have a tendency not to be highly conscientious and think things through thoroughly before reaching a conclusion.")
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "As a result, " & G.Gen(1) & " tends to rely on intuition and personal experiences and can appear to be a bit lacking in responsibility and hard work.  On the other hand though, " & G.Gen(1) & " will tend not to delay in reaching a conclusion and" & G.Gen(1) & " may well make points in discussion without sufficient forethought. <p><p>")

            aP = AvTNmS(1)
            ' Within the low self band, only this low-team branch uses a TAdj slot.
            If aP >= 0 And aP <= 39 Then
                'Self Low Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Not only is " & Trim(nR.PFirstName) & " quite a low Conscientious Achiever but so are also many other members of the team. All this tends to indicate that the team will tend not to consider a problem very deeply prior to making a decision. Instead the team will tend to rely " & modNewReport.TAdj(4) & " on hearsay or general impressions. " & Trim(nR.PFirstName) & " and the team as a whole should aim to develop their Conscientious Achiever opportunities as this is a team weakness. <p><p>")


            ElseIf aP >= 40 And aP <= 59 Then
                'Self Low Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since many members of the team are reasonably successful Conscientious Achievers, " & Trim(nR.PFirstName) & " will sometimes find that these team members work too hard on the details. These team members on the other hand will feel that " & Trim(nR.PFirstName) & " has not thought about the problem fully enough. Many of the team members, including " & Trim(nR.PFirstName) & ", could do with developing their Conscientious Achiever style. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self Low Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since many members of the team have at quite high conscientious abilities, " & Trim(nR.PFirstName) & " will sometimes find that these team members ponder too much on details and seem to work much too hard. These team members on the other hand will feel that " & Trim(nR.PFirstName) & " has not thought about the problem fully enough. " & Trim(nR.PFirstName) & " could do with developing a better Conscientious Achiever style. <p><p>")

            End If
        ElseIf nP >= 30 And nP <= 69 Then
            'Self average
            'Self average score diagnostics and descriptors:

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " would generally prefer the team to stand back at meetings, take responsibility and think issues through thoroughly." & G.Gen(0) & " will tend to be reasonably responsible and will have some tendency to think about things before making a conclusion. ")
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "Thus whilst conscientiousness and responsibility is reasonably well developed, the compulsive need for detail is not so great as to postpone reaching definitive conclusions. " & G.Gen(4) & " philosophy is to be only relatively conscientious and thoughtful - " & G.Gen(1) & " will not consider all possible angles and implications before making a move but, on the other hand, " & Trim(nR.PFirstName) & " is probably also quite comfortable either in the driving seat or the back seat in meetings and discussions - thus whilst " & G.Gen(1) & " has some enjoyment observing other people in action, listening to others and getting the drift of the discussion at team meetings before making a point, " & G.Gen(1) & " is also reasonably happy doing and taking a practical lead. <p><p>")

            aP = AvTNmS(1)
            ' With a middle self score, gtRtfTeamPref has set TAdj(3) to "fairly" and TAdj(4) to
            ' "quite". This branch therefore reads "the team is only fairly average" and "this is
            ' still quite limited".
            If aP >= 0 And aP <= 39 Then
                'Self Average Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is not a highly conscientious person and the team is only " & modNewReport.TAdj(3) & " average in this respect as well. Whilst, the more responsible and conscientious members of the team view problems from a bit more of a broader perspective, this is still " & modNewReport.TAdj(4) & " limited. The team needs to develop members' Conscientious Achiever styles. <p><p>")


            ElseIf aP >= 40 And aP <= 59 Then
                'Self Average Team Average Score diagnostics and descriptors:

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a " & modNewReport.TAdj(3) & " average Conscientious Achiever in a team of average Conscientious Achievers, " & Trim(nR.PFirstName) & " will fit in quite well from this respect. As a whole the team will be reasonably responsible and hard working, but could nevertheless generally benefit from developing a better Conscientious Achiever style so that the overall picture is better seen. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self Average Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As an average Conscientious Achiever in a team of high Conscientious Achievers, " & Trim(nR.PFirstName) & " will sometimes feel the team is a bit too detail oriented and exacting. As a whole though, the team will be responsible, conscientious and hard working. " & Trim(nR.PFirstName) & " would fit in even better by further improvement of this Conscientious Achiever style. <p><p>")

            End If

        ElseIf nP >= 70 And nP <= 100 Then
            'Self high Score
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " would like the team to be hard working, responsible, mature and detail oriented. " & G.Gen(0) & " is hard working and prefers the team to think deeply and properly before making a conclusion. ")
            ' Like the other self bands, the high self text is split across two PrintLine calls,
            ' and only the second ends with paragraph tags.
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "Indeed responsibility and hard work is what counts so " & G.Gen(1) & " there can be a tendency to put matters off so that matters can be properly considered.<p><p>")

            aP = AvTNmS(1)
            If aP >= 0 And aP <= 39 Then
                'Self High Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is a highly conscientious and responsible person whereas the team is below average in this respect. As such many members of the team will tend not to really put in the effort to see the whole picture. The team needs to develop members' Conscientious Achiever styles. <p><p>")


            ElseIf aP >= 40 And aP <= 59 Then
                'Self High Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Being a high Conscientious Achiever in a team which is " & modNewReport.TAdj(3) & " average in this respect indicates that " & Trim(nR.PFirstName) & " will be more likely than most be hard working, responsible and conscientious. Sometimes " & Trim(nR.PFirstName) & " will see the team as being a bit limited in terms of seeing the details behind the whole picture. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self High Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "In a team which is also comprised of highly conscientious and hard working people, " & Trim(nR.PFirstName) & " is likely to fit in quite well, at least from this perspective. The team will tend to spend a lot of time putting in hard work and being responsible so that things are thought through thoroughly before coming to a conclusion. The team will act with regard to the present, the future and with respect for each other's needs. Since most of the team see the details and issues, the team can ponder too much and delay coming to decisions. <p><p>")

            End If
        End If
        PrintLine(1, "<font size = '2'></font>")
    End Sub
    ''' <summary>
    ''' Gives the Goal Oriented Achiever version, reading NmScore(4) and AvTNmS(4). TAdj(3) appears
    ''' in the average-team sentence of both the middle and the high self bands. Through
    ''' gtRtfTeamPref, the same slot reads "fairly" for a middle self score and "just above" for a
    ''' high one.
    ''' </summary>
    Public Sub RTFGOAPref(ByRef nR As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef AvTNmS() As Short, ByRef nTr As Short)
        Dim nP, aP, MyEr As Short
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        ' nTr is forced to 4, so the Goal Oriented Achiever score is always the one banded here.
        nTr = 4
        nP = nR.NmScore(nTr)
        If nP >= 0 And nP <= 29 Then
            'Self low score
            'Self low score diagnostics & descriptor
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is not keen on setting goals and objectives. " & G.Gen(0) & " tend not to plan ahead. Goal setting and aiming to master new issues and problems are important skills in functional learning so developing these issues would be a good thing to achieve. <p><p>")
            aP = AvTNmS(4)
            If aP >= 0 And aP <= 39 Then
                'Self Low Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Not only is " & Trim(nR.PFirstName) & " quite a low Goal Oriented Achiever but so are also many other members of the team. All this tends to indicate that the team will tend not to set goals and objectives. " & Trim(nR.PFirstName) & " and the team as a whole should aim to develop Goal Oriented Achiever opportunities as this is a team weakness. <p><p>")
            ElseIf aP >= 40 And aP <= 59 Then
                'Self Low Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since many members of the team have at least reasonable goal oriented skills, " & Trim(nR.PFirstName) & " will sometimes find that these team members want to set too many objectives. These team members on the other hand will feel that " & Trim(nR.PFirstName) & " does not really focus on what the true objectives and goals really are. Many of the team members, including " & Trim(nR.PFirstName) & ", could however really do with developing their Goal Oriented Achiever style. <p><p>")
            ElseIf aP >= 60 And aP <= 100 Then
                'Self Low Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since many members of the team have at least quite high goal oriented achiever skills, " & Trim(nR.PFirstName) & " will sometimes find that these team members are too focused on objectives and goals. These team members on the other hand will feel that " & Trim(nR.PFirstName) & " has not enough focus on developing objectives and goals. " & Trim(nR.PFirstName) & " could do with developing a better Goal Oriented Achiever style. <p><p>")
            End If
        ElseIf nP >= 30 And nP <= 69 Then
            'Self average
            'Self average score diagnostics and descriptors:

            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " would generally prefer the team to have goals and objectives although greater focus on these issues can still be achieved. <p><p>")
            ' For example, a self score of 50 with a team figure of 45 writes the middle self
            ' sentence, then "As a fairly average Goal Oriented Achiever in a team of average Goal
            ' Oriented Achievers...".
            aP = AvTNmS(4)
            If aP >= 0 And aP <= 39 Then
                'Self Average Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is reasonably goal focused and the team on average is quite weak in this respect. As such many members of the team will not be as highly focused as " & Trim(nR.PFirstName) & "The team needs to develop members' Goal Oriented Achiever styles. <p><p>")
            ElseIf aP >= 40 And aP <= 59 Then
                'Self Average Team Average Score diagnostics and descriptors:

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a " & modNewReport.TAdj(3) & " average Goal Oriented Achiever in a team of average Goal Oriented Achievers, " & Trim(nR.PFirstName) & " will fit in quite well from this respect. As a whole the team will be reasonably focused on its objectives although progress could still be made in this respect. <p><p>")
            ElseIf aP >= 60 And aP <= 100 Then
                'Self Average Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As an average Goal Oriented Achiever in a team of high Goal Oriented Achievers, " & Trim(nR.PFirstName) & " will fit in quite well in this respect. As a whole the team will be able to focus on its objectives and goals very well. " & Trim(nR.PFirstName) & " would fit in even better by further improvement of this Goal Oriented Achiever style. <p><p>")
            End If
        ElseIf nP >= 70 And nP <= 100 Then
            'Self high Score
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " would like the team to really focus on its goals and objectives and develop the confidence to get the job done. <p><p>")
            aP = AvTNmS(4)
            ' For example, a self score of 90 with a team figure of 50 selects the average-team
            ' branch below, which through gtRtfTeamPref reads "a team which is just above average
            ' in this respect".
            If aP >= 0 And aP <= 39 Then
                'Self High Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is very highly goal oriented and the team is only poor in this respect. As such many members of the team will be unable to focus on goals and objectives which will mean that the team will tend to rely on + " & Trim(nR.PFirstName) & "'s Goal Oriented Achiever style. <p><p>")
            ElseIf aP >= 40 And aP <= 59 Then
                'Self High Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Being a high Goal Oriented Achiever in a team which is " & modNewReport.TAdj(3) & " average in this respect indicates that " & Trim(nR.PFirstName) & " will be more likely than most to really focus on the goals and objecties of the team. Sometimes " & Trim(nR.PFirstName) & " will see the team as being a bit limited in terms of seeing the whole picture. <p><p>")
            ElseIf aP >= 60 And aP <= 100 Then
                'Self High Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "In a team which is also comprised of highly goal oriented people, " & Trim(nR.PFirstName) & " is likely to fit in quite well from this perspective. The team will tend to spend a lot of time focusing their energy and resources on the real objectives, issues and problems. <p><p>")
            End If
        End If
        PrintLine(1, "<font size = '2'></font>")
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of the team's member names and writes it after a bold "Team
    ''' Members" label. CWN is passed to gtrstProfilesInTeam to get the rows, and each row
    ''' contributes its trimmed FirstName and Lastname joined by a space. For example, two rows give
    ''' "F1 L1" and then "F1 L1, F2 L2", and the output line ends "F1 L1, F2 L2. ".
    ''' </summary>
    Public Sub RTFTHeader(ByRef CWN As String)
        Dim nR As Short
        Dim rFM, TNS, TSep As String
        Dim rstE As DAO.Recordset
        ' If WaitToOpenDB(1) returns False, the routine exits before writing anything, including
        ' the font lines, so the report has no member line.
        If Not WaitToOpenDB(1) Then Exit Sub

        rstE = gtrstProfilesInTeam(CWN)

        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        Do Until rstE.EOF
            ' nR counts the rows already added, starting at 0 because VB initialises Short locals
            ' to zero. Only the first row gets no separator, so the list never starts with a
            ' comma.
            If nR = 0 Then
                TSep = ""
            Else
                TSep = ", "
            End If
            ' rFM starts as Nothing, which concatenates as an empty string. An empty recordset
            ' therefore still prints the label followed by only ". ".
            TNS = rFM & TSep & Trim(rstE.Fields("FirstName").Value) & " " & Trim(rstE.Fields("Lastname").Value)
            rFM = TNS
            nR = nR + 1
            rstE.MoveNext()
        Loop
        PrintLine(1, "<font size = '2'><b> Team Members</b><t> " & rFM & ". <p><p> ")
        PrintLine(1, "<font size = '2'></font>")
        ' LSSDB is closed after the loop has read to EOF, so a later caller that needs the
        ' database must open it again.
        LSSDB.Close()

    End Sub
    ''' <summary>
    ''' Gives the Emotionally Intelligent Achiever version, reading NmScore(2) and AvTNmS(2). Most
    ''' branches first write a line holding two size-2 font tags before their text line. Only the
    ''' middle self sentence uses TAdj, slot 3, which reads "fairly" through gtRtfTeamPref. That
    ''' sentence has no closing &lt;p&gt;, so it runs straight into the team paragraph that follows.
    ''' </summary>
    Public Sub RTFTheoristPref(ByRef nR As modProfileManager.NewProfileRecord, ByRef G As modNewReport.GenType, ByRef AvTNmS() As Short, ByRef nTr As Short)
        Dim nP, aP, MyEr As Short
        PrintLine(1, "<font size = '2'>" & "<font size = '2'>")
        ' nTr is forced to 2, so the Emotionally Intelligent Achiever score is always the one
        ' banded here.
        nTr = 2
        nP = nR.NmScore(nTr)
        If nP >= 0 And nP <= 29 Then
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
            'Self low score
            'Self low score diagnostics & descriptor
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " tends to believe in chance or in others as opposed to being more rational and analytical. It would be useful to aim to take more personal control. <p><p>")
            aP = AvTNmS(2)
            If aP >= 0 And aP <= 39 Then
                'Self Low Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " shares this lack of personal emotional control with many members of the team in that they have a tendency to rely on others and chance. In general these team members approach the problems in haphazard and subjective ways that do not really develop a good understanding of the problem. The team needs to develop its Emotionally Intelligent Achiever skills. <p><p>")


            ElseIf aP >= 40 And aP <= 59 Then
                'Self Low Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a low Emotionally Intelligent Achiever in a team in which the majority of people are average Emotionally Intelligent Achievers, " & Trim(nR.PFirstName) & " will find that some of the other team members have strengths in personal emotional independence and intelligence which " & Trim(nR.PFirstName) & " needs to develop. The team will need to encourage " & Trim(nR.PFirstName) & " to take advantage of opportunities to develop a more detached, analytical and rational style to approaching problems. <p><p>")

            ElseIf aP >= 60 And aP <= 100 Then
                'Self Low Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a low Emotionally Intelligent Achiever in a team in which the majority of people are high Emotionally Intelligent Achievers, " & Trim(nR.PFirstName) & " will find that the other team members have strengths in personal emotional independence and control which " & Trim(nR.PFirstName) & " needs to develop. The team will need to encourage " & Trim(nR.PFirstName) & " to take advantage of opportunities to develop a detached, analytical and rational style to approaching problems. " & Trim(nR.PFirstName) & " will need to understand the benefits of rational thinking in these high Emotionally Intelligent Achievers as more subjective people can find them difficult people to which to relate. <p><p>")

            End If
        ElseIf nP >= 30 And nP <= 69 Then
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")
            'Self average
            'Self average score diagnostics and descriptors:
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is " & modNewReport.TAdj(3) & " average in being an Emotionally Intelligent Achiever and has a balance between being subjective and having personal emotional independence and intelligence. " & G.Gen(0) & " brings to the team some ability at emotional intelligence and rational thinking.")

            aP = AvTNmS(2)
            If aP >= 0 And aP <= 39 Then
                'Self Average Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is a higher Emotionally Intelligent Achiever than the majority of the rest of the team. Whilst " & G.Gen(1) & " tries to be objective and rational, " & G.Gen(1) & " will find that many of the rest of the team are much less independent. " & G.Gen(0) & " is more likely to find that these team members approach the problems in haphazard and subjective ways that do not really develop a good understanding of the problem. " & G.Gen(0) & " should try to encourage the rest of the team to be more objective and rational in their search to understand the problem. As a result of this, " & G.Gen(1) & " should find that " & G.Gen(3) & " own Emotionally Intelligent Achiever skills also improve. <p><p>")

            ElseIf aP >= 40 And aP <= 59 Then
                'Self Average Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "As an average Emotionally Intelligent Achiever in a team of average Emotionally Intelligent Achievers, " & Trim(nR.PFirstName) & " will like the level at which the team is able to be objective. This team is not composed of the strongest of Emotionally Intelligent Achievers and will therefore have some weaknesses in terms of being overly rational, objective and emotionally independent. In general, some development of the team to become better Emotionally Intelligent Achievers in general is desirable. <p><p>")


            ElseIf aP >= 60 And aP <= 100 Then
                'Self Average Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "Since quite a few members of the team are high Emotionally Intelligent Achievers, " & Trim(nR.PFirstName) & " will find that the team excels being objective, rational and in separating emotions from decisions. These team members will not rest easy until a rational scheme is found to explain the current problem facing the team. " & Trim(nR.PFirstName) & " may find this seriousness a bit disconcerting because " & G.Gen(1) & " is likely to feel that there is always some room for more subjective and emotionally based evaluation. <p><p>")


            End If
        ElseIf nP >= 70 And nP <= 100 Then
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "<font size = '2'>")

            'Self high Score
            PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will enjoy being in a team that adapts and integrates rational, logical and objective concepts. " & G.Gen(0) & " brings to the team the skills of thinking problems through in an emotionally intelligent way (objective, rational, independent). " & G.Gen(0) & " won't rest easy until the team produces logically consistent outcomes. <p><p>")

            ' For example, a self score of 85 with a team figure of 30 writes the high self
            ' sentence, then the text describing the team as more haphazard and subjective than
            ' the person.
            aP = AvTNmS(2)
            If aP >= 0 And aP <= 39 Then
                'Self High Team Low Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " is a higher Emotionally Intelligent Achiever than the majority of the rest of the team. Whilst " & G.Gen(1) & " looks for logic and objectivty, " & G.Gen(1) & "and many of the rest of the team are haphazard, subjective and tend to rely on emotions as opposed to looking at the basic assumptions and principles that underlie the problem. " & G.Gen(0) & " is more likely to find that these team members approach the problems in haphazard and subjective ways that do not really develop a good understanding of the problem. " & G.Gen(0) & " should try to encourage the rest of the team to be more systematic in their search to understand problems and to achieve outcomes. As a result of this, " & G.Gen(1) & " should find that " & G.Gen(3) & " own Emotionally Intelligent Achiever skills also improve. <p><p>")
            ElseIf aP >= 40 And aP <= 59 Then
                'Self High Team Average Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & Trim(nR.PFirstName) & " will be able to bring to the team the ability to adapt and integrate observations into rational, objective and logically sound theories. " & G.Gen(4) & " need to be rational and to seek underlying theories that explain the problem will provide influential insight to the rest of the team which are on average a little lower on Emotionally Intelligent Achiever skills. <p><p>")
            ElseIf aP >= 60 And aP <= 100 Then
                'Self High Team High Score diagnostics and descriptors:
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "<font size = '2'>")

                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "As a high Emotionally Intelligent Achiever in a team of high Emotionally Intelligent Achievers, " & Trim(nR.PFirstName) & " will like the way the team seeks logically sound theories and think objectively. The team's logic will be high and the team will seek a rational explanation for problems. " & Trim(nR.PFirstName) & " and the team will understandably not be comfortable with subjective comments and emotionally based decision making. <p><p>")
            End If
        End If
        ' The closing line writes a complete size-2 open tag, produced by VB.Left, immediately
        ' followed by </font>. It is written on every path, including a self score outside 0–100.
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "" & "</font>")
    End Sub
    ''' <summary>
    ''' Writes the Section 1 heading in a size-3 font. The trimmed first name and the Gen(3)
    ''' possessive form "... and [possessive] interaction with the rest of the team".
    ''' </summary>
    Public Sub RTFTIntro1(ByRef nR As modProfileManager.NewProfileRecord, ByRef Tg As modNewReport.GenType)
        PrintLine(1, "<font size = '2'><p><font size = '3'><b> Section 1: " & Trim(nR.PFirstName) & " and " & Tg.Gen(3) & " interaction with the rest of the team</b></font> <p><p>")
    End Sub

    ''' <summary>
    ''' Writes the fixed three-section overview paragraph. Only the trimmed first and last names are
    ''' inserted, and the paragraph closes its own font tag.
    ''' </summary>
    Public Sub RTFTIntro123(ByRef nR As modProfileManager.NewProfileRecord)
        PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>This report is in three sections. The first section provides individual feedback on how " & Trim(nR.PFirstName) & " " & Trim(nR.PLastName) & " fits into the team and interacts with members of the team in general. The second section shows the team strengths if the team makes the best of all the team members capabilities by effective delegation. The third section is the worst case scenario where team members are delegated responsibilities that correspond to their weaknesses as opposed to their strengths. </font><p><p>")
    End Sub
    ''' <summary>
    ''' Writes Section 1's per-style paragraphs in preference order. rTy(k) is the display name for
    ''' the style at rank k, looked up through Tp.iTOdr; as the headings show, rank 4 is most
    ''' preferred and rank 0 least. Tp.TStr chooses how the headings group tied ranks, but every
    ''' listed pattern still calls gtRtfTeamPref once per rank in the order 4, 3, 2, 1, 0. Any TStr
    ''' value not listed writes nothing.
    ''' </summary>
    Public Sub RTFTInter1(ByRef NP As modProfileManager.NewProfileRecord, ByRef Tp As modNewReport.PriType, ByRef Tg As modNewReport.GenType, ByRef Tn As modGraph.TNmType)

        Dim nTt As Short
        Dim sIn As String 'IntermediateOrder
        Dim RE(5) As String 'Report Stage etc...
        Dim rTy(5) As String
        ' For example, if Tp.iTOdr(4) is 2, rTy(4) becomes modNewReport.PTb(2) and the first
        ' gtRtfTeamPref call below uses style index 2. The heading and the paragraphs after it
        ' therefore describe the same style.
        For nTt = 0 To 4
            rTy(nTt) = modNewReport.PTb(Tp.iTOdr(nTt))
        Next
        ' TStr is matched as an exact five-character string against the cases below. In "01234"
        ' all five ranks differ, so each rank gets its own heading.
        sIn = Tp.TStr
        Select Case sIn
            Case "01234"
                'Activist, Reflector, Theorist, Pragmatist and Goal Oriented Achiever
                RE(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & rTy(4)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                RE(1) = Trim(NP.PFirstName) & "'s second most preferred Learning Style is " & rTy(3)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                RE(2) = Trim(NP.PFirstName) & "'s third most preferred Learning Style is " & rTy(2)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                RE(3) = Trim(NP.PFirstName) & "'s fourth most preferred Learning Style is " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(3) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(4) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(4) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' The third heading names two styles, rTy(2) and rTy(1). It is followed by two
            ' gtRtfTeamPref calls, one per named style, before the least-preferred heading.
            Case "01223"
                'One of each of the top three learning styles
                RE(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & rTy(4)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                RE(1) = Trim(NP.PFirstName) & "'s second most preferred Learning Style is " & rTy(3)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                RE(2) = Trim(NP.PFirstName) & "'s third preferred learning styles are " & rTy(2) & " and " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(3) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(3) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' The top two ranks share one "most preferred" heading and get two calls. The
            ' remaining three ranks each get their own heading with "next" wording.
            Case "00123"
                'Two alike in 3 priorities
                RE(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & rTy(4) & " and " & rTy(3)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                RE(1) = Trim(NP.PFirstName) & "'s next most preferred Learning Style is " & rTy(2)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                RE(2) = Trim(NP.PFirstName) & "'s next preferred Learning Style is " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(3) = Trim(NP.PFirstName) & "'s next preferred Learning Style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(3) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            Case "01123"
                'One in top learning style; two tied for next
                RE(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & rTy(4)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                RE(1) = Trim(NP.PFirstName) & "'s next most preferred learning styles are " & rTy(3) & " and " & rTy(2)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                RE(2) = Trim(NP.PFirstName) & "'s next most preferred Learning Style is " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(3) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(3) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' Ranks 3, 2 and 1 share one heading joined with "and", followed by three calls before
            ' the least-preferred heading for rank 0.
            Case "01112"
                'Three in top learning style
                RE(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & rTy(4)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                RE(1) = Trim(NP.PFirstName) & "'s next most preferred learning styles are " & rTy(3) & " and " & rTy(2) & " and " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(2) = Trim(NP.PFirstName) & "'s least preferred learning style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' The second heading covers ranks 2 and 1, and the third covers rank 0. Both use
            ' "least preferred" wording.
            Case "00112"
                'Two in top learning style; two in next
                RE(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & rTy(4) & " and " & rTy(3)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                RE(1) = Trim(NP.PFirstName) & "'s least preferred learning styles are " & rTy(2) & " and " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(2) = Trim(NP.PFirstName) & "'s least preferred learning style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(2) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' Only two headings are written: ranks 4 and 3 together, then ranks 2, 1 and 0 as a
            ' comma-separated list.
            Case "00111"
                'Two in top learning style; three in next
                RE(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & rTy(4) & " and " & rTy(3)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                RE(1) = Trim(NP.PFirstName) & "'s least preferred Learning Styles are " & rTy(2) & ", " & rTy(1) & ", " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' The first heading joins ranks 4, 3 and 2 as "A and B, C", and the second joins ranks
            ' 1 and 0 with a comma. Each heading is followed by one call per style it names.
            Case "00011"
                'One in top learning style, two in next, two in least
                RE(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & rTy(4) & " and " & rTy(3) & ", " & rTy(2)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                RE(1) = Trim(NP.PFirstName) & "'s least preferred Learning Styles are " & rTy(1) & ", " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' Ranks 4 to 1 share the first heading and get four calls; rank 0 alone gets the
            ' least-preferred heading.
            Case "00001"
                'One in top learning style, one on next style, three in least
                RE(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & rTy(4) & " and " & rTy(3) & ", " & rTy(2) & " and " & rTy(1)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                RE(1) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & rTy(0)
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(1) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
            ' A single heading names all five styles, followed by five calls from rank 4 down to
            ' 0.
            Case "00000"
                'All five learning styles equally preferred
                RE(0) = Trim(NP.PFirstName) & "'s has equal preference for all " & rTy(4) & " and " & rTy(3) & ", " & rTy(2) & ", " & rTy(1) & " and " & rTy(0) & " learning styles"
                PrintLine(1, "" & VB.Left("<font size = '2'>", 19) & "<font size = '2'>" & RE(0) & " <p><p>")
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(4))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(3))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(2))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(1))
                gtRtfTeamPref(NP, Tg, Tn, Tp.iTOdr(0))
        End Select
    End Sub

End Module

Imports DALDAREL_Lite.DALDARELMain

''' <summary>
''' Writes the narrative part of the report. Each scale has a Get…1 routine that picks a band from
''' the scale's norm: 0 to 29, 30 to 69 or 70 to 100. It stores the adjectives SendSummary uses and
''' calls the band routine that writes that scale's paragraph. SendConclusion then chooses the
''' closing text, and CheckAllLow finishes and shows the file.
''' </summary>
Module Module1
    ''' <summary>
    ''' Called only for a norm of 0 to 29. Its final heading introduces the conscious-scale
    ''' paragraphs that follow.
    ''' </summary>
    Public Sub activist0_29()
        Dim ActivistQualifier
        If ActivistNorm >= 0 Then
            ActivistQualifier = "generally"
        End If
        If ActivistNorm > 10 Then
            ActivistQualifier = "somewhat"
        End If
        If ActivistNorm > 20 Then
            ActivistQualifier = "a bit"
        End If
        ' The low band opens with the heading "Instinctive urge to explore and develop learning
        ' opportunities", while the 30 to 69 and 70 to 100 bands open with "Instinctive need for
        ' Sensation Seeking". A change to one heading therefore does not carry over to the other
        ' bands.
        Send("<strong>")
        Send("<h4>Instinctive urge to explore and develop learning opportunities</h4> ")
        Send("</strong>")
        Send("<br>")
        Send("<font size =2>")
        ' AdjectiveActivist is "low" or "very low" here, as set by Getactivist1 before the call.
        Send("<font size = 2>As a " + AdjectiveActivist + " Sensation Seeker, " + Fname & " will tend to prefer the safety of what is known with a preference for avoiding new and therefore potentially uncomfortable situations. " & HSU & " is cautious in the activities that " & HSL & " chooses to participate in, and " & HSL & " has learnt not to leap into a sensation seeking activity without having a very good reason.")
        ' Closes the paragraph and adds an empty one, which leaves a blank gap before the
        ' conscious-scale heading written at the end of this routine.
        Send("</p><p></p>")
        Send("</font>")
        Send("<strong>")
        Send("</font>")
        Send("<h4>Conscious direction of learning opportunities</h4> ")
        Send("</strong>")
    End Sub
    ''' <summary>
    ''' Called only for a norm of 30 to 69, where AdjectiveActivist is "moderate". Its final heading
    ''' introduces the conscious-scale paragraphs that follow.
    ''' </summary>
    Public Sub activist30_69()
        Dim ActivistQualifier
        If ActivistNorm >= 30 Then
            ActivistQualifier = "just below"
        End If
        If ActivistNorm > 42 Then
            ActivistQualifier = "about"
        End If
        If ActivistNorm > 55 Then
            ActivistQualifier = "just above"
        End If
        ' After the heading this band goes straight to a font tag and a <p> tag, with no <br>
        ' between them, so the spacing under this heading differs from the low band.
        Send("<strong>")
        Send("<h4>Instinctive need for Sensation Seeking</h4> ")
        Send("</strong>")
        Send("<font size =2>")
        ' The opening clause is spread over several Send calls so that the words "Sensation
        ' Seeker" can sit inside their own strong tags. AdjectiveActivist has one value for the
        ' whole band, so norms of 30, 50 and 69 all produce the same "As a moderate Sensation
        ' Seeker" wording.
        Send("<p><font size =2>As a " + AdjectiveActivist + " ")
        Send("<strong>")
        Send("<font size =2>Sensation Seeker")
        Send("</strong>")
        ' The text begins with a space because it follows the bold term directly. Without that
        ' space the output would join "Sensation Seeker" straight onto the text held in Fname.
        Send("<font size =2> " + Fname & " will display a reasonable amount of excitement and enthusiasm at the prospect of new sensation seeking learning opportunities and experiences, but " & HSL & " will not rush headlong into them. " & HSU & " will prefer to weigh up the pros and cons of consequences prior to taking action.  " & HSL & " enjoys a reasonably hectic schedule, but " & HSL & " will also take time to learn important lessons between learning activities.")
        Send("")
        Send("</font>")
        Send("<strong>")
        Send("<h4>Conscious direction of learning opportunities</h4> ")
        Send("</strong>")
    End Sub
    ''' <summary>
    ''' Called only for a norm of 70 to 100, so the first qualifier test below always passes. Like
    ''' the other two Activist band routines, it ends by writing the "Conscious direction of
    ''' learning opportunities" heading. Whatever is sent next therefore appears under that heading.
    ''' </summary>
    Public Sub activist70_100()
        Dim ActivistDegree
        ' AdjectiveActivist2 is local to this routine and separate from the SendSummary local of
        ' the same name. It feeds only the "engrossed" sentence below, while AdjectiveActivist
        ' keeps the "strong" or "very strong" value that Getactivist1 set.
        Dim AdjectiveActivist2
        ' This is the same heading text as the 30 to 69 band. When the paragraph about combined
        ' high scores is written, it sits directly under this heading and before the main
        ' description.
        Send("<strong>")
        Send("<h4>Instinctive need for Sensation Seeking</h4> ")
        Send("</strong>")
        ' HighRefectorActivist is set by Getactivist1 just before this routine is called.
        If HighRefectorActivist = True Then
            Send("<br><font size = 2>When both a high Sensation seeker and a Conscientious Achiever, it may seem that there is an apparent conflict between these two different learning styles. However this is not the case because Sensation seeker represents an instinct to learn whereas Conscientiousness represents a conscious redirection of these instincts. It simply means that these two methods of learning provide some balance.")
            Send("</font><p></p>")
        Else
            Send("<p></p>") 'nothing special
        End If
        ' Each later test overwrites the earlier one, so these tests must stay in ascending order.
        ' Example: a norm of 85 passes the first two and keeps "high", while 95 passes all three
        ' and ends with "very high".
        If ActivistNorm >= 70 Then
            AdjectiveActivist2 = "quite high"
            ActivistDegree = "quite"
        End If
        If ActivistNorm > 80 Then
            AdjectiveActivist2 = "high"
            ActivistDegree = "very"
        End If
        If ActivistNorm > 90 Then
            AdjectiveActivist2 = "very high"
            ActivistDegree = "extremely"
        End If
        ' Two adjectives meet in the sentence below. For a norm of 72, Getactivist1 left "strong"
        ' and the tests above chose "quite high", giving "As a strong Sensation seeker" and "quite
        ' highly engrossed". For 91 the words are "very strong" and "very highly". Both switch at
        ' 91, because "very strong" starts at 91 in Getactivist1 and "very high" starts above 90
        ' here.
        Send("<font size =2>")
        Send("<br>")
        ' The qualifier has "ly" appended. A norm of 75 prints "quite highly engrossed", 85 prints
        ' "highly engrossed" and 95 prints "very highly engrossed".
        Send(" As a " + AdjectiveActivist + " Sensation seeker, " + Fname & " will be " & AdjectiveActivist2 & "ly engrossed in initiating learning opportunities. " & HSU & " enjoys searching for and experiencing new forms of stimuli and enthusiastically tries to get involved in all that life has to offer.  This appetite and instinct for obtaining immediate learning experiences means that the present tends to dominate " & HsHrL & " life.  New learning experiences are welcomed with eagerness and interest even though it is not always clear what the positive outcome of these experiences will be. " & HSU & " needs constant stimulation from these new and challenging experiences. " & HSU & " loves to leap into an activity, only later considering the ramifications of " & HsHrL & " actions. " & Fname & " is continually seeking new interesting experiences to fill " & HsHrL & " time, particularly when " & HsHrL & " attention to a previous activity is beginning to wane.")
        Send("")
        Send("</font>")
        Send("<strong>")
        Send("<h4>Conscious direction of learning opportunities</h4> ")
        Send("</strong>")
    End Sub
    ''' <summary>
    ''' Writes the list of low-scoring questions and then finishes the report. The rest of it writes
    ''' the closing statement and end tags, closes file number 1 and opens the result. The scales
    ''' are not tested here, so the opening sentence is written whenever this routine is called.
    ''' Because it closes the file, it has to be the last routine that writes report content.
    ''' </summary>
    Public Sub CheckAllLow()
        ' The spacing and the fixed opening paragraph are written first, so the question list
        ' below always appears after this explanatory text.
        Send("<p></p>")
        Send("<br>")
        Send("<font size = 2>All four of the conscious learning styles indicate quite a low preference. Listed below are those questions which indicate a low score. We suggest careful thought about the answers.  Are they answered accurately? Have a think and contact Your Learning Styles Administrator.")
        Send("")
        Send("<p></p>")
        Send("<p></p>")
        ' Questions run from 1 to 75, so Qn and QS need valid entries up to index 75. A question
        ' is listed when its stored answer Qn(x) is 0, shown as its number followed by the text in
        ' QS(x). If no answer is 0, only the heading paragraph appears above the closing
        ' statement.
        For x = 1 To 75
            If Qn(x) = 0 Then
                Send("<br>")
                ' The counter is joined with &, so it prints as a plain whole number. If Qn(7) is
                ' 0, the report gets a break and then "7: " followed by QS(7). A question with any
                ' other stored answer adds nothing.
                Send("<font size = 2>" & x & ": " & QS(x))
                Send("")
                Send("")
            End If
        Next
        ' This break separates the last listed question, or the opening paragraph when no question
        ' is listed, from the closing statement.
        Send("<br>")
        ' The closing statement is written after the list and before the end tags and the file
        ' close.
        closingstatement()
        Send("")
        Send("<p></p>")
        Send("<p></p>")
        Send("<p></p>")
        ' The run of breaks and empty paragraphs only pads the page below the closing statement.
        ' Removing it changes the layout, not the content.
        Send("<br>")
        Send("<br>")
        Send("<br>")
        Send("<b>")
        ' These end tags are the last text sent before file number 1 is closed just below.
        Send("</body></html>")
        ' FileClose flushes and releases file number 1. This has to come before the viewer is
        ' started, or the report may be opened while incomplete.
        FileClose(1)

        ' bBrowser is read only here and only picks the viewer. The report text is the same either
        ' way.
        If bBrowser = True Then
            Dim Window As Integer
            ' ShellExecute with the Open verb hands report.html to whatever program is registered
            ' for it. The desktop window serves as the owner handle, and the final 1 asks for a
            ' normally shown window. The path is built from DALDARELMain.ProgramPath, so the report
            ' must have been written to that folder.
            Window = GetDesktopWindow()
            ShellExecute(Window, "Open", DALDARELMain.ProgramPath & "\" & "report.html", 0, 0, 1)
        Else
            ' When bBrowser is False the report is shown in Form2 instead of an external program.
            Form2.Show()
        End If

    End Sub
    ''' <summary>
    ''' Must run before SendSummary, which reads the AdjectiveActivist and AdjectiveInvolved values
    ''' set here. ReflectorNorm must already hold its final value, because the high band tests it. A
    ''' norm outside 0 to 100 matches no band: no paragraph is written and both adjectives keep
    ''' their earlier values.
    ''' </summary>
    Public Sub Getactivist1()
        ' The three band tests are separate If blocks, not ElseIf, but their ranges do not
        ' overlap, so a norm in 0 to 100 runs exactly one block. The bounds are inclusive on both
        ' sides: 29 is low, 30 and 69 are moderate, and 70 is high.
        If ActivistNorm >= 0 And ActivistNorm <= 29 Then
            AdjectiveActivist = "low"
            ' AdjectiveInvolved fills the summary clause before "about initiating new learning
            ' activities". Any norm from 0 to 29, whether 5 or 25, therefore reads "unenthusiastic
            ' about initiating new learning activities".
            AdjectiveInvolved = "unenthusiastic"
            ' Narrows only the bottom of the band: 0 to 10 reads "very low" and 11 to 29 reads
            ' "low".
            If ActivistNorm >= 0 And ActivistNorm <= 10 Then AdjectiveActivist = "very low"
            ' The break comes before the band routine, so the low band's heading starts on a new
            ' line below whatever the report already holds.
            Send("<br>")
            activist0_29()
        End If
        If ActivistNorm >= 30 And ActivistNorm <= 69 Then
            AdjectiveActivist = "moderate"
            ' In this band both adjectives are fixed for every norm. A norm of 30 and a norm of 69
            ' alike give "moderate" in the summary's first sentence and "fairly enthusiastic" in
            ' its short form.
            AdjectiveInvolved = "fairly enthusiastic"
            Send("<br>")
            activist30_69()
            Send("")
        End If
        If ActivistNorm >= 70 And ActivistNorm <= 100 Then
            ' "strong" is assigned first so that the 91 to 100 test further down can overwrite it.
            ' Moving that test above this line would leave every high norm reading "strong".
            AdjectiveActivist = "strong"
            AdjectiveInvolved = "enthusiastic"
            ' The test reads ReflectorNorm itself, not any Reflector adjective, so it needs only
            ' the Reflector norm to be set. Example: Activist 80 with Reflector 75 writes the
            ' spacer and sets the flag, which adds the combined paragraph. With Reflector 69, this
            ' routine writes no spacer and does not set the flag.
            If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then
                Send("<p></p>")
                ' The flag has to be set before activist70_100 runs, because that routine reads
                ' it. When set, that routine adds the paragraph about a high Sensation Seeker
                ' combined with a high Conscientious Achiever (ReflectorNorm) score. Nothing in
                ' this module sets it back to False.
                HighRefectorActivist = True
            End If
            ' 91 to 100 reads "very strong"; 70 to 90 stays "strong".
            If ActivistNorm >= 91 And ActivistNorm <= 100 Then AdjectiveActivist = "very strong"
            Send("<br>")
            ' The call comes after both the flag and the final AdjectiveActivist are set, because
            ' activist70_100 reads both of them.
            activist70_100()
            Send("")
        End If
    End Sub
    ''' <summary>
    ''' Writes the Goal oriented achiever paragraph using the same bands as the other scales: 0 to
    ''' 29, 30 to 69 and 70 to 100. A norm outside that range writes nothing.
    ''' </summary>
    Public Sub GetGoal1()
        ' As in Getactivist1, the three tests are independent If blocks with inclusive ranges that
        ' do not overlap, so one block runs for a norm in 0 to 100. A Goal norm of 29 takes the
        ' low block and 30 takes the middle one.
        If GOAlNorm >= 0 And GOAlNorm <= 29 Then
            AdjectiveGoal = "low"
            ' AdjectiveInterested fills the summary clause about setting goals and developing
            ' self-confidence, so a low norm reads "uninterested in setting goals".
            AdjectiveInterested = "uninterested"
            ' This is the same split as the Activist scale: 0 to 10 becomes "very low" and 11 to
            ' 29 keeps "low".
            If GOAlNorm >= 0 And GOAlNorm <= 10 Then AdjectiveGoal = "very low"
            Send("<br>")
            Goal0_29()
        End If
        If GOAlNorm >= 30 And GOAlNorm <= 69 Then
            AdjectiveGoal = "moderate"
            ' "fairly interested" covers the whole 30 to 69 band; the middle band has no narrower
            ' wording.
            AdjectiveInterested = "fairly interested"
            Send("<br>")
            Goal30_69()
            Send("")
        End If
        If GOAlNorm >= 70 And GOAlNorm <= 100 Then
            AdjectiveGoal = "strong"
            AdjectiveInterested = "highly interested"
            ' The extra spacer is written only when ReflectorNorm is also in the high band.
            If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then
                Send("<p></p>")
                Dim HighRefectorGoal
                HighRefectorGoal = True
            End If
            ' This overwrites "strong" for 91 to 100. A norm of 95 therefore shows in the summary
            ' as "a very strong preference for being a Goal oriented achiever", while 90 stays
            ' "strong".
            If GOAlNorm >= 91 And GOAlNorm <= 100 Then AdjectiveGoal = "very strong"
            Send("<br>")
            ' The Goal band routines add no heading of their own, so their paragraphs run on below
            ' whatever heading was written last.
            Goal70_100()
            Send("")
        End If
    End Sub
    ''' <summary>
    ''' Sets AdjectivePragmatist and AdjectiveTry for SendSummary and writes the Deep learning
    ''' achiever paragraph for the band. A high norm selects the academic, less action-focused text
    ''' and a low norm selects the hands-on text. AdjectiveTry runs the same way, so "more keen than
    ''' most" goes with the 70 to 100 paragraph. There is no very-low or very-high wording, and a
    ''' norm outside 0 to 100 writes nothing.
    ''' </summary>
    Public Sub Getpragmatist1()
        If PragmatistNorm >= 0 And PragmatistNorm <= 29 Then
            AdjectivePragmatist = "low"
            AdjectiveTry = "less keen than most"
            Send("")
            pragmatist0_29()
            Send("")
        End If
        If PragmatistNorm >= 30 And PragmatistNorm <= 69 Then
            AdjectivePragmatist = "average"
            AdjectiveTry = "somewhat keen"
            Send("")
            pragmatist30_69()
            Send("")
        End If
        If PragmatistNorm >= 70 And PragmatistNorm <= 100 Then
            AdjectivePragmatist = "high"
            ' For a norm of 70 to 100 the summary reads "a high preference for being a Deep
            ' learning achiever" and ends with "is more keen than most to reflect and deeply
            ' consider issues and problems".
            AdjectiveTry = "more keen than most"
            Send("")
            pragmatist70_100()
            Send("")
        End If
    End Sub
    ''' <summary>
    ''' Sets AdjectiveReflector and AdjectivePonder, the only Reflector wording SendSummary reads.
    ''' ReflectorNorm is also tested by the high bands of Getactivist1 and GetGoal1, and by HighSS
    ''' and LowSS. A norm outside 0 to 100 writes nothing and leaves both adjectives unchanged.
    ''' </summary>
    Public Sub Getreflector1()
        ' The band edges match the other scales. A Reflector norm of 69 yields "average" and
        ' "fair", and a norm of 70 yields "high" and "good".
        If ReflectorNorm >= 0 And ReflectorNorm <= 29 Then
            AdjectiveReflector = "low"
            AdjectivePonder = "not so good at"
            Send("<br>")
            reflector0_29()
            Send("")
        End If
        If ReflectorNorm >= 30 And ReflectorNorm <= 69 Then
            AdjectiveReflector = "average"
            ' With "fair", the summary clause reads "is fair at developing a deep and wise
            ' understanding of the issues".
            AdjectivePonder = "fair"
            Send("<br>")
            reflector30_69()
            Send("")
        End If
        If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then
            AdjectiveReflector = "high"
            AdjectivePonder = "good"
            Send("<br>")
            reflector70_100()
            Send("")
        End If
    End Sub
    ''' <summary>
    ''' Sets AdjectiveTheorist and AdjectiveAdapt, the only Theorist wording SendSummary reads. A
    ''' norm outside 0 to 100 writes nothing and leaves both adjectives unchanged.
    ''' </summary>
    Public Sub Gettheorist1()
        ' A Theorist norm of 69 gives "medium" and "average", and a norm of 70 gives "strong" and
        ' "above average". This scale keeps one adjective per band, with no very-low or
        ' very-strong wording.
        If TheoristNorm >= 0 And TheoristNorm <= 29 Then
            AdjectiveTheorist = "weak"
            AdjectiveAdapt = "relatively weak"
            Send("<br>")
            theorist0_29()
            Send("")
        End If
        If TheoristNorm >= 30 And TheoristNorm <= 69 Then
            AdjectiveTheorist = "medium"
            AdjectiveAdapt = "average"
            Send("<br>")
            theorist30_69()
            Send("")
        End If
        If TheoristNorm >= 70 And TheoristNorm <= 100 Then
            AdjectiveTheorist = "strong"
            ' A norm of 85 produces "a strong preference for being an Emotionally intelligent
            ' achiever" and "is above average at logically and independently understanding the
            ' basic problem" in the summary.
            AdjectiveAdapt = "above average"
            Send("<br>")
            theorist70_100()
            Send("")
        End If
    End Sub
    Public Sub pragmatist70_100()
        Send("<p><font size =2>" + Fname & " loves to learn interesting but sometimes impractical facts. " & HSU & " is likely to enjoy learning in quite an academic way which means that " & HSL & " will be a useful person to have on the team but may also lack the learning skills for effective practical implementation, since " & HSL & " expresses quite low preference for putting ideas into action. This perspective suggests " & HSL & " is an excellent learner of knowledge, but that " & HSL & " may be quite cautious in implementing a solution.")
        Send("</p>")
    End Sub
    Public Sub pragmatist30_69()
        ' This local Dim hides the AdjectivePragmatist that Getpragmatist1 set and SendSummary
        ' reads, so the assignments below leave the summary wording unchanged. Without the Dim,
        ' words such as "quite" would replace "average" or "high" in the summary.
        Dim AdjectivePragmatist
        Dim AdjectivePragmatist2
        If PragmatistNorm >= 30 Then
            AdjectivePragmatist2 = "just below"
            AdjectivePragmatist = "somewhat"
        End If
        If PragmatistNorm > 42 Then
            AdjectivePragmatist2 = "about"
            AdjectivePragmatist = "quite"
        End If
        If PragmatistNorm > 55 Then
            AdjectivePragmatist2 = "just above"
            AdjectivePragmatist = "more often than not"
        End If
        Send("<br>")
        ' The paragraph text is the same for the whole band. It describes a reasonably hands-on
        ' learner, between the hands-on low band and the academic high band.
        Send("<font size =2> " + Fname & " is reasonably hands-on and can enjoy putting ideas into action, when " & HSL & " deems it necessary. " & HSU & " can be intolerant of long-winded ventures at times, but also has the capacity for patience and for well-thought out but sometimes impractical ideas. " & HSU & " is reasonably able to learn in applied problem solving activities in which the solution as well as the depth of knowledge is prized, and when implementing things of a quite practical nature.")
        Send("")
    End Sub
    ''' <summary>
    ''' Chosen for a norm of 0 to 29. The lowest band carries the most hands-on wording, the reverse
    ''' of the academic text used for 70 to 100.
    ''' </summary>
    Public Sub pragmatist0_29()
        Send("<br>")
        Send("<font size =2> " + Fname & " is very hands-on, practical and likes to put ideas into action.  Consequently, " & HSL & " prefers to get on with the job and can be quite intolerant of long-winded academic learning which seems not to be results-oriented.  Practicality and problem solving are important to " & HHL & " and are perceived as being challenging. This is a person who likes to learn by practical implementation of a solution as opposed to focussing on the trivial facts underlying the problem.")
        Send("")
    End Sub
    Public Sub reflector0_29()
        ' This local Dim hides the AdjectiveReflector that Getreflector1 set for SendSummary.
        ' Without it, words such as "generally" would replace "low", and the summary would print
        ' that word in front of "preference".
        Dim AdjectiveReflector
        If ReflectorNorm >= 0 Then
            AdjectiveReflector = "generally"
        End If
        If ReflectorNorm > 10 Then
            AdjectiveReflector = "somewhat"
        End If
        If ReflectorNorm > 20 Then
            AdjectiveReflector = "a bit"
        End If
        Send("")
        ' This paragraph is the same for every norm from 0 to 29 and follows the <br> that
        ' Getreflector1 writes.
        Send("<font size =2> " + Fname & " sees little need for excessive data collection and excessive consideration of results prior to making a decision. " & HSU & " tends to find this relatively boring and a waste of time since usually the answer seems fairly obvious without much thought. Since, " & HSL & " can form opinions or make decisions based on scant and often subjective evidence, " & HSL & " could develop by learning a broader and wiser evaluation of the problem prior to making a decision. ")
        Send("")
    End Sub
    Public Sub reflector30_69()
        ' The local Dim keeps the "average" that Getreflector1 stored in AdjectiveReflector intact
        ' while this routine assigns its own words.
        Dim AdjectiveReflector
        If ReflectorNorm >= 30 Then
            AdjectiveReflector = "just below"
        End If
        If ReflectorNorm > 42 Then
            AdjectiveReflector = "about"
        End If
        Send("")
        Send("<font size =2> " + Fname & " has learnt the asset of being a relatively wise and responsible person. " & HSU & " is reasonably meticulous in terms of collecting and analyzing data before making a decision so most pertinent background information is evaluated.  Whilst conscientious observation and data collection are relatively important to " & HHL & ", an element of unruliness still exists that may mean crucial information is not evaluated prior to making a decision.")
        Send("")
    End Sub
    Public Sub reflector70_100()
        ' Both names are local. Assigning "quite", "very" or "extremely" here therefore cannot
        ' change the "high" wording that Getreflector1 set for the summary.
        Dim AdjectiveReflector
        Dim AdjectiveReflector2
        If ReflectorNorm >= 70 Then
            AdjectiveReflector2 = "quite high"
            AdjectiveReflector = "quite"
        End If
        If ReflectorNorm > 80 Then
            AdjectiveReflector2 = "high"
            AdjectiveReflector = "very"
        End If
        If ReflectorNorm > 90 Then
            AdjectiveReflector2 = "very high"
            AdjectiveReflector = "extremely"
        End If
        Send("")
        ' The paragraph text does not vary within 70 to 100. The norm decides only which band
        ' routine Getreflector1 calls.
        Send("<font size =2> " + Fname & " is a responsible and wise person who has learnt that rash decisions can be avoided by collecting, checking and sifting through the available facts, data and information. " & HSU & " prefers to consider and obtain all the options thoroughly before " & HSL & " reaches a final decision. " & HSU & " is therefore not a fan of rushing into things, instead preferring to sit back and observe a situation objectively as it develops.  When " & HSL & " does speak " & HsHrL & " mind, it will be based on facts and careful scrutiny, not just a whim. " & HSU & " has learnt and has insight into complex social rules such that reliability and responsibility are highly valued. This person will tend to have high self-standards and be on time for meetings and deadlines.")
        Send("")
    End Sub
    ''' <summary>
    ''' Reads the adjectives set by all five Get…1 routines, so it must run after every one of them.
    ''' If a routine is skipped, or is given a norm outside 0 to 100, its adjectives keep whatever
    ''' values they held before.
    ''' </summary>
    Public Sub SendSummary()
        Send("<br>")
        Send("<strong>")
        Send("<h4>Summary</h4>")
        Send("</strong>")
        Send("")
        Send("<font size =2>")
        ' The Goal wording is copied into locals whose names echo the Activist ones. The second
        ' slot of the first sentence and the goal-setting clause therefore carry the Goal oriented
        ' achiever results, not Sensation Seeking.
        Dim AdjectiveActivist2 As String = AdjectiveGoal
        Dim AdjectiveInvolved2 As String = AdjectiveInterested
        Send("<font size =2> Overall, " & Fname & " has a " + AdjectiveActivist + " preference for being a Sensation seeker. This instinctive urge to learn is expressed through a " & AdjectiveActivist2 & " preference")
        Send(" for being a Goal oriented achiever, a " + AdjectiveReflector + " preference")
        Send(" for being a Conscientious achiever, a " + AdjectiveTheorist + " preference for being an Emotionally intelligent achiever, and a " + AdjectivePragmatist)
        ' The sentence is split across many Send calls. Each piece starts or ends with a space so
        ' that the joined pieces read as one sentence.
        Send(" preference for being a Deep learning achiever. In short, these results indicate " + HSL + " is ")
        ' AdjectiveInvolved comes from Getactivist1.
        Send(AdjectiveInvolved & " about initiating new learning activities; is ")
        Send(AdjectiveInvolved2 & " in setting goals and developing self-confidence to achieve these goals; ")
        ' AdjectivePonder comes from Getreflector1.
        Send("is " + AdjectivePonder + " at ")
        ' AdjectiveAdapt comes from Gettheorist1.
        Send(" developing a deep and wise understanding of the issues; is " & AdjectiveAdapt & " at logically and independently understanding the basic problem ")
        ' AdjectiveTry comes from Getpragmatist1. It is worded to fit the Deep learning achiever
        ' clause about reflecting and considering issues.
        Send("and is " + AdjectiveTry + " to reflect and deeply consider issues and problems.")
        Send("")
        Send("</font>")
        Send("<br>")
        Send("<div id='reportData'>")
        Send("</div>")
    End Sub
    ''' <summary>
    ''' Writes the Conclusions heading and then either the demo notice or one HighSS or LowSS
    ''' paragraph. The choice between HighSS and LowSS depends only on the five norms.
    ''' </summary>
    Public Sub SendConclusion()
        ' Conclusions is an h3, one level above the h4 headings used for the scale sections and
        ' the summary.
        Send("<strong><h3>Conclusions</h3></strong>")
        Send("<div id='reportData'>")
        Send("</div>")
        ' The font opened here is closed by the tag at the end of this routine, whichever branch
        ' runs.
        Send("<p><font size = 2>")
        ' The password is lowered before comparing, so any capitalisation of demo gets the demo
        ' text. That text replaces the conclusions; HighSS and LowSS are then not called at all.
        If LCase(Password) = "demo" Then
            ' The demo text replaces only the conclusions. The scale paragraphs, the summary and
            ' the question list are written in the same way whatever the password is.
            Send("<strong><p><font size =2> The Learning Styles Profiler (LSP) has two levels of interpretation. Level 1 is descriptive as shown in this report.")
            Send("Level 2 provides conclusions about functional and dysfunctional learning. These conclusions are only available in the paid report.")
            Send("To understand this key information please use the paid report.</p></strong>")
            Send("<br>")
            Send("<strong><p><font size =2>If you would like to change If you would like to change this demonstration report to an accurate report with Level 2 conclusions at a later date please register.</a></p></strong>")
            Send("<br>")
        Else
            ' Exactly 50 goes to LowSS; only 51 and up use the high Sensation Seeking wording.
            If ActivistNorm > 50 Then HighSS() Else LowSS()
        End If
        Send("</font>")
    End Sub
    Public Sub HighSS()
        If GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Excellent News: The pattern of above average scores across all the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = green>Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and the ability to control it.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced by developing a greater interest in knowledge and through developing a wider interest in affairs. Taking the time to develop a deep understanding of issues will provide the opportunity to reflect and lead to a better sense of how actions lead to consequences and therefore better functional learning.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And PragmatistNorm > 50 Then
            ' Theorist is the missing scale in this triple, so the advice concerns emotional
            ' independence.
            Send("<p><font size =2>Generally Good  News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is generally an interest in learning and a general ability to control it. Functional learning will be greatly enhanced through development of emotional independence (i.e. though taking more control of life as opposed to being dependent upon others and chance). Emotional independence is important to achieve because it leads to rationality and resistance to dysfunctional learning. ")
        ElseIf GOAlNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            ' Reflector is the missing scale here, so the advice concerns social responsibility
            ' and conscientiousness.
            Send("<p><font size =2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness. These are important to achieve because they lead to sensible decision making which in turn has a whole range of functional consequences such as better productivity and even better health outcomes.")
        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            ' GOAl is the missing scale here, so the advice concerns setting hard and specific
            ' goals.
            Send("<p><font size =2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced through the setting of hard and specific goals and developing the self-confidence in knowing that they can be achieved. Setting goals will lead to greater success and productivity in achieving functional learning outcomes as a result of better direction and focus.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales Goal Oriented Achiever and Conscientious Achiever scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through achieving emotional intelligence which will provide rationality and independence as well as Deep Learning which will provide the ability to reflect and a better sense of how actions lead to subtle condequences.")
        ElseIf GOAlNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness as well as through developing a deeper knowledge which will provide the ability to reflect and understand how actions can have subtle consequences.")
        ElseIf GOAlNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning.There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing rationality and emotional independence as a result of developing skills of emotional intelligence as well as social responsibility and conscientiousness.")
        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing a greater interest in knowledge and taking the time to reflect on issues as well as setting hard and specific goals which will provide direction and focus.")
        ElseIf ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing rationality and emotional independence as a result of developing skills of emotional intelligence as well as setting hard and specific goals which will provide direction and focus.")
        ElseIf TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness as well as setting hard and specific goals which will provide direction and focus.")
        ElseIf GOAlNorm > 50 Then
            ' The single-scale tests start here. Any two scales above 50 would already have
            ' matched a pair, so at most one of these four branches can match. Their order among
            ' themselves therefore does not change the result.
            Send("<p><font size =2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = violet>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively sense of high goal orientation which leads to the achievement of hard and specific goals. However there is a danger that the goals chosen will not be functional, so functional learning will be enhanced through being prepared to develop skills at emotional intelligence, conscientiousness and deep learning.")
        ElseIf TheoristNorm > 50 Then
            Send("<p><font size =2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high sense of rationality and emotional independence derived from the emotional intelligence scale. However there is a danger that the emotional independence will not lead to fully functional outcomes so work on enhancing functional learning through developing skills at conscientiousness, deep learning and goal orientation.")
        ElseIf ReflectorNorm > 50 Then
            Send("<p><font size =2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high sense of social responsibility and conscientiousness. However the hard work stemming from social responsibility and conscientiousness will be enhanced through developing skills at deep learning, goal orientation and emotional intelligence.")
        ElseIf PragmatistNorm > 50 Then
            Send("<p><font size =2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & Fname & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively good reflection and high level thinking about issues and affairs derived from the deep learning scale. However, the knowledge does need to be applied and this can be achieved through developing skills at goal orientation, being conscientious and through emotional intelligence.")
        Else
            ' Reached only when all four conscious scales are 50 or below.
            Send("<p><font size =2>With a high instinctive urge to learn from sensation seeking, and little redirection of the drive towards positive learning outcomes, there is some risk of <strong><font color = red>dysfunctional learning outcomes </font>. Take notice of the self-development issues described in this report and work on developing control and direction of curiousity and exploratory drives. This can be achieved by developing skills at emotional intelligence, conscientiousness, deep learning and goal orientation. At the same time, take care not to over-interpret the results of this reporting system. In particular, note that the relatively low scores on the conscious scales of learning are changeable and can be developed. By using this report as a building block for the future, " & Fname & " can be expected to find a better conclusion next time the Learning Styles Profiler is used.")
        End If

    End Sub
    ''' <summary>
    ''' Same structure and rules as HighSS, used when the Sensation Seeking norm is 50 or below.
    ''' There are sixteen outcomes: all four scales, four triples, six pairs, four singles and none.
    ''' The single-scale branches are listed in a different order than in HighSS, which is harmless
    ''' because at most one of them can match.
    ''' </summary>
    Public Sub LowSS()
        If GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good news. The pattern of above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = green>Highly Competent</font></strong>. Being a relatively high scorer on all the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, goal orientation and emotional intelligence. However the relatively low sensation seeking scale suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, goal orientation and emotional intelligence. However the relatively low deep learning score suggests that more effort needs to be put into reflecting and thinking about issues such that, for example, subtle consequences of actions can be predicted. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And PragmatistNorm > 50 Then
            ' Only the triple without Theorist is labelled Usually Competent; the other three
            ' triples are labelled Generally Competent.
            Send("<p><font size =2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Usually Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, and goal orientation. However the relatively low emotional intelligence score suggests some lack of rationality and lack of reliance on self. This can lead to some problems but is open to self-development. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development although at the same time it will also tend to reduce the effects of the relatively low emotional intelligence score.")
        ElseIf GOAlNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of deep learning, goal orientation and emotional intelligence. However the relatively low sense of social responsibility suggests some development needs to develop conscientiousness. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, and emotional intelligence. However the relatively low goal orientation score suggests a self-development focus on setting hard, specific and acceptable goals which will provide both focus and direction. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 Then
            ' Every pair paragraph is labelled Reasonably Competent and names the two scales that
            ' are not above 50.
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achiever and goal orientation provide a good sense of social responsibility and the focus and direction of goal setting whereas the lower scores emotional intelligence and deep learning suggest a need to develop rationality and interest in reflecting. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on emotional intelligence and goal orientation provide independent and rational cognitions as well as the focus and direction of goal setting whereas the lower scores on conscientiousness and deep learning suggest a need to develop social responsibility and interest in reflecting. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on deep learning and goal orientation provide the ability to reflect and think about things as well as focus and direction whereas the lower scores on conscientious achievement and emotional intelligence suggest a need to develop social responsibility and rationality. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achievement and emotional intelligence provides social responsibility and rationality whereas the relatively lower scores on deep learning and goal orientation suggest a need to develop an interest in reflecting on issues and better drive and focus. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achievement and deep learning achievement provides social responsibility and wide knowledge whereas the relatively lower scores on emotional intelligence and goals suggest a need to develop a better sense of rationality and better drive and fcous. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & Fname & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the emotional intelligence and deep learning provides rationality and wide knowledge whereas the relatively lower scores on conscientiousness and goal orientation suggest a need to develop social responsibility as well as better focus and direction. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf TheoristNorm > 50 Then
            ' The single-scale tests start here. As in HighSS, no two conscious scales are above
            ' 50 at this point.
            Send("<p><font size =2>There is one above average score on the conscious learning scales which suggests that " & Fname & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score on emotional intelligence provides rationality but there is a strong need to develop the other conscious scales so that more productive and useful work is achieved. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf ReflectorNorm > 50 Then
            Send("<p><font size =2>There is one above average score on the conscious learning scales which suggests that " & Fname & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score on conscientious achievement provides social responsibility but there is a strong need to develop the other conscious scales so that all the hard work is rationally planned, focused and reflected upon. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf PragmatistNorm > 50 Then
            Send("<p><font size =2>There is one above average score on the conscious learning scales which suggests that " & Fname & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score deep learning provides knowledge and the ability to reflect but there is a strong need to develop the other conscious scales so that plans are put into action in a focused and rational manner.  The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        ElseIf GOAlNorm > 50 Then
            ' All four single-scale paragraphs here share the Weakly Competent label. Unlike
            ' HighSS, the Goal-only case gets no higher label.
            Send("<p><font size =2>There is one above average score on the conscious learning scales which suggests that " & Fname & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high scores goal oriention provides drive and focus but there is a strong need to develop the other conscious scales so that wise goals are chosen. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")
        Else
            ' Reached only when all four conscious scales are 50 or below.
            Send("<p><font size =2>With a low instinctive urge to learn from sensation seeking, and little redirection of the drive towards positive learning goals, there is little risk of inappropriate learning but also little sense of well rounded competent self-developed learning. Take notice of the self-development issues described in this report and take care not to over-interpret the results of this reporting system. In particular, note that low scores on the conscious scales are changeable.")
        End If
    End Sub
    Public Sub theorist0_29()
        ' The band routine writes its own <br> after the one Gettheorist1 already wrote, so each
        ' Theorist paragraph is preceded by two breaks.
        Send("<br>")
        Send(Fname + " has a knack for intuitive and emotionally driven decision-making.  As a result, " & HSL & " tends to think that detached, independent and scientific approaches to problem solving miss the point. " & HSU & " may therefore sometimes be thought of as perceptive. " & Fname & " can develop, and adapt better, by becoming less dependent on other people and wishful thinking, whilst also realizing that success and failure are often caused by one's own actions as opposed to the actions of others.")
        Send("")
    End Sub
    Public Sub theorist30_69()
        ' These local Dims hide the AdjectiveTheorist that Gettheorist1 set, so "just below",
        ' "about" and "just above" never reach the summary, which keeps "medium".
        Dim AdjectiveTheorist
        Dim AdjectiveTheorist2
        If TheoristNorm >= 30 Then
            AdjectiveTheorist = "just below"
            AdjectiveTheorist2 = "generally"
        End If
        If TheoristNorm > 42 Then
            AdjectiveTheorist = "about"
            AdjectiveTheorist2 = "somewhat"
        End If
        If TheoristNorm > 55 Then
            AdjectiveTheorist = "just above"
            AdjectiveTheorist2 = "a bit"
        End If
        Send("<br>")
        Send(Fname & " tends to approach problems solving with moderate levels of detachment, scientific thought and logic in " & HsHrL & " life. Although " & HSL & " has learnt to be relatively logical and rational in decision-making, " & HSL & " is also a bit dependent on intuitive solutions, or simply is a bit reliant on colleagues. As a result, " & Fname & " does not always independently question the basic issues in a scientific and logical way which would lead to a completely rational approach.")
        Send("")
    End Sub
    Public Sub theorist70_100()
        ' As in the middle band, the local Dim keeps "quite", "very" and "extremely" out of the
        ' AdjectiveTheorist that SendSummary reads.
        Dim AdjectiveTheorist
        Dim AdjectiveTheorist2
        If TheoristNorm >= 70 Then
            AdjectiveTheorist2 = "quite high"
            AdjectiveTheorist = "quite"
        End If
        If TheoristNorm > 80 Then
            AdjectiveTheorist2 = "high"
            AdjectiveTheorist = "very"
        End If
        If TheoristNorm > 90 Then
            AdjectiveTheorist2 = "very high"
            AdjectiveTheorist = "extremely"
        End If
        Send("<br>")
        Send(Fname & " has a very independent, scientific and rational approach to problem solving. " & HSU & " tends to have learnt a logical and adaptive explanation that solve most issues in an objective way. " & Fname & " is self-reliant and is able to stand apart from the crowd so as to independently question the basic logic behind a problem. This person has learnt to control impulses through emotional intelligence.")
        Send("")
    End Sub
    Public Sub Goal0_29()
        ' GetGoal1 has already written a <br>, so this one adds a second break. The low-band text
        ' is the same for every norm from 0 to 29.
        Send("<br>")
        Send(Fname + " tends be quite self-critical, self-conscious and finds it quite difficult to set specific and difficult goals which if set could channel thinking resources towards more of an achievement orientation. With this somewhat relaxed attitude to life, " & HSL & " is probably quite happy with what " & HSL & " has.")
        Send("")
    End Sub
    Public Sub Goal30_69()
        ' Both names are declared locally, which hides the AdjectiveGoal and AdjectiveInterested
        ' that GetGoal1 set. SendSummary copies those two values, so the words assigned here must
        ' stay local or the summary would print "just below" instead of "moderate".
        Dim AdjectiveGoal
        Dim AdjectiveInterested
        If GOAlNorm >= 30 Then
            AdjectiveGoal = "just below"
            AdjectiveInterested = "generally"
        End If
        If GOAlNorm > 42 Then
            AdjectiveGoal = "about"
            AdjectiveInterested = "somewhat"
        End If
        If GOAlNorm > 55 Then
            AdjectiveGoal = "just above"
            AdjectiveInterested = "a bit"
        End If
        Send("<br>")
        Send(Fname & " tends have quite a reasonable amount of self-confidence and is reasonably good at setting difficult and specific goals. This is quite successful because this approach channels thinking resources towards more of an achievement orientation. With this balance between reasonable goal setting and a relatively relaxed attitude to life, " & HSL & " is probably quite happy with what " & HSL & " has.")
        Send("")
    End Sub
    Public Sub Goal70_100()
        ' The local Dims keep these words out of the AdjectiveGoal and AdjectiveInterested read by
        ' SendSummary, so a norm of 95 still reads "very strong" and "highly interested" in the
        ' summary.
        Dim AdjectiveGoal
        Dim AdjectiveInterested
        If GOAlNorm >= 70 Then
            AdjectiveInterested = "quite high"
            AdjectiveGoal = "quite"
        End If
        If GOAlNorm > 80 Then
            AdjectiveInterested = "high"
            AdjectiveGoal = "very"
        End If
        If GOAlNorm > 90 Then
            AdjectiveInterested = "very high"
            AdjectiveGoal = "extremely"
        End If
        Send("<br>")
        Send(Fname & " has lots of self-confidence and has learnt that achievement and success comes from setting goals and tasks. It is through having a successful goal orientation that " & HSL & " is able to succeed and overcome challenges and obstacles through allocating thinking resources towards the problem. As soon as one goal is achieved, another and probably harder goal will then be set. Satisfaction however tends to be contingent upon goal success so this person will likely have a general need to succeed in order to stay happy.")
        Send("")
    End Sub
End Module

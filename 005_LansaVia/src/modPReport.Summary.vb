' Writes the narrative sections of a learning-styles report as HTML text, each piece passed to
' send. Each Get routine sorts one normed score into a low (0–29), middle (30–69) or high (70–100)
' band. It stores adjective strings in module-level variables and then calls the matching band
' writer. SendSummary later joins those stored adjectives into one summary, so the Get routines
' must run first. When setg is True, the band writers also load gender strings and the shared TAdj
' adverbs from GNPR.NmScore(4), then pass control to a preference writer. CheckAllLow and
' SendConclusion close the report, and both branch on the reporttype code.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module modPReport
	
	'*************************NEW Reporting


	'these should be passed as needed
	'globals easier to pass when there were so many
	'new gender specific strings
	'set at beggining of reportWrite own client module
    ''' <summary>
    ''' Writes the list of low-scored questions. QS and Qn must already be sized to hold index 75,
    ''' because the loop reads indexes 1 to 75 and never index 0.
    ''' </summary>
    Public Sub CheckAllLow()
        Dim count As Object
        Dim I As Object
        Dim Temp As Object
        send("<p><font size =2></p>")
        send("<br>")
        send("<font size ='2'> All four conscious learning styles indicate quite a low preference.  Listed below are those questions which indicate a low score. We suggest careful thought about the answers.  Are they answered accurately? Have a think and contact Your Learning Styles Administrator.")
        send("")
        send("<p><font size =2></p>")
        send("<p><font size =2></p>")
        For count = 1 To 75
            ' A True (-1) in Qn marks a low-scored question. Only those are listed, each as its
            ' number, a colon and its text from QS.
            If Qn(count) = True Then
                send("<br>")
                send(count & ": " & QS(count))
                send("")
                send("")
            End If
        Next count
        send("<br>")
        ' Reports of type "S" or "C" stop after the question list, because the Then branch is
        ' empty. Every other type goes on to closingstatement and the trailing spacing.
        If reporttype = "S" Or reporttype = "C" Then
        Else
            closingstatement()


            send("")
            send("<p><font size =2></p>")
            send("<p><font size =2></p>")
            send("<p><font size =2></p>")
            ' PrintLine writes straight to file number 1 instead of going through send, so file 1
            ' must already be open for output when a report reaches this branch.
            PrintLine(1, "<p><font size =2>")

            ' Only reports of a type other than "S" and "C" reach this line, so ProgramPath is set
            ' to the application folder only on that path.
            ProgramPath = My.Application.Info.DirectoryPath

        End If
    End Sub
    Public Sub GetGoal1()

        ' The three bands are separate If blocks, not ElseIf, but their ranges don't overlap, so
        ' at most one runs. A GOAlNorm outside 0..100 matches none of them. AdjectiveGoal and
        ' AdjectiveOriented then keep whatever they held before, and SendSummary prints that.
        If GOAlNorm >= 0 And GOAlNorm <= 29 Then
            AdjectiveGoal = "low"
            AdjectiveOriented = "uninterested"
            ' The nested test narrows the low band: 8 becomes "very low" while 20 stays "low".
            ' Both adjectives are set before Goal0_29 runs.
            If GOAlNorm >= 0 And GOAlNorm <= 10 Then
                AdjectiveGoal = "very low"
            End If
            Goal0_29()

        End If

        If GOAlNorm >= 30 And GOAlNorm <= 69 Then
            AdjectiveGoal = "moderate"
            AdjectiveOriented = "fairly interested"


            Goal30_69()
            send("")
        End If

        If GOAlNorm >= 70 And GOAlNorm <= 100 Then
            AdjectiveGoal = "strong"
            AdjectiveOriented = "highly interested"
            ' When ReflectorNorm is also in its high band, a spacing paragraph is sent and
            ' HighRefectorGoal is set True. Nothing here sets the flag back to False.
            If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then

                send("<p><font size =2></p>")
                HighRefectorGoal = True

            End If
            ' Refines the high band: 95 becomes "very strong" while 90 stays "strong".
            If GOAlNorm >= 91 And GOAlNorm <= 100 Then
                AdjectiveGoal = "very strong"
            End If


            Goal70_100()
            send("")
        End If

    End Sub
    Public Sub Getpragmatist1()


        '*************the low 0-29
        If PragmatistNorm >= 0 And PragmatistNorm <= 29 Then

            AdjectivePragmatist = "low"
            AdjectiveTry = "less keen than most"


            send("")
            pragmatist0_29()
            send("")

        End If

        '************middle range
        If PragmatistNorm >= 30 And PragmatistNorm <= 69 Then

            AdjectivePragmatist = "average"

            AdjectiveTry = "somewhat keen"

            send("")
            pragmatist30_69()
            send("")

        End If

        '************* the high
        If PragmatistNorm >= 70 And PragmatistNorm <= 100 Then

            AdjectivePragmatist = "high"
            AdjectiveTry = "more keen than most"

            send("")
            pragmatist70_100()
            send("")


        End If

    End Sub

    ''' <summary>
    ''' Bands ReflectorNorm like the other Get routines. AdjectiveReflector fills the Conscientious
    ''' slot of SendSummary, and AdjectivePonder fills the "is ... at developing a deep and wise
    ''' understanding" clause. A line break is sent before each writer.
    ''' </summary>
    Public Sub Getreflector1()


        If ReflectorNorm >= 0 And ReflectorNorm <= 29 Then
            AdjectiveReflector = "low"
            AdjectivePonder = "not so good at"
            send("<br>")
            reflector0_29()
            send("")

        End If

        If ReflectorNorm >= 30 And ReflectorNorm <= 69 Then
            AdjectiveReflector = "average"
            AdjectivePonder = "fair"


            send("<br>")
            reflector30_69()
            send("")

        End If

        If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then
            AdjectiveReflector = "high"
            AdjectivePonder = "good"
            send("<br>")
            reflector70_100()
            send("")

        End If

    End Sub


    ''' <summary>
    ''' Sets AdjectiveTheorist and AdjectiveAdapt for SendSummary; for example, a TheoristNorm of 50
    ''' gives "medium" and "average". A score outside 0..100 leaves both unchanged.
    ''' </summary>
    Public Sub Gettheorist1()
        '*************the low 0-29
        If TheoristNorm >= 0 And TheoristNorm <= 29 Then
            AdjectiveTheorist = "weak"
            AdjectiveAdapt = "relatively weak"

            send("<br>")
            theorist0_29()
            send("")

        End If

        '************middle range
        If TheoristNorm >= 30 And TheoristNorm <= 69 Then
            AdjectiveTheorist = "medium"

            AdjectiveAdapt = "average"
            send("<br>")
            theorist30_69()
            send("")

        End If

        '************* the high
        If TheoristNorm >= 70 And TheoristNorm <= 100 Then
            AdjectiveTheorist = "strong"


            AdjectiveAdapt = "above average"

            send("<br>")
            theorist70_100()
            send("")

        End If

    End Sub
    Public Sub pragmatist70_100()
        '*******************************


        send("<p><font size =2><font size = 2>" & Fname & " loves to learn interesting but sometimes impractical facts. " & HSU & " is likely to enjoy learning in quite an academic way which means that " & HSL & " will be a useful person to have on the team but may also lack the learning skills for effective practical implementation, since " & HSL & " expresses quite low preference for putting ideas into action. This perspective suggests " & HSL & " is an excellent learner of knowledge, but that " & HSL & " may be quite cautious in implementing a solution.")

        send("</p>")

        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        ' The gender-specific section runs only when setg is True; otherwise the method ends after
        ' the paragraph.
        If setg = True Then
            ' sg is replaced by the gender strings that SetGenderStr picks from GNPR.PMale.
            sg = SetGenderStr(GNPR.PMale) 'setgender

            ' TAdj(1) to TAdj(4) are module-wide adverbs chosen from GNPR.NmScore(4). For s = 45
            ' they become "highly", "quite often", "fairly" and "quite". A score outside 0..100
            ' leaves TAdj as the previous writer set it, and RTFPragmatistPref then uses those
            ' values.
            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            ' The same index, 4, that chose s above is passed here along with GTn.Av.
            RTFPragmatistPref(GNPR, sg, GTn.Av, 4)
        End If

        '******************************************************************

    End Sub

    Public Sub pragmatist30_69()

        '**********************************************


        If PragmatistNorm >= 30 Then
        End If
        If PragmatistNorm > 42 Then
        End If
        If PragmatistNorm > 55 Then
        End If
        send("<br>")
        send("<br><font size ='2'> ")
        ' HSU is placed where a sentence starts and HSL mid-sentence, so each slot needs the
        ' matching variant of the pronoun string.
        send(Fname & " is reasonably hands-on and can enjoy putting ideas into action, when " & HSL & " deems it necessary. " & HSU & " can be intolerant of long-winded ventures at times, but also has the capacity for patience and for well-thought out but sometimes impractical ideas. " & HSU & " is reasonably able to learn in applied problem solving activities in which the solution as well as the depth of knowledge is prized, and when implementing things of a quite practical nature.")
        send("")

        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        If setg = True Then
            sg = SetGenderStr(GNPR.PMale) 'setgender

            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            RTFPragmatistPref(GNPR, sg, GTn.Av, 4)
        End If
        '****************************************************************

    End Sub
    Public Sub pragmatist0_29()


        '***************************************************
        send("<br><font size ='2'> ")
        send(Fname & " is very hands-on, practical and likes to put ideas into action.  Consequently, " & HSL & " prefers to get on with the job and can be quite intolerant of long-winded academic learning which seems not to be results-oriented.  Practicality and problem solving are important to " & HHL & " and are perceived as being challenging. This is a person who likes to learn by practical implementation of a solution as opposed to focussing on the trivial facts underlying the problem.")
        send("")

        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        If setg = True Then
            sg = SetGenderStr(GNPR.PMale) 'setgender

            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            RTFPragmatistPref(GNPR, sg, GTn.Av, 4)
        End If

        '*************************

    End Sub
    Public Sub reflector0_29()
        '*************************************************


        If ReflectorNorm >= 0 Then
        End If
        If ReflectorNorm > 10 Then
        End If
        If ReflectorNorm > 20 Then
        End If
        send("<br/><font size ='2'> ")
        send(Fname & " sees little need for excessive data collection and excessive consideration of results prior to making a decision. " & HSU & " tends to find this relatively boring and a waste of time since usually the answer seems fairly obvious without much thought. Since, " & HSL & " can form opinions or make decisions based on scant and often subjective evidence, " & HSL & " could develop by learning a broader and wiser evaluation of the problem prior to making a decision. ")

        send("")
        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        If setg = True Then
            sg = SetGenderStr(GNPR.PMale) 'setgender

            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            RTFReflectorPref(GNPR, sg, GTn.Av, 4)
        End If

        '**********************************************

    End Sub
    ''' <summary>
    ''' Middle-band reflector writer, reached for ReflectorNorm 30..69. Its paragraph starts with a
    ''' blank send and uses HHL as the object pronoun.
    ''' </summary>
    Public Sub reflector30_69()
        '*******************************************


        If ReflectorNorm >= 30 Then
        End If
        If ReflectorNorm > 42 Then
        End If

        send("")
        send(" " & Fname & " has learnt the asset of being a relatively wise and responsible person. " & HSU & " is reasonably meticulous in terms of collecting and analyzing data before making a decision so most pertinent background information is evaluated.  Whilst conscientious observation and data collection are relatively important to " & HHL & ", an element of unruliness still exists that may mean crucial information is not evaluated prior to making a decision.")
        send("")
        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        If setg = True Then
            sg = SetGenderStr(GNPR.PMale) 'setgender

            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            RTFReflectorPref(GNPR, sg, GTn.Av, 4)
        End If

        '*************************************************

    End Sub
    Public Sub reflector70_100()
        Dim r As Object
        Dim R1 As Object
        '******************************
        If ReflectorNorm >= 70 Then
            R1 = "quite high"
            r = "quite"
        End If

        If ReflectorNorm > 80 Then
            R1 = "high"
            r = "very"
        End If
        If ReflectorNorm > 90 Then
            R1 = "very high"
            r = "extremely"
        End If

        send("")
        ' HsHrL fills a possessive slot ("speak ... mind"), separate from HSU and HSL.
        send("<br><font size ='2'>  " & Fname & " is a responsible and wise person who has learnt that rash decisions can be avoided by collecting, checking and sifting through the available facts, data and information. " & HSU & " prefers to consider and obtain all the options thoroughly before " & HSL & " reaches a final decision. " & HSU & " is therefore not a fan of rushing into things, instead preferring to sit back and observe a situation objectively as it develops.  When " & HSL & " does speak " & HsHrL & " mind, it will be based on facts and careful scrutiny, not just a whim. " & HSU & " has learnt and has insight into complex social rules such that reliability and responsibility are highly valued. This person will tend to have high self-standards and be on time for meetings and deadlines.")
        send("")

        Dim sg As modNewReport.GenType
        sg.Initialize()
        Dim s As Short
        Dim c As Short


        ' Same gender and TAdj section as the other writers, ending in RTFReflectorPref with
        ' GTn.Av and 4.
        If setg = True Then
            sg = SetGenderStr(GNPR.PMale) 'setgender
            s = GNPR.NmScore(4)
            If s >= 0 And s <= 29 Then
                modNewReport.TAdj(1) = "quite highly"
                modNewReport.TAdj(2) = "somewhat"
                modNewReport.TAdj(3) = "just below"
                modNewReport.TAdj(4) = "a little"

            ElseIf s >= 30 And s <= 69 Then
                modNewReport.TAdj(1) = "highly"
                modNewReport.TAdj(2) = "quite often"
                modNewReport.TAdj(3) = "fairly"
                modNewReport.TAdj(4) = "quite"

            ElseIf s >= 70 And s <= 100 Then
                modNewReport.TAdj(1) = "very highly"
                modNewReport.TAdj(2) = "generally"
                modNewReport.TAdj(3) = "just above"
                modNewReport.TAdj(4) = "very"
            End If
            send("</strong>")
            send("<br/>")
            send("<br/>")
            RTFReflectorPref(GNPR, sg, GTn.Av, 4)
        End If
        '***********************************


    End Sub
    ''' <summary>
    ''' Reads only stored strings, so it must run after the Get routines and after whatever sets
    ''' AdjectiveActivist and AdjectiveInvolved. An adjective not set during this report prints
    ''' whatever the variable last held.
    ''' </summary>
    Public Sub SendSummary()

        send("<br>")
        send("<strong>")
        send("<h4><font size =2>Summary</h4>")
        send("</strong>")
        send("")
        send("<font size =2>")
        ' Each band adjective lands in a fixed slot: AdjectiveActivist for Sensation seeker,
        ' AdjectiveGoal for Goal oriented, AdjectiveReflector for Conscientious, AdjectiveTheorist
        ' for Emotionally intelligent and AdjectivePragmatist for Deep learning. Changing a band
        ' word in a Get routine changes this text directly.
        send("Overall, " & Fname & " has a " & AdjectiveActivist & " preference for being a Sensation seeker. This instinctive urge to learn is expressed through a " & AdjectiveGoal & " preference")

        send(" for being a Goal oriented achiever, a " & AdjectiveReflector & " preference")

        send(" for being a Conscientious achiever, a " & AdjectiveTheorist & " preference for being an Emotionally intelligent achiever, and a " & AdjectivePragmatist)

        send(" preference for being a Deep learning achiever. In short, these results indicate " & HSL & " is ")
        ' The second sentence uses the companion adjectives in the order Involved, Oriented,
        ' Ponder, Adapt, Try. For example, a GOAlNorm of 50 makes the goal clause read "fairly
        ' interested in setting goals".
        send(AdjectiveInvolved & " about initiating new learning activities; is ")
        send(AdjectiveOriented & " in setting goals and developing self-confidence to achieve these goals; ")
        send("is " & AdjectivePonder & " at ")
        send(" developing a deep and wise understanding of the issues; is " & AdjectiveAdapt & " at logically and independently understanding the basic problem ")
        send("and is " & AdjectiveTry & " to reflect and deeply consider issues and problems.")
        send("")

        send("</font>")
        send("<br>")
        send("<div id='reportData'>")
        send("</div>")
    End Sub

    ''' <summary>
    ''' Report type "C" gets no conclusions at all; "S" keeps them, as its callers expect. The
    ''' comparison is case-sensitive, as in CheckAllLow.
    ''' </summary>
    Public Sub SendConclusion()
        If reporttype = "C" Then


        Else
            send("<h3><font size = 2><strong>Conclusions</strong><font size = 2></h3>")
            send("<div id='reportData'>")
            send("</div>")
            send("<p><font size =2><font size = 2>")

            ' LCase makes the demo check case-insensitive, so "Demo" and "DEMO" also get the
            ' notice text instead of conclusions.
            If LCase(Password) = "demo" Then

                send("<strong><p><font size = 2>The Learning Styles Profiler (LSP) has two levels of interpretation. Level 1 is descriptive as shown in this report.")
                send("Level 2 provides conclusions about functional and dysfunctional learning. These conclusions are only available in the paid report.")
                send("")
                send("<br>")
                send("<strong><p><font size = 2>If you would like to change this demonstration report to an accurate report with Level 2 conclusions at a later date please  register </font></p></strong>")
                send("<br>")
            Else
                ' The split here is at 50, not at the 30/70 band edges used elsewhere: an
                ' ActivistNorm of exactly 50 goes to LowSS, and 51 or more goes to HighSS.
                If ActivistNorm > 50 Then
                    HighSS()
                Else
                    LowSS()
                End If
            End If
            ' Closes the font tag on both the demo path and the scored path.
            send("</font>")
        End If
    End Sub


End Module

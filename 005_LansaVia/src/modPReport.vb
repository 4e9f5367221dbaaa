' Builds a profile report from a record's four style scores. PReport ranks the scores and flags
' all-low or all-high profiles, then writes the report to a temporary file. A fixed sequence of
' section writers produces the text, chosen by the report length RT and by those flags. It then
' opens a report window captioned with the profile name. The helpers turn scores into rank orders,
' threshold flags, gender word sets and US spellings. The activist routines send HTML-tagged text
' for one score band and read shared module fields (ActivistNorm, ReflectorNorm, Fname, setg,
' GNPR, GTn), so those must be set before they run.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module modPReport

    Public temp1, ProgramPath As Object
    ''' <summary>
    ''' When True, each activist band routine also adds a per-score preference section built from
    ''' GNPR and GTn.
    ''' </summary>
    Public setg As Boolean
    Public errorflag As Boolean
    Public FullName_Renamed, Action As String
    Public bBrowser As Boolean
    Public HighRefectorGoal As Object
    Public CSex As String
    Public Diagnostics As Boolean

    'AD REPORT DECLARATIONS
    Public QS(75) As String
    Public Qn(75) As Short
    Public QLL(75) As Short
    Public loadingscale(75) As String
    Public comment(75) As String
    Public Reason(75) As String
    Public range(4) As String
    Public expl_mat, reporttype As String
    Public activistQuestion(15) As Short
    Public reflectorQuestion(15) As Short
    Public theoristQuestion(15) As Short
    Public pragmatistQuestion(15) As Short
    Public GoalQuestion(15) As Short
    Public Normalizepragmatist(30) As Short
    Public Normalizeactivist(30) As Short
    Public Normalizetheorist(30) As Short
    Public Normalizereflector(30) As Short
    Public NormalizeGoal(30) As Short
    Public Preference(5) As String
    Public PrefScore(5) As Short
    Public Preferword(5) As String
    Public GRT As Short
    Public GCPN As String
    Public GCWN As String
    ''' <summary>
    ''' Read by the activist band routines: PMale picks the gender word set and NmScore(0) picks the
    ''' TAdj wording.
    ''' </summary>
    Public GNPR As modProfileManager.NewProfileRecord
    ''' <summary>
    ''' Only its Av member is used here, passed to RTFActivistPref by each activist band routine.
    ''' </summary>
    Public GTn As modGraph.TNmType
    Public part As Short
    Public xPart1, xPart2, xPart3, xPart4, xPart5, xPart6 As String
    Public xIntro, xGraph, xConclusion, xSummary As String
    Public raw_scores, percentiles, competencies As String
    Public RxPart1, RxPart2, RxPart3, RxPart4, RxPart5, RxPart6 As String
    Public RxIntro, RxGraph, RxConclusion, RxSummary As String
    Public Rraw_scores, Rpercentiles, Rcompetencies As String
    Public regenerateactive, candidateactive As String
    Public ss_tot1, eia_tot1, dla_tot1, goa_tot1, ca_tot1 As String
    Public Address, ReplyTo, Company, Password As String
    Public EM_NO, Lastname, Fname, Name As String, Sirname As Object, Client As String
    Public Phone, Sex, Age As String
    Public ClientAnswers As String, ClientAnswer As Object, giventext, preferred_style As String
    Public AdjectivePragmatist, AdjectiveReflector, AdjectiveActivist, AdjectiveTheorist, AdjectiveGOA, AdjectiveGoal, AdjectivePonder, AdjectiveInvolved, AdjectiveTry As String
    Public AdjectiveAdapt, AdjectiveOriented As String, the, act, ref, pra As Object
    Public goa As Short
    ''' <summary>
    ''' Set by Getactivist1 when both activist and reflector norms are 70 or more; activist70_100
    ''' reads it to choose its opening paragraph.
    ''' </summary>
    Public All_Top, HighRefectorActivist, All_Low As Boolean
    ''' <summary>
    ''' The Norm fields below drive the band choice in Getactivist1; for example, ActivistNorm 45
    ''' selects the moderate band.
    ''' </summary>
    Public PragmatistScore, ActivistScore, TheoristScore, ReflectorScore, GOAScore As Short
    Public PragmatistNorm, ActivistNorm, TheoristNorm, ReflectorNorm, GOAlNorm As Short
    Public HsHrL, HsHrU, HSU, HSL, HHL, HHU As String
    Public HHS As Object
    Public Sc, sc_new, WinDir As String
    Public Result As Short
    Public Flag As Boolean
    Public newitem As String, oldkey As Object, newkey As String
    Public ProfRem As String
    Public offset As Short
    Public NewPass, NewProf, NewFirstname, NewSirname, NewFullname, NewSex, NewRelationship As String
    Public NewPhone, NewAge, NewEMNO, NewJobType, NewReply_to As String
    Public Section3Type, Section3Color As String
    ''' <summary>
    ''' Report length codes compared with RT in PReport. Summary writes only the first section
    ''' group, Short adds sections 2 to 4, and ShortLong also adds sections 5 and 6.
    ''' </summary>
    Public Const cpSummary As Short = 0
    Public Const cpSummaryShort As Short = 1
    Public Const cpSummaryShortLong As Short = 2


    Sub PReport(ByRef RT As Short, ByRef CPN As String, ByRef CWN As String, ByRef NPR As modProfileManager.NewProfileRecord)
        '   REQUIREMENTS
        '               GRT
        '               GCPN
        '               GCWN
        '               GNPR
        '               GTn
        Dim Ts As modNewReport.ScrType
        Dim P As modNewReport.GenType
        Dim MPre As modNewReport.PriType
        Dim Version As Short
        Dim Posn As Short
        Dim RTStr As String
        Dim Tn As modGraph.TNmType

        Tn.Initialize()
        MPre.Initialize()
        P.Initialize()
        Version = 0
        'CALC ENHANCED SCORE TRAIT
        'CALC PREFERENCE ORDER
        Ts = SpecialCond(NPR.NmScore)
        MPre = GetPrefPTrait(NPR.NmScore)
        P = SetGenderStr(NPR.PMale)
        ' GetAdj receives the same record before any text is written.
        GetAdj(NPR)

        '   WRITE BODY TO FILE
        FileSystem.FileOpen(1, modFileIO.AddSlash(modFileIO.TmpDir) & modNewReport.TmpRpt, OpenMode.Output)

        RTFHeaderPt1(NPR, P, CWN, CWN, Version)
        ' A RegAlloc of -1 inserts the demo notice between the two header parts, so it appears
        ' before any profile text.
        If modSettings.gSuperRec.RegAlloc = -1 Then
            FileSystem.PrintLine(1, "<td><tr>")
            FileSystem.PrintLine(1, "This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.  ")
            FileSystem.PrintLine(1, "</td></tr>")
        End If
        RTFHeaderPt2(NPR, P, CWN, CWN, Version)

        '15 WRITE PROFILE BODY FOR A NON-LOW SCORE
        If Not Ts.Lo Then
            '      15.1 WRITE INTRODUCTION
            RTFIntro1(NPR, P, RT)
            RTFPreferences(NPR, MPre, P)
            RTFSummary1(NPR, P, Ts)
            ' For cpSummary (0), only the introduction, preferences and summary above are written;
            ' 1 and 2 continue into the longer sections.
            If RT > cpSummary Then
                RTFIntro2(NPR, P, RT)
                RTFHiPref2(NPR, MPre, P, Ts)
                RTFOutro2(NPR)
                ' An all-high profile (all four scores above 70) replaces the key-question section
                ' with RTFAllHi3, and the blocks/improvement section with RTFAllHi4, since no
                ' style stands out.
                If Ts.Hi <> 0 Then
                    RTFAllHi3(NPR, P)
                Else
                    RTFIntro3(NPR, P, RT)
                    RTFKeyQ3(NPR, MPre, P)
                End If
                If Ts.Hi <> 0 Then
                    RTFAllHi4(NPR, P)
                Else
                    RTFIntro4(NPR, MPre, P)
                    RTFFalseQ4(NPR)
                    RTFLoPref4(NPR, P)
                    RTFBlocks4(NPR, MPre, P)
                    RTFImprove4(NPR, MPre, P, RT)
                End If
                If RT = cpSummaryShortLong Then
                    RTFIntro5(NPR, P)
                    RTFIntro6(NPR, P)
                End If
            End If

        Else 'ALL LOW
            RTFIntroLow(NPR, P)
            RTFFalseQ4(NPR)
        End If

        ' The acknowledgement and disclaimer are written for every report, low or not, before the
        ' closing brace.
        RTFAck()
        RTFDiscl()

        '   WRITE CLOSING OF RTF FORMAT
        FileSystem.PrintLine(1, "\par }}")

        FileSystem.FileClose(1)

        '   SET POSITION FOR END OF FILE COMPLETED
        Posn = 100
        ' An RT outside 0 to 2 leaves RTStr unset, so the caption is just the trimmed profile
        ' name.
        If RT = cpSummary Then
            RTStr = "Profile (Summary) :"
        ElseIf RT = cpSummaryShort Then
            RTStr = "Profile (Short) :"
        ElseIf RT = cpSummaryShortLong Then
            RTStr = "Profile (Long) :"
        End If
        ' Replaces the form at slot iRFocus; its Tag keeps that slot number as text.
        frmR(iRFocus) = New frmReport
        frmR(iRFocus).Tag = VB6.Format(iRFocus, "")
        frmR(iRFocus).Text = RTStr & Trim(CPN)
        frmR(iRFocus).Show()
    End Sub
    ''' <summary>
    ''' Ranks the four style scores, N(0) to N(3), with 0 as the best rank. Ties share a rank in Pri
    ''' but never in TOdr or iTOdr. TStr holds the ranks in order, e.g. "0012", and iTOdr(3) is the
    ''' best style, as the reports that read them expect.
    ''' </summary>
    Public Function GetPrefPTrait(ByRef N() As Short) As modNewReport.PriType
        Dim P As Short
        Dim Q As Short
        Dim S As Short
        Dim Tt As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short
        GetPrefPTrait.Initialize()
        ' Arrays are sized 0 to 5 but only 0 to 3 are filled. TStr holds one digit per style,
        ' which works because a rank never exceeds 3.
        ReDim GetPrefPTrait.Pri(5)
        ReDim GetPrefPTrait.TOdr(5)
        ReDim GetPrefPTrait.iTOdr(5)
        GetPrefPTrait.TStr = Space(4)
        'CALCULATE PRIORITY LIST WITHOUT TIES
        Tt = 100
        ' Walks every score value from 100 down to 0. Each score equal to the value gets the
        ' current rank S, and S rises once per distinct value found, so tied scores share a rank.
        ' For N = {80, 55, 80, 40} this gives Pri = {0, 1, 0, 2}.
        Do
            I = 0
            Do
                If N(I) = Tt Then
                    GetPrefPTrait.Pri(I) = S
                    P = -1
                End If
                I = I + 1
            Loop Until I > 3
            If P Then S = S + 1
            P = 0
            Tt = Tt - 1
        Loop Until Tt < 0
        'CALCULATE THE PRIORITY ORDER OF THE T.ACTIONS
        J = 5
        For K = 0 To J - 1
            For I = 0 To 3
                If GetPrefPTrait.Pri(I) = K Then
                    ' TOdr(I) is a unique position: styles come in rank order, and tied styles go
                    ' in index order. For N = {80, 55, 80, 40}, TOdr = {0, 2, 1, 3}.
                    GetPrefPTrait.TOdr(I) = P
                    Mid(GetPrefPTrait.TStr, P + 1, 1) = VB6.Format(GetPrefPTrait.Pri(I), "")
                    P = P + 1
                End If
            Next I
        Next K
        'CALCULATE INVERTED TOO ORDER OF THE BEST T.ACTION IS :-:-:-:-: 5 AND WORST IS 1
        Q = 3
        ' Q counts down from 3, so the style at position 0 lands in iTOdr(3). For the example
        ' above, iTOdr = {3, 1, 2, 0}. Because TOdr values only reach 3, the pass with L = 4
        ' matches nothing.
        For L = 0 To J - 1
            For I = 0 To 3
                If GetPrefPTrait.TOdr(I) = L Then
                    GetPrefPTrait.iTOdr(Q) = I
                    Q = Q - 1
                End If
            Next I
        Next L
    End Function

    Public Function SpecialCond(ByRef N() As Short) As modNewReport.ScrType
        ' The bounds are strict: a score of exactly 30 stops a profile counting as all low, and
        ' exactly 70 stops it counting as all high. For example, {75, 80, 71, 90} sets Hi and {10,
        ' 29, 5, 30} does not set Lo.
        SpecialCond.Lo = (N(0) < 30 And N(1) < 30 And N(2) < 30 And N(3) < 30)
        SpecialCond.Hi = (N(0) > 70 And N(1) > 70 And N(2) > 70 And N(3) > 70)
        ' HiAP pairs scores 0 and 1, HiRT pairs 2 and 3, and HiAR pairs 0 and 2, each needing both
        ' scores above 60.
        SpecialCond.HiAP = (N(0) > 60 And N(1) > 60)
        SpecialCond.HiRT = (N(2) > 60 And N(3) > 60)
        SpecialCond.HiAR = (N(0) > 60 And N(2) > 60)
    End Function
    Public Function UKUS(ByRef W As String) As String
        ' A Language of 0 keeps the UK spelling. Any other value maps the listed words to US
        ' spelling, and unlisted words come back unchanged, so callers can pass any word through.
        If modUserInformation.gUserRec.Language = 0 Then
            UKUS = W
        Else
            Select Case W
                Case "programmes"
                    UKUS = "programs"
                Case "recognise"
                    UKUS = "recognize"
                Case "behaviour"
                    UKUS = "behavior"
                Case "extemporise"
                    UKUS = "extemporize"
                Case "calibre"
                    UKUS = "caliber"
                Case "organisation"
                    UKUS = "organization"
                Case "Practise"
                    UKUS = "Practice"
                Case "practise"
                    UKUS = "practice"
                Case "summarises"
                    UKUS = "summarizes"
                Case "emphasise"
                    UKUS = "emphasize"
                Case "analyse"
                    UKUS = "analyze"
                Case "sceptical"
                    UKUS = "skeptical"
                Case "generalisation"
                    UKUS = "generalization"
                Case "centre"
                    UKUS = "center"
                Case "maximise"
                    UKUS = "maximize"
                Case "synthesise"
                    UKUS = "synthesize"
                Case "practising"
                    UKUS = "practicing"
                Case "manoeuvre"
                    UKUS = "maneuver"
                Case "organisers"
                    UKUS = "organizers"
                Case "emphasising"
                    UKUS = "emphasizing"
                Case "counselling"
                    UKUS = "counseling"
                Case Else
                    UKUS = W
            End Select
        End If

    End Function
    Public Function SetGenderStr(ByRef SMale As Short) As modNewReport.GenType
        SetGenderStr.Initialize()
        ReDim SetGenderStr.Gen(5)
        ' A value of 0 selects the masculine set and any other value the feminine one. The index
        ' layout is 0 capitalised subject, 1 subject, 2 object, 3 possessive, 4 capitalised
        ' possessive, 5 label.
        If SMale = 0 Then
            SetGenderStr.Gen(0) = "He"
            SetGenderStr.Gen(1) = "he"
            SetGenderStr.Gen(2) = "him"
            SetGenderStr.Gen(3) = "his"
            SetGenderStr.Gen(4) = "His"
            SetGenderStr.Gen(5) = "Male"
        Else
            SetGenderStr.Gen(0) = "She"
            SetGenderStr.Gen(1) = "she"
            SetGenderStr.Gen(2) = "her"
            SetGenderStr.Gen(3) = "her"
            SetGenderStr.Gen(4) = "Her"
            SetGenderStr.Gen(5) = "Female"
        End If
    End Function

    '******************************ACTIVIST***********************************************'
    Public Sub Getactivist1()
        Dim TempStr As String
        ' The three bands 0 to 29, 30 to 69 and 70 to 100 do not overlap, so at most one band's
        ' text is written. A norm outside 0 to 100 writes nothing and leaves the adjectives as
        ' they were.
        If ActivistNorm >= 0 And ActivistNorm <= 29 Then
            AdjectiveActivist = "low"
            AdjectiveInvolved = "unenthusiastic"
            ' The refinement overwrites "low" only after the general band value is set; for
            ' example, a norm of 8 ends up as "very low".
            If ActivistNorm >= 0 And ActivistNorm <= 10 Then AdjectiveActivist = "very low"
            TempStr = "<br>"
            Send(TempStr)
            activist0_29()
        End If

        If ActivistNorm >= 30 And ActivistNorm <= 69 Then
            AdjectiveActivist = "moderate"
            AdjectiveInvolved = "fairly enthusiastic"
            TempStr = "<br>"
            Send(TempStr)
            activist30_69()
            TempStr = ""
            Send(TempStr)
        End If

        If ActivistNorm >= 70 And ActivistNorm <= 100 Then
            AdjectiveActivist = "strong"
            AdjectiveInvolved = "enthusiastic"
            ' This check runs before activist70_100 is called because that routine reads
            ' HighRefectorActivist to pick its opening paragraph.
            If ReflectorNorm >= 70 And ReflectorNorm <= 100 Then
                TempStr = "<p><font size =2></p>"
                Send(TempStr)
                HighRefectorActivist = True
            End If
            ' Scores from 91 up are upgraded to "very strong" before the band text, which uses
            ' AdjectiveActivist, is sent.
            If ActivistNorm >= 91 And ActivistNorm <= 100 Then AdjectiveActivist = "very strong"
            TempStr = "<br>"
            Send(TempStr)
            activist70_100()
            TempStr = ""
            Send(TempStr)
        End If

    End Sub


    Public Sub activist0_29()

        Dim GS As modNewReport.GenType

        Send("<strong>")
        Send("<h4><font size =2>Instinctive urge to explore and develop learning opportunities</h4> ")
        Send("</strong>")
        Send("<br>")
        Send("<font size =2>")
        ' The sentence is built from AdjectiveActivist as set by Getactivist1, so this routine
        ' must run after that routine has chosen the band.
        Send("<font size =2>As a " & AdjectiveActivist & " Sensation Seeker, " & Fname & " will tend to prefer the safety of what is known with a preference for avoiding new and therefore potentially uncomfortable situations. " & HSU & " is cautious in the activities that " & HSL & " chooses to participate in, and " & HSL & " has learnt not to leap into a sensation seeking activity without having a very good reason.")
        Send("</p><p></p>")
        Send("</font>")
        Send("<strong>")
        Send("</font>")
        GS.Initialize()
        ' The wording band comes from the record's raw NmScore(0), not from ActivistNorm, so the
        ' two can fall in different bands. A score outside 0 to 100 leaves TAdj holding its
        ' previous words.
        If setg Then
            GS = SetGenderStr(GNPR.PMale)
            If GNPR.NmScore(0) >= 0 And GNPR.NmScore(0) <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf GNPR.NmScore(0) >= 30 And GNPR.NmScore(0) <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf GNPR.NmScore(0) >= 70 And GNPR.NmScore(0) <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"

                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            Send("</strong>")
            ' TAdj(1) to TAdj(4) and the gender set GS are filled before this call, and the zero
            ' and GTn.Av are passed through unchanged.
            modTeamRTF.RTFActivistPref(GNPR, GS, GTn.Av, 0)

        End If

        Send("<h4><font size =2>Conscious direction of learning opportunities</h4> ")
        Send("</strong>")

    End Sub
    Public Sub activist30_69()
        Dim GS As modNewReport.GenType

        Send("<strong>")
        Send("<h4><font size =2>Instinctive need for Sensation Seeking</h4> ")
        Send("</strong>")
        Send("<font size =2>")
        Send("<p><font size =2><font size =2>As a " & AdjectiveActivist & " ")
        Send("<strong>")
        Send("Sensation Seeker")
        Send("</strong>")
        Send(" " & Fname & " will display a reasonable amount of excitement and enthusiasm at the prospect of new sensation seeking learning opportunities and experiences, but " & HSL & " will not rush headlong into them. " & HSU & " will prefer to weigh up the pros and cons of consequences prior to taking action.  " & HSL & " enjoys a reasonably hectic schedule, but " & HSL & " will also take time to learn important lessons between learning activities.")
        Send("")
        Send("</font>")
        Send("<strong>")


        GS.Initialize()
        ' Same wording bands as in activist0_29, again keyed on GNPR.NmScore(0) rather than
        ' ActivistNorm.
        If setg Then
            GS = SetGenderStr(GNPR.PMale)
            If GNPR.NmScore(0) >= 0 And GNPR.NmScore(0) <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf GNPR.NmScore(0) >= 30 And GNPR.NmScore(0) <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf GNPR.NmScore(0) >= 70 And GNPR.NmScore(0) <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"

                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            modTeamRTF.RTFActivistPref(GNPR, GS, GTn.Av, 0)

        End If

        Send("<h4><font size =2>Conscious direction of learning opportunities</h4> ")
        Send("</strong>")

    End Sub
    Public Sub activist70_100()
        Dim P1, Adj1 As Object
        Dim GS As modNewReport.GenType
        Dim TempStr As String
        TempStr = "<strong>"
        Send(TempStr)

        TempStr = "<h4><font size =2>Instinctive need for Sensation Seeking</h4> "
        Send(TempStr)
        TempStr = "</strong>"
        Send(TempStr)
        ' The balance paragraph replaces the plain paragraph opening only when Getactivist1 found
        ' both norms at 70 or more.
        If HighRefectorActivist Then
            TempStr = "<br><font size = 2>When both a high Sensation seeker and a Conscientious Achiever, it may seem that there is an apparent conflict between these two different learning styles. However this is not the case because Sensation seeker represents an instinct to learn whereas Conscientiousness represents a conscious redirection of these instincts. It simply means that these two methods of learning provide some balance."
            Send(TempStr)
            TempStr = "</font><p></p>"
            Send(TempStr)
        Else
            TempStr = "<p><font size =2></p>"
            Send(TempStr)
        End If
        ' The thresholds are checked in rising order and each later one overwrites the earlier, so
        ' a norm of 85 gives "high" and one of 95 gives "very high".
        If ActivistNorm >= 70 Then
            P1 = "quite high"
            Adj1 = "quite"

        End If
        If ActivistNorm > 80 Then
            P1 = "high"
            Adj1 = "very"

        End If
        If ActivistNorm > 90 Then
            P1 = "very high"
            Adj1 = "extremely"

        End If
        TempStr = "<font size =2>"
        Send(TempStr)
        TempStr = "<br>"
        Send(TempStr)
        ' P1 is joined to "ly", so a norm of 85 reads "highly engrossed" and one of 95 "very
        ' highly engrossed".
        TempStr = " <font size =2>As a " & AdjectiveActivist & " Sensation seeker, " & Fname & " will be " & P1 & "ly engrossed in initiating learning opportunities. " & HSU & " enjoys searching for and experiencing new forms of stimuli and enthusiastically tries to get involved in all that life has to offer.  This appetite and instinct for obtaining immediate learning experiences means that the present tends to dominate " & HsHrL & " life.  New learning experiences are welcomed with eagerness and interest even though it is not always clear what the positive outcome of these experiences will be. " & HSU & " needs constant stimulation from these new and challenging experiences. " & HSU & " loves to leap into an activity, only later considering the ramifications of " & HsHrL & " actions. " & Fname & " is continually seeking new interesting experiences to fill " & HsHrL & " time, particularly when " & HsHrL & " attention to a previous activity is beginning to wane."
        Send(TempStr)
        TempStr = ""
        Send(TempStr)
        TempStr = "</font>"
        Send(TempStr)

        TempStr = "<strong>"
        Send(TempStr)

        GS.Initialize()
        ' The preference section uses the same NmScore(0) wording bands as the other activist
        ' routines and runs only when setg is True.
        If setg Then
            GS = SetGenderStr(GNPR.PMale)
            If GNPR.NmScore(0) >= 0 And GNPR.NmScore(0) <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf GNPR.NmScore(0) >= 30 And GNPR.NmScore(0) <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf GNPR.NmScore(0) >= 70 And GNPR.NmScore(0) <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"

                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            TempStr = "</strong>"
            Send(TempStr)
            TempStr = "<br/>"
            Send(TempStr)
            TempStr = "<br/>"
            Send(TempStr)

            modTeamRTF.RTFActivistPref(GNPR, GS, GTn.Av, 0)

        End If
        TempStr = "<h4><font size =2>Conscious direction of learning opportunities</h4> "
        Send(TempStr)
        TempStr = "</strong>"
        Send(TempStr)

    End Sub

End Module

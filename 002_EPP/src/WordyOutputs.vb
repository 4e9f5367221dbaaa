' Builds the narrative text of a personality report by writing HTML fragments through Send, one
' themed section per public routine. Each section first prints a bold heading when QuestionSet
' contains a scale code the section uses. It then compares single scores from E_answers, N_answers
' and P_answers against fixed bands and writes a canned sentence for each band that matches. Name
' and the pronoun values HSU, HSL, HsHrL and HHL come from shared module-level state, and several
' routines overwrite the same shared word variables before using them. The routines never call one
' another, so the caller sets the order of sections, with Conclusions and FinalComments writing
' the closing parts.
Option Strict Off
Option Explicit On
''' <summary>
''' Module members are shared and visible only inside this assembly, so each routine runs as a plain
''' procedure that reads and writes module-level variables it does not declare itself.
''' </summary>
Friend Module WordyOutputs

    ''' <summary>
    ''' Adds a caveat paragraph about the accuracy of the profile when the score passed in is high;
    ''' the caller's variable is passed by reference but is never assigned here.
    ''' </summary>
    Public Sub DissumulationHigh(ByRef L As Object)
        ' With Option Strict Off the Object parameter is compared with 96 through late binding at
        ' run time; only values above 96 produce the paragraph, and anything at or below adds
        ' nothing.
        If L > 96 Then
            ' Client names the subject in this sentence while the later routines use Name; the two
            ' breaks that follow leave a blank line before the next section.
            Send(Client & "'s profile  indicates that there is some doubt about the accuracy of the profile. This is not a reflection of " & HsHrL & " integrity but a comment on " & HsHrL & " desire to put " & HHL & "self in a positive light. Sometimes this indicates high social desirability which can be a positive attribute.  ")
            Send("<br>")
            Send("<br>")
        End If
    End Sub

    ''' <summary>
    ''' Writes the activity-at-work section from the first E answer, picking one of three score
    ''' bands.
    ''' </summary>
    Public Sub Active()
        ' InStr with a binary comparison is a case-sensitive substring search that returns 0 when
        ' the text is absent, so the heading appears only when E1 occurs in the question set; any
        ' longer code containing E1 would match as well.
        If InStr(1, QuestionSet, "E1", CompareMethod.Binary) > 0 Then
            Send("<br>")
            Send("<b>")
            Send("<br>")
            Send("ACTIVITY AT WORK")
            Send("<br>")
            Send("</b>")
            Send("<br>")
        End If
        ' The qualifier comes from the overall E_Section score, not from the answer being
        ' described: E_Section 50 passes only the first test and gives 'very', 70 passes both and
        ' gives 'extremely', and 33 or below keeps 'highly'.
        aa = "highly"
        If E_Section > 33 Then aa = "very"
        If E_Section > 66 Then aa = "extremely"
        ' And does not short-circuit in Visual Basic, so E_answers(0) is read even when E1 is
        ' absent, and the array must hold at least one element whenever this routine runs. This is
        ' the top band, above 77 up to 100.
        If InStr(1, QuestionSet, "E1", CompareMethod.Binary) > 0 And E_answers(0) > 77 And E_answers(0) <= 100 Then
            Send(Name + " is a " + aa + " energetic person who tries to be 'on top' of a whole series of projects that are running concurrently.  " + Name + " is an initiator of projects and will often be regarded as a good catalyst to get ideas from the planning stage to production.  Since the excitement is in starting new work, projects can remain uncompleted. Support staff may therefore be required to complete work.  ")
        End If
        ' Same three-step ladder as above, producing a comparative phrase instead; E_Section 20,
        ' for example, gives 'below average'.
        G = "below average"
        If E_Section > 33 Then G = "about average"
        If E_Section > 66 Then G = "above average"
        ' Middle band, above 35 up to 76, which is the only sentence that uses G.
        If InStr(1, QuestionSet, "E1", CompareMethod.Binary) > 0 And E_answers(0) > 35 And E_answers(0) <= 76 Then
            Send(Name + "'s activity level is " + G + ". This is often a good balance between quantity and quality because more productive people often rush their work with a consequent loss of quality and less active people are less productive.  ")
        End If
        ' Low band, 0 to 34; HSU is used where a sentence begins and HSL inside a sentence, a
        ' pattern the rest of the module follows.
        If InStr(1, QuestionSet, "E1", CompareMethod.Binary) > 0 And E_answers(0) >= 0 And E_answers(0) <= 34 Then
            Send(Name & " will not rush at work, suggesting that " & HSL & " is steady and steadfast.  " & HSU & " is comfortable in a job in which tasks are handled consecutively so there is enough time to complete a project before starting on the next.  " & HSU & " may excel as a finisher of work rather than an initiator.  ")
        End If
    End Sub

    ''' <summary>
    ''' Writes the socialising section from E answers 2 to 7 and P answers 4, 6 and 7; each code is
    ''' tested on its own, so sentences from several scales, and sometimes from overlapping bands of
    ''' one scale, follow one another.
    ''' </summary>
    Public Sub Socializing()
        ' The heading is printed if any one of the nine codes is present, even if no sentence
        ' below then matches.
        If InStr(1, QuestionSet, "P4", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P6", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P7", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E3", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E5", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 Then
            Send("<br>")
            Send("<b>")
            Send("<br>")
            Send("SOCIALISING")
            Send("<br>")
            Send("</b>")
            Send("<br>")
        End If
        ' aa is recomputed from E_Section before each use, so the word does not depend on what
        ' another routine last stored in it.
        aa = "highly"
        If E_Section > 33 Then aa = "very"
        If E_Section > 66 Then aa = "extremely"
        ' E5, index 4: scores above 51 are written as competitiveness, while 0 to 50 use the ZZ
        ' sentence below.
        If InStr(1, QuestionSet, "E5", CompareMethod.Binary) > 0 And E_answers(4) > 51 And E_answers(4) <= 100 Then
            Send(Name & " places " & aa & " high value on being competitive and is keen to improve " & HsHrL & " social standing, although this in itself does not necessarily indicate success at work.  ")
        End If
        ' ZZ follows its own E_Section ladder; E_Section 10, for example, gives 'very little' and
        ' 80 gives 'below average'.
        ZZ = "very little"
        If E_Section > 33 Then ZZ = "some"
        If E_Section > 66 Then ZZ = "below average"
        If InStr(1, QuestionSet, "E5", CompareMethod.Binary) > 0 And E_answers(4) >= 0 And E_answers(4) <= 50 Then
            Send(Name + " places " + ZZ + " value on being successful at work.  ")
        End If
        aa = "highly"
        If E_Section > 33 Then aa = "very"
        If E_Section > 66 Then aa = "extremely"
        ' E2, index 1, is split into several bands; scores above 80 also satisfy this test and so
        ' receive both this sentence and the one that follows.
        If InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And E_answers(1) > 60 And E_answers(1) <= 100 Then
            Send("Colleagues, clients and customers will see " + Name + " as a " + aa + " affable character who has good social skills.  ")
        End If
        If InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And E_answers(1) > 80 And E_answers(1) <= 100 Then
            Send(HsHrU & " need to talk very often makes " & HHL & " and ideal person to bring in new business, entertain clients and generally create a good impression.  ")
        End If
        If InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And E_answers(1) > 60 And E_answers(1) <= 79 Then
            Send(HSU & " will make a good impression with customers and clients.  ")
        End If
        If InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And E_answers(1) > 41 And E_answers(1) <= 59 Then
            Send("People will perceive " & Name & " as a fairly affable and pleasant person in general.  " & HSU & " is likely to adapt to different types of social occasions, being comfortable when mixing with people or alone.  ")
        End If
        If InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And E_answers(1) >= 0 And E_answers(1) <= 40 Then
            Send("People will perceive " & HHL & " as quite a solitary person who is probably quite private and lacking in social skills, " & HSU & " is happy to work undisturbed.  ")
        End If
        ' Combined rule across three scales: E4 above 60, E2 above 70 and N2 at most 30, with all
        ' three codes present; it adds to the single-scale sentences for those answers rather than
        ' replacing them.
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And InStr(1, QuestionSet, "E2", CompareMethod.Binary) > 0 And InStr(1, QuestionSet, "N2", CompareMethod.Binary) > 0 And E_answers(3) > 60 And E_answers(3) <= 100 And E_answers(1) > 70 And E_answers(1) <= 100 And N_answers(1) >= 0 And N_answers(1) <= 30 Then
            Send(Name + " is a charismatic person and tends to have quite a high level of social skills.  ")
        End If
        ' E4, index 3, bands: above 75 strong personality, above 50 up to 74 assertive, above 25
        ' up to 49 unassertive, 0 to 24 mild.
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And E_answers(3) > 75 And E_answers(3) <= 100 Then
            Send(Name & " is  known for " & HsHrL & " strong personality which tends to mean that " & HSL & " can influence others. For example, at meetings " & Name & " will tend to take charge and other members of the team will listen to " & HHL & ".  ")
        End If
        ' EE ladder driven by E_Section: 40, for example, gives 'quite high' and 70 gives 'high'.
        EE = "above average"
        If E_Section > 33 Then EE = "quite high"
        If E_Section > 66 Then EE = "high"
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And E_answers(3) > 50 And E_answers(3) <= 74 Then
            Send(Name + " is " + EE + " in assertiveness and is quite often the centre of attention at meetings. People will tend to listen to what " + Name + " says.  ")
        End If
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And E_answers(3) > 25 And E_answers(3) <= 49 Then
            Send(Name + " tends to be relatively unassertive and will generally prefer not to be the centre of attention.  ")
        End If
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And E_answers(3) >= 0 And E_answers(3) <= 24 Then
            Send(Name & " is a mild and unassertive person and " & HsHrL & " opinions are not listened to very often at meetings.  ")
        End If
        aa = "highly"
        If E_Section > 33 Then aa = "very"
        If E_Section > 66 Then aa = "extremely"
        ' E6, index 5, describes rigidity versus flexibility in five bands, written from highest
        ' to lowest.
        If InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(5) > 75 And E_answers(5) <= 100 Then
            Send(HSU & " is uncompromising and " & aa & " rigid in viewpoint.  " & HSU & " will defend " & HsHrL & " side of an argument vigorously and will not care to listen to other people's point of view.  ")
        End If
        If InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(5) > 60 And E_answers(5) <= 74 Then
            Send(HSU & " is somewhat uncompromising in " & HsHrL & " viewpoint.  " & HSU & " is not very tolerant of the opinions of others.  ")
        End If
        If InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(5) > 41 And E_answers(5) <= 59 Then
            Send("Colleagues will see " & HHL & " as neither particularly uncompromising nor flexible.  " & Name & " will be reasonably open to rational persuasion.  ")
        End If
        If InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(5) > 20 And E_answers(5) <= 40 Then
            Send(HSU & " is flexible in " & HsHrL & " dealings with others and is open to rational persuasion.  " & HSU & " will not see things as black and white and will be tolerant of uncertainty.  ")
        End If
        If InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(5) >= 0 And E_answers(5) <= 19 Then
            Send(HSU & " is extremely flexible in " & HsHrL & " dealings with others.  " & HSU & " can easily accommodate other people. Sometimes " & HSL & " finds " & HSL & " is unconvincing.  ")
        End If
        ' E7, index 6, describes confrontation; a score above 75 here may be followed by the next
        ' sentence when E6 also lies above 60 up to 74.
        If InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 And E_answers(6) > 75 And E_answers(6) <= 100 Then
            Send(HSU & " is confrontational and tends to easily be provoked into getting back at those who transgress against " & HHL & ".  " & HSU & " likes to be a source of conflict.  ")
        End If
        If InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 And InStr(1, QuestionSet, "E6", CompareMethod.Binary) > 0 And E_answers(6) > 75 And E_answers(6) <= 100 And E_answers(5) > 60 And E_answers(5) <= 74 Then
            Send("Since " & HSL & " is also quite emotional " & HSL & " may well be argumentative and have a temper.  ")
        End If
        If InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 And E_answers(6) > 60 And E_answers(6) <= 74 Then
            Send(HSU & " is reasonably confrontational.  " & HSU & " will try and get back at people when transgressed against.  ")
        End If
        ' G is refilled from E_Section here so that its word does not depend on which routine ran
        ' before, since Consistency fills it from N_Section instead.
        G = "below average"
        If E_Section > 33 Then G = "about average"
        If E_Section > 66 Then G = "above average"
        If InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 And E_answers(6) > 41 And E_answers(6) <= 59 Then
            Send(HSU & " is " & G & " in " & HsHrL & " level of aggression.  " & HSU & " is not regarded as overly confrontational unless provoked.  ")
        End If
        If InStr(1, QuestionSet, "E7", CompareMethod.Binary) > 0 And E_answers(6) >= 0 And E_answers(6) <= 40 Then
            Send(HSU & " will be regarded as a relatively peaceful and quiet person who prefers to avoid personal conflict.  ")
        End If
        aa = "highly"
        If E_Section > 33 Then aa = "very"
        If E_Section > 66 Then aa = "extremely"
        ' E3, index 2, has three bands: above 60, above 41 up to 59, and 0 to 40.
        If InStr(1, QuestionSet, "E3", CompareMethod.Binary) > 0 And E_answers(2) > 60 And E_answers(2) <= 100 Then
            Send(HSU & " is " & aa & " open in expressing " & HHL & "self.  ")
        End If
        G = "below average"
        If E_Section > 33 Then G = "about average"
        If E_Section > 66 Then G = "above average"
        If InStr(1, QuestionSet, "E3", CompareMethod.Binary) > 0 And E_answers(2) > 41 And E_answers(2) <= 59 Then
            Send(HSU & " is just " & G & " in how " & HSL & " expresses " & HsHrL & "self.  ")
        End If
        If InStr(1, QuestionSet, "E3", CompareMethod.Binary) > 0 And E_answers(2) >= 0 And E_answers(2) <= 40 Then
            Send(HSU & " is a relatively closed and difficult to read person.  ")
        End If
        ' P answers use roughly quarter bands: above 75, above 50 up to 74, above 25 up to 49, and
        ' 0 to 24; P4, P6 and P7 sit at indices 3, 5 and 6.
        If InStr(1, QuestionSet, "P4", CompareMethod.Binary) > 0 And P_answers(3) > 75 And P_answers(3) <= 100 Then
            Send(Name & " will tend to be shrewd and calculating.  Colleagues will see " & HHL & " as worldly, expedient and self-interested.  ")
        End If
        If InStr(1, QuestionSet, "P4", CompareMethod.Binary) > 0 And P_answers(3) > 50 And P_answers(3) <= 74 Then
            Send(Name & " is relatively shrewd, detached and liable to put " & HsHrL & "self first.  ")
        End If
        If InStr(1, QuestionSet, "P4", CompareMethod.Binary) > 0 And P_answers(3) > 25 And P_answers(3) <= 49 Then
            Send(Name + " is a relatively warm, trusting and straightforward individual.  ")
        End If
        If InStr(1, QuestionSet, "P4", CompareMethod.Binary) > 0 And P_answers(3) >= 0 And P_answers(3) <= 24 Then
            Send(Name + " is generally warm hearted, trusting and straightforward.  ")
        End If
        If InStr(1, QuestionSet, "P6", CompareMethod.Binary) > 0 And P_answers(5) > 75 And P_answers(5) <= 100 Then
            Send(HSU & " tends to rely on logic rather than intuition and is disinterested in other people's problems.  ")
        End If
        If InStr(1, QuestionSet, "P6", CompareMethod.Binary) > 0 And P_answers(5) > 50 And P_answers(5) <= 74 Then
            Send(HSU & " is relatively unsentimental and comfortable making tough decisions.  ")
        End If
        If InStr(1, QuestionSet, "P6", CompareMethod.Binary) > 0 And P_answers(5) > 25 And P_answers(5) <= 49 Then
            Send(HSU & " may express some concern about the effects of tough decisions on others.  ")
        End If
        If InStr(1, QuestionSet, "P6", CompareMethod.Binary) > 0 And P_answers(5) >= 0 And P_answers(5) <= 24 Then
            Send(HSU & " may be concerned about the effects of tough decisions on others.  ")
        End If
        If InStr(1, QuestionSet, "P7", CompareMethod.Binary) > 0 And P_answers(6) > 75 And P_answers(6) <= 100 Then
            Send("Spending little time theorising, " & HSL & " is interested in doing as opposed to reflecting and as such will tend to enjoy practical tasks rather than abstract.  ")
        End If
        If InStr(1, QuestionSet, "P7", CompareMethod.Binary) > 0 And P_answers(6) > 50 And P_answers(6) <= 74 Then
            Send(HSU & " has a preference towards practical aspects of work.  " & Name & " tends to want to see how things work in practice.  ")
        End If
        If InStr(1, QuestionSet, "P7", CompareMethod.Binary) > 0 And P_answers(6) > 25 And P_answers(6) <= 49 Then
            Send(HSU & " has a tendency towards searching for knowledge about things and can have an abstract approach to problems.  ")
        End If
        If InStr(1, QuestionSet, "P7", CompareMethod.Binary) > 0 And P_answers(6) >= 0 And P_answers(6) <= 24 Then
            Send(HSU & " will tend to reflect on the nature of a problem and can come up with abstract and researched, but not necessarily directly practical, solutions to problems.  ")
        End If
    End Sub

    ''' <summary>
    ''' Writes the consistency section from the N answers, and may also raise a warning dialog that
    ''' does not become part of the report text.
    ''' </summary>
    Public Sub Consistency()
        ' Searching for the single letter N matches any code containing it, so the heading appears
        ' whenever any N scale was asked.
        If InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 Then
            Send("<br>")
            Send("<br>")
            Send("<b>")
            Send("CONSISTENCY OF WORK")
            Send("</b>")
            Send("<br>")
            Send("<br>")
        End If
        ' The nested Ifs require N1 to N6 all to be present and each of those six answers to
        ' exceed 70 before the dialog is shown.
        If InStr(1, QuestionSet, "N1", CompareMethod.Binary) > 0 And N_answers(0) > 70 And N_answers(0) <= 100 Then
            If InStr(1, QuestionSet, "N2", CompareMethod.Binary) > 0 And N_answers(1) > 70 And N_answers(1) <= 100 Then
                If InStr(1, QuestionSet, "N3", CompareMethod.Binary) > 0 And N_answers(2) > 70 And N_answers(2) <= 100 Then
                    If InStr(1, QuestionSet, "N4", CompareMethod.Binary) > 0 And N_answers(3) > 70 And N_answers(3) <= 100 Then
                        If InStr(1, QuestionSet, "N5", CompareMethod.Binary) > 0 And N_answers(4) > 70 And N_answers(4) <= 100 Then
                            If InStr(1, QuestionSet, "N6", CompareMethod.Binary) > 0 And N_answers(5) > 70 And N_answers(5) <= 100 Then
                                ' MsgBox blocks until the operator dismisses it, so report
                                ' generation pauses here; the button value is stored in result and
                                ' the message never goes through Send.
                                result = MsgBox("EMOTIONAL TRAUMA!!  This profile indicates that the candidate may have recently undergone some kind of emotional trauma - check with them about this possibility.  This message is presented for your information only and is NOT included in the report text such that the candidate may read their own report without added anxiety.", MsgBoxStyle.Exclamation, "Emotional Trauma")
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' N1, index 0: above 60 is written as low self-esteem and 0 to 40 as high, so a higher N
        ' score reads as lower self-esteem.
        If InStr(1, QuestionSet, "N1", CompareMethod.Binary) > 0 And N_answers(0) > 60 And N_answers(0) <= 100 Then
            Send(HSU & " has quite low self-esteem which sometimes shows itself as nervousness or as a need to explain away failure even before something has gone wrong.  ")
        End If
        If InStr(1, QuestionSet, "N1", CompareMethod.Binary) > 0 And N_answers(0) > 41 And N_answers(0) <= 60 Then
            Send(HSU & " has average self-esteem.  ")
        End If
        If InStr(1, QuestionSet, "N1", CompareMethod.Binary) > 0 And N_answers(0) >= 0 And N_answers(0) <= 40 Then
            Send(HsHrU & " self-esteem is quite high so " & HSL & " will have plenty of confidence.  " & Name & " will tend to think of " & HHL & "self as quite a worthy and  useful worker.  ")
        End If
        ' Adds a charisma sentence only when E4 is above 75 while N1 and N3 are both 25 or below.
        If InStr(1, QuestionSet, "E4", CompareMethod.Binary) > 0 And E_answers(3) > 75 And E_answers(3) <= 100 Then
            If InStr(1, QuestionSet, "N1", CompareMethod.Binary) > 0 And N_answers(0) >= 0 And N_answers(0) <= 25 Then
                If InStr(1, QuestionSet, "N3", CompareMethod.Binary) > 0 And N_answers(2) >= 0 And N_answers(2) <= 25 Then
                    Send(HSU & " is quite charismatic.  ")
                End If
            End If
        End If
        If InStr(1, QuestionSet, "N3", CompareMethod.Binary) > 0 And N_answers(2) > 76 And N_answers(2) <= 100 Then
            Send(HSU & " has a tendency to worry about problems more than most people and seems likely to get flustered when things go wrong. As quite an anxious person, " & HSL & " may be overly concerned with problems as opposed to solutions.  ")
        End If
        ' This comparative word is driven by N_Section, not E_Section; N_Section 70, for example,
        ' gives 'above average'.
        G = "below average"
        If N_Section > 33 Then G = "about average"
        If N_Section > 66 Then G = "above average"
        If InStr(1, QuestionSet, "N3", CompareMethod.Binary) > 0 And N_answers(2) > 26 And N_answers(2) <= 75 Then
            Send(Name + " has " + G + " tendency to worry about problems which may or may not happen.  There may well also be a tendency to get a little flustered should things go wrong.  ")
        End If
        If InStr(1, QuestionSet, "N3", CompareMethod.Binary) > 0 And N_answers(2) >= 0 And N_answers(2) <= 25 Then
            Send(HSU & " is a generally calm individual who tends not to worry overly about things.  ")
        End If
        ' N6, index 5, has three bands; its lowest band, 0 to 25, also triggers the separate
        ' health sentence further down.
        If InStr(1, QuestionSet, "N6", CompareMethod.Binary) > 0 And N_answers(5) > 76 And N_answers(5) <= 100 Then
            Send(HSU & " will tend to feel quite high levels of self-blame when things seem to be going wrong and therefore should be careful not to become overly pessimistic and disillusioned.  ")
        End If
        G = "below average"
        If N_Section > 33 Then G = "about average"
        If N_Section > 66 Then G = "above average"
        If InStr(1, QuestionSet, "N6", CompareMethod.Binary) > 0 And N_answers(5) > 26 And N_answers(5) <= 75 Then
            Send(HSU & " tends to feel " & G & " amount of self-blame when things go wrong.  ")
        End If
        If InStr(1, QuestionSet, "N6", CompareMethod.Binary) > 0 And N_answers(5) >= 0 And N_answers(5) <= 25 Then
            Send(HSU & " seems to be able to avoid self-recrimination when things go wrong.  ")
        End If
        ' N2, index 1: 0 to 40 reads as optimistic and above 61 as pessimistic; scores in between
        ' add nothing.
        If InStr(1, QuestionSet, "N2", CompareMethod.Binary) > 0 And N_answers(1) >= 0 And N_answers(1) <= 40 Then
            Send(HSU & " will often be optimistic when others are feeling disillusioned.  ")
        End If
        If InStr(1, QuestionSet, "N2", CompareMethod.Binary) > 0 And N_answers(1) > 61 And N_answers(1) <= 100 Then
            Send(HSU & " may be a bit pessimistic even when others are more positive about what is happening.  ")
        End If
        ' N5, index 4, produces a sentence only above 75.
        If InStr(1, QuestionSet, "N5", CompareMethod.Binary) > 0 And N_answers(4) > 75 And N_answers(4) <= 100 Then
            Send(HSU & " may feel quite stressed at times.  ")
        End If
        If InStr(1, QuestionSet, "N6", CompareMethod.Binary) > 0 And N_answers(5) >= 0 And N_answers(5) <= 25 Then
            Send(HSU & " will not worry unduly about " & HsHrL & " health.  ")
        End If
        ' N7, index 6: above 75 highly disciplined, above 26 up to 74 fairly disciplined, 0 to 25
        ' easy going.
        If InStr(1, QuestionSet, "N7", CompareMethod.Binary) > 0 And N_answers(6) > 75 And N_answers(6) <= 100 Then
            Send(HSU & " is likely to be highly disciplined and easily irritated by things that are unclean and out of place.  " & HSU & " may tend to follow systems and procedures with fairly strict rigidity.  ")
        End If
        If InStr(1, QuestionSet, "N7", CompareMethod.Binary) > 0 And N_answers(6) > 26 And N_answers(6) <= 74 Then
            Send(HSU & " is fairly disciplined and  fairly good at following systems and procedures and yet able to work outside the rules.  ")
        End If
        If InStr(1, QuestionSet, "N7", CompareMethod.Binary) > 0 And N_answers(6) >= 0 And N_answers(6) <= 25 Then
            Send(HSU & " is easy going and does not have much need for order and routine.  " & HSU & " likes to write " & HsHrL & " own rules and can break restrictive rules when necessary.  ")
        End If
        ' N4, index 3, has three bands describing how much recognition and support the person
        ' needs.
        If InStr(1, QuestionSet, "N4", CompareMethod.Binary) > 0 And N_answers(3) > 75 And N_answers(3) <= 100 Then
            Send(HSU & " will probably like to feel recognized and supported.  " & HSU & " will want " & HsHrL & " contribution to be valued.  ")
        End If
        If InStr(1, QuestionSet, "N4", CompareMethod.Binary) > 0 And N_answers(3) > 26 And N_answers(3) <= 74 Then
            Send(Name + " will have some need for social support from colleagues.  ")
        End If
        If InStr(1, QuestionSet, "N4", CompareMethod.Binary) > 0 And N_answers(3) >= 0 And N_answers(3) <= 25 Then
            Send(Name + "'s relatively high level of emotional independence indicate that " + Name + " enjoys a great deal of freedom and is able to make decisions without relying on the opinion of others.  ")
        End If
    End Sub

    ''' <summary>
    ''' Writes the decision-making section from P1, P2, P3 and P5, with the heading shown if any of
    ''' those four codes is present.
    ''' </summary>
    Public Sub DecisionMaking()
        If InStr(1, QuestionSet, "P1", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P2", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P3", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P5", CompareMethod.Binary) > 0 Then
            Send("<br>")
            Send("<b>")
            Send("<br>")
            Send("DECISION MAKING")
            Send("<br>")
            Send("</b>")
            Send("<br>")
        End If
        ' P5, P1 and P2 share the bands above 75, above 26 up to 74, and 0 to 25.
        If InStr(1, QuestionSet, "P5", CompareMethod.Binary) > 0 And P_answers(4) > 75 And P_answers(4) <= 100 Then
            Send(HSU & " makes decisions that will make things interesting and exciting.  ")
        End If
        If InStr(1, QuestionSet, "P5", CompareMethod.Binary) > 0 And P_answers(4) > 26 And P_answers(4) <= 74 Then
            Send(HSU & " quite likes to do things which are interesting and exciting.  ")
        End If
        If InStr(1, QuestionSet, "P5", CompareMethod.Binary) > 0 And P_answers(4) >= 0 And P_answers(4) <= 25 Then
            Send(HSU & " prefers to be doing things which are not exciting.  ")
        End If
        If InStr(1, QuestionSet, "P1", CompareMethod.Binary) > 0 And P_answers(0) > 75 And P_answers(0) <= 100 Then
            Send(HSU & " likes to take risks in order to get ahead.  ")
        End If
        If InStr(1, QuestionSet, "P1", CompareMethod.Binary) > 0 And P_answers(0) > 26 And P_answers(0) <= 74 Then
            Send(HSU & " is reasonably able to take risks.  ")
        End If
        If InStr(1, QuestionSet, "P1", CompareMethod.Binary) > 0 And P_answers(0) >= 0 And P_answers(0) <= 25 Then
            Send(HSU & " prefers to be cautious in " & HsHrL & " decision making and prefers not to take risks.  ")
        End If
        If InStr(1, QuestionSet, "P2", CompareMethod.Binary) > 0 And P_answers(1) > 75 And P_answers(1) <= 100 Then
            Send(HSU & " has a tendency to want to rush into decision-making.  ")
        End If
        If InStr(1, QuestionSet, "P2", CompareMethod.Binary) > 0 And P_answers(1) > 26 And P_answers(1) <= 74 Then
            Send(HSU & " is able to make decisions when necessary.  ")
        End If
        If InStr(1, QuestionSet, "P2", CompareMethod.Binary) > 0 And P_answers(1) >= 0 And P_answers(1) <= 25 Then
            Send(HSU & " will take " & HsHrL & " time before making a decision.  ")
        End If
        ' P3, index 2, uses different cut points: above 70, above 31 up to 69, and 0 to 30.
        If InStr(1, QuestionSet, "P3", CompareMethod.Binary) > 0 And P_answers(2) > 70 And P_answers(2) <= 100 Then
            Send(HSU & " isn't always as responsible as " & HSL & " would like and may not always be able to keep commitments.  ")
        End If
        If InStr(1, QuestionSet, "P3", CompareMethod.Binary) > 0 And P_answers(2) > 31 And P_answers(2) <= 69 Then
            Send(HSU & " is usually quite responsible.  ")
        End If
        If InStr(1, QuestionSet, "P3", CompareMethod.Binary) > 0 And P_answers(2) >= 0 And P_answers(2) <= 30 Then
            Send(HSU & " tends to be socially responsible, conscientious and trustworthy.  ")
        End If
    End Sub

    ''' <summary>
    ''' Writes one summary sentence from the three overall scores, with a clause for each scale
    ''' letter found in QuestionSet; the arguments are passed by reference but only read. With E, N
    ''' and P all present and scores 80, 50 and 30 the text reads 'Overall &lt;name&gt; is
    ''' extraverted, somewhat emotional, and reasonably adventurous.'
    ''' </summary>
    Public Sub Conclusions(ByRef E As Short, ByRef n As Short, ByRef p As Short)
        Send("<br>")
        Send("<b>")
        Send("<br>")
        Send("CONCLUSION ")
        Send("<br>")
        Send("</b>")
        Send("<br>")
        Send("Overall " + Name + " is ")
        ' Each block is skipped when its letter occurs nowhere in QuestionSet, which leaves that
        ' clause out of the sentence.
        If InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0 Then
            If E > 75 And E <= 100 Then Send("extraverted")
            If E > 26 And E <= 74 Then Send("averagely extraverted")
            If E >= 0 And E <= 25 Then Send("quite introverted")
        End If
        ' A comma follows the E clause when an N or P clause is due; when E is the only letter
        ' present, the sentence ends with a full stop.
        If InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0 And (InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "P", CompareMethod.Binary) > 0) Then
            Send(", ")
        Else
            If InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0 Then Send(". ")
        End If
        If InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0 And (InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 And InStr(1, QuestionSet, "N", CompareMethod.Binary) = 0 Or InStr(1, QuestionSet, "N", CompareMethod.Binary) = 0 And InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0) Then Send("and ")
        If InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 Then
            If n > 75 And n <= 100 Then Send("quite highly emotional")
            If n > 26 And n <= 74 Then Send("somewhat emotional")
            If n >= 0 And n <= 25 Then Send("quite emotionally stable")
        End If
        ' Joining rule for the N clause: a comma when a P clause follows, a full stop when N is
        ' the last clause.
        If (InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0) And InStr(1, QuestionSet, "P", CompareMethod.Binary) > 0 Then
            Send(", ")
        Else
            If InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0 Then Send(". ")
        End If
        ' The P clause carries its own closing full stop and gets 'and ' in front whenever an E or
        ' N clause was written.
        If InStr(1, QuestionSet, "P", CompareMethod.Binary) > 0 And (InStr(1, QuestionSet, "E", CompareMethod.Binary) > 0 Or InStr(1, QuestionSet, "N", CompareMethod.Binary) > 0) Then Send("and ")
        If InStr(1, QuestionSet, "P", CompareMethod.Binary) > 0 Then
            ' P bands here are above 76, above 26 up to 75, and 0 to 25, slightly different from
            ' the E and N bands above.
            If p > 76 And p <= 100 Then Send("quite adventurous.  ")
            If p > 26 And p <= 75 Then Send("reasonably adventurous.  ")
            If p >= 0 And p <= 25 Then Send("not very adventurous.  ")
        End If
    End Sub

    ''' <summary>
    ''' Appends closing guidance on how to read and use the report, as fixed small-font paragraphs
    ''' that depend neither on scores nor on QuestionSet.
    ''' </summary>
    Public Sub FinalComments()
        Send("<br>")
        Send("<b>")
        Send("<br>")
        Send("<br>")
        Send("Using the EPP and feedback reports wisely")
        Send("<br>")
        Send("</b>")
        Send("<br>")
        ' These paragraphs address the reader in the second person, unlike the sections above,
        ' which use Name and the pronoun values.
        Send("<font size =1>This report is based on the EPP profile, which is in turn based on answers provided. Individual answers are summed to produce scores on scales and are not examined individually.  It is important to emphasise that there are no right or wrong answers to personality questionnaires and therefore that there is no such thing as a better profile than another. The profile represents your preferences and interests for engaging in certain behaviours more than others and does not necessarily reflect your skills and abilities.  ")
        Send("<font size =1>The report is used only as a part of an appraisal system and should not be taken out of context. It is important not to dwell too much on parts of the report which seem to have a negative connotation because in different situations these can be positive. We also expect some errors in accuracy of these profiles because there is simply no way that a personality questionnaire can capture the full richness of a brain with {10}{\super 27} brain cells! For this reason, reports should not be over-interpreted and are used only to support decision making.  ")
        Send("<font size =1>The authors, publishers and client organisation have made every effort to ensure that the report produced is accurate, yet we can take no responsibility for the way it is used or decisions that are made wholly or partly as a result of it.  ")
        Send("<font size =1>The Brirolor EPP team is always pleased to discuss individual reports although this may be in conjunction with the client organisation (admin@brirolor.example).  </font>")
    End Sub

End Module

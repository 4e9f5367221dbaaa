' Writes sections four to six of the report as HTML fragments, each passed to Send, using
' module-level state such as the respondent's name, the pronoun strings, range, part and the
' per-item arrays. SendSection4 numbers its heading from part and then advances it. It then writes
' either a short note for an all-round learner, or a list of every item flagged in Qn followed by
' a rating and goal-setting worksheet. SendSection5 writes a heading and then hands over to
' PrintIntro5, and SendSection6 hands straight to PrintIntro6.
Partial Module modPReport

    ''' <summary>
    ''' typ chooses which learning styles the improvement paragraph names. It is passed ByRef but
    ''' never assigned here.
    ''' </summary>
    Public Sub SendSection4(ByRef typ As String)
        'print intro for section 4
        Dim C, b
        Dim the As String
        the = "</font>"
        Send(the)
        the = ""
        Send(the)
        the = "<strong>"
        Send(the)
        ' The heading shows the current part number. Incrementing it straight afterwards gives
        ' whichever section heading is sent next the following number.
        the = "<h3><font size =2><font size =2>PART " & part & ": Developing the less optimal learning styles</h3>"
        Send(the)
        part = part + 1
        the = "</strong>"
        Send(the)
        the = ""
        Send(the)
        the = "<br>"
        Send(the)

        the = "<strong><cite><p><font size =2>This section deals with responses to individual questions as opposed to "
        Send(the)
        the = "scale scores. Take special care not to over-interpret this section as not"
        Send(the)
        the = " all of our comments at this level of analysis will be appropriate"
        Send(the)
        the = " since answers to individual questions can be low in reliability. </cite></strong></p>"
        Send(the)
        ' The worksheet is skipped only when all four range entries equal "top" as strings. Any
        ' other value in any entry, e.g. "top","top","top","mid", takes the Else branch.
        If (range(1) = range(2) And range(2) = range(3) And range(3) = range(4)) And range(1) = "top" Then
            the = "<br> As " & Fname & " has scored highly on all four of the conscious learning styles, there is little further required to improve " & HsHrL & " learning styles because " & HSL & " is a good all round learner."
            Send(the)
        Else
            the = ""
            Send(the)
            the = "<font size =2>"
            Send(the)
            the = "If " & Fname & " wants to improve " & HsHrL & " style as an "
            Send(the)
            ' "bottom2" names the last two Preferword entries and "bottom3" the last three. Any
            ' other value, including an empty string, names only Preferword(4). The text lands
            ' between "as an " and " learner".
            If typ = "bottom2" Then
                the = Preferword(3) & " or " & Preferword(4)
                Send(the)
            ElseIf typ = "bottom3" Then
                the = Preferword(2) & ", " & Preferword(3) & " or " & Preferword(4)
                Send(the)
            Else
                the = Preferword(4)
                Send(the)
            End If
            the = " learner because " & HsHrL & " score was low, the first task is to decide what aspects " & HSL & " would like to develop.  A useful starting point is to do an analysis of the LSP items where " & HsHrL & " answer contributed to a lower score. This is because these items indicate things " & HSL & " does not do, or believe in, and therefore point to what " & HSL & " needs to practice. The list below indicates these items, followed by " & HsHrL & " answer, and the learning style that this question measures in brackets:"
            Send(the)
            the = ""
            Send(the)
            the = ""
            Send(the)
            the = ""
            Send(the)
            ' Both calls run before the item loop below, which reads loadingscale, comment and
            ' Reason.
            SetLoadingScales()
            SetComments()
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "</font>"
            Send(the)

            ' Items 1 to 75 are read, so QS, Qn, loadingscale, comment and Reason need upper
            ' bounds of at least 75. Only items with Qn(C) True (-1), whose answer lowered the score, are
            ' listed.
            For C = 1 To 75
                If Qn(C) = True Then
                    ' Sc is the text before the first comma, so each flagged loadingscale entry
                    ' must contain one. With no comma, InStr returns 0 and Left receives a length
                    ' of -1, which raises an error. For "Analyst,1", Sc is "Analyst".
                    Sc = Left(loadingscale(C), InStr(1, loadingscale(C), ",") - 1)
                    ' sc_new is assigned only for these five exact, case-sensitive names and is
                    ' not cleared between items. An unmatched Sc therefore leaves sc_new holding
                    ' the style from an earlier item.
                    If Sc = "Initiator" Then sc_new = "Sensation seeker"
                    If Sc = "Reasoner" Then sc_new = "Emotionally Intelligent Achiever"
                    If Sc = "Analyst" Then sc_new = "Conscientious Achiever"
                    If Sc = "Implementer" Then sc_new = "Deep Learning Achiever"
                    If Sc = "Goal" Then sc_new = "Goal Oriented Achiever"

                    ' b is the single character after the comma. "1" becomes TRUE, "0" becomes
                    ' FALSE, and any other character is printed unchanged, so "Analyst,1" prints
                    ' TRUE with the Conscientious Achiever style.
                    b = Mid(loadingscale(C), InStr(1, loadingscale(C), ",") + 1, 1)
                    If b = "1" Then b = "TRUE"
                    If b = "0" Then b = "FALSE"
                    the = "<font size =2>"
                    Send(the)
                    ' Each item line starts with a blank for the 1 to 4 rating requested further
                    ' down. The blank is followed by the item number C, its text QS(C), the answer
                    ' b and the style.
                    the = "________    <strong>" & C & ".</strong><em>  " & QS(C) & "</em>  <strong>" & b & "</strong> (" & sc_new & " style) "
                    Send(the)
                    the = "</font>"
                    Send(the)
                    the = "<p><font size =2><ul><li>" & comment(C) & "</li>" & "<li>" & Reason(C) & "</li></ul></p>"
                    Send(the)
                End If
            Next C
            the = "<font size =2>"
            Send(the)
            the = "<br>"
            Send(the)
            the = ""
            Send(the)
            the = Fname & " should now indicate which are:"
            Send(the)
            the = ""
            Send(the)
            the = ""
            Send(the)
            the = "<br>"
            Send(the)
            ' These four codes are the values the reader writes into the blank before each listed
            ' item.
            the = "1.  very hard to develop<br>"
            Send(the)
            the = "2.  quite hard to develop<br>"
            Send(the)
            the = "3.  relatively easy to develop<br>"
            Send(the)
            the = "4.  not appropriate to develop at this time"
            Send(the)
            the = ""
            Send(the)
            the = "</font>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "<p><font size =2><font size =2>In the space provided, mark each question with a 1, 2, 3 or 4 accordingly."
            Send(the)
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "<p><font size =2><font size =2>Now " & Fname & " needs to decide which items to practice. Start off with some items which are 'relatively easy to develop', since these are likely to be the most straightforward to make a rapid improvement on. Also choose no more than four items to start off with and change the items to make them as relevant as possible. Write the reworded items in the space below:</p><br />"
            Send(the)
            the = "<font size =2>"
            Send(the)
            ' The four numbered spaces match the limit of no more than four items given in the
            ' paragraph above.
            the = "1."
            Send(the)
            the = "<br>"
            Send(the)
            the = ""
            Send(the)
            the = "<br>"
            Send(the)
            the = "2."
            Send(the)
            the = ""
            Send(the)
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "3."
            Send(the)
            the = ""
            Send(the)
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = "4."
            Send(the)
            the = ""
            Send(the)
            the = "<br>"
            Send(the)
            the = "<br>"
            Send(the)
            the = ""
            Send(the)
            the = "These are " & HsHrL & " learning goals and the next step is to commit " & HHL & "self to some actions that will give " & HHL & " practice."
            Send(the)
            the = "</font>"
            Send(the)
            the = ""
            Send(the)
            the = "</font>"
            Send(the)
            the = ""
            Send(the)
        End If
    End Sub


    Public Sub SendSection5()
        'print intro for section 5
        Dim the As String
        ' The reportData div is opened and closed at once, so it wraps no content. The Additional
        ' Information heading follows it, and PrintIntro5 supplies the rest of the section.
        the = "<div id='reportData'>"
        Send(the)
        the = "</div>"
        Send(the)
        the = "<p><font size =2><h2><font size =2>Additional Information</h2></p>"
        Send(the)
        PrintIntro5()
    End Sub

    Public Sub SendSection6()
        'print intro for section 6
        PrintIntro6()
    End Sub

End Module

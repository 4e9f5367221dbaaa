' Builds the HTML for report sections 4 to 6 by passing fragments one after another to Send, so
' the order of the calls is the order of the markup. Section 4 numbers its heading from the shared
' part counter and then takes one of two paths. When all four range entries are "top" it writes
' one closing sentence. Otherwise it names the weaker styles and lists every question whose Qn
' entry is 0, using tables that SetLoadingScales and SetComments are called to set up first, and
' ends with rating and goal-writing blanks. Sections 5 and 6 hand most of their work to
' PrintIntro5 and PrintIntro6.
Partial Module DALDARELMain



    'this is the main procedure that deals with most of the common text that is displayed on the screen 

    'but is stored in a html text file called ReportText 


    Public Sub SendSection4(ByRef typ As String)
        'Section 4
        'LEARNING STYLES TO FOCUS ON
        'Risky situations - high or low
        Dim typ1 As String = "</font>"
        Send(typ1)

        typ1 = ""
        Send(typ1)
        typ1 = "<strong>"
        Send(typ1)

        ' The heading uses the current value of part, and part is raised only after the heading is
        ' sent, so the next section gets the next number; with part = 4 this prints "PART 4" and
        ' leaves part at 5.
        typ1 = "<h3><font size = 2>PART " & (part & ": Developing the less optimal learning styles</h3>")
        Send(typ1)
        part = part + 1
        typ1 = "</strong>"
        Send(typ1)


        typ1 = ""
        Send(typ1)
        typ1 = "<br>"
        Send(typ1)

        typ1 = "<strong><cite><p><font size = 2>This section deals with responses to individual questions as opposed to "
        Send(typ1)
        typ1 = "<font size = 2>scale scores. Take special care not to over-interpret this section as not"
        Send(typ1)
        typ1 = "<font size = 2>all of our comments at this level of analysis will be appropriate"
        Send(typ1)
        typ1 = "<font size = 2>since answers to individual questions can be low in reliability. </cite></strong></p>"
        Send(typ1)
        ' The equality chain makes all four entries the same, and the last test makes that shared
        ' value "top"; if even one entry differs, the else branch writes the full development
        ' exercise.
        If range(1) = range(2) And range(2) = range(3) And range(3) = range(4) And range(1) = "top" Then
            typ1 = "<br>" & " As " & Fname & " has scored highly on all four of the conscious learning styles, there is little further required to improve " & HsHrL & " learning styles because " & HSL & " is a good all round learner."
            Send(typ1)
        Else
            typ1 = ""
            Send(typ1)
            typ1 = "<font size =2>"
            Send(typ1)
            typ1 = "If " & Fname & " wants to improve " & HsHrL & " style as an "
            Send(typ1)
            'the following section of code  determines the correct words to insert within the sentence depending on the scores
            If typ = "bottom2" Then
                typ1 = Preferword(3) & " or " & Preferword(4)
                Send(typ1)
            Else
                If typ = "bottom3" Then
                    typ1 = Preferword(2) & ", " & Preferword(3) & " or " & Preferword(4)
                    Send(typ1)
                Else
                    typ1 = Preferword(4)
                    Send(typ1)
                End If
            End If
            typ1 = " learner because " & HsHrL & " score was low, the first task is to decide what aspects " & HSL & " would like to develop.  A useful starting point is to do an analysis of the LSP items where " & HsHrL & " answer contributed to a lower score. This is because these items indicate things " & HSL & " does not do, or believe in, and therefore point to what " & HSL & " needs to practice. The list below indicates these items, followed by " & HsHrL & " answer, and the learning style that this question measures in brackets:"
            Send(typ1)

            typ1 = ""
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = ""
            Send(typ1)


            ' Both calls come before the loop below, which reads loadingscale, comment and Reason
            ' for each listed question.
            SetLoadingScales()
            SetComments()


            typ1 = "<br>"
            Send(typ1)
            typ1 = "<br>"

            Send(typ1)
            typ1 = "</font>"
            Send(typ1)
            ' Questions 1 to 75 are checked, and only those with Qn(x) equal to 0 are written out
            ' with their answer, style, comment and reason.
            For x = 1 To 75
                If Qn(x) = 0 Then
                    'take the question number (eg 1)
                    'take the question (eg long base Q1)
                    'take the answer (eg False)
                    'generate sentence (watch for breaks)
                    'store and display for each of 10 questions
                    sc = Left(loadingscale(x), InStr(1, loadingscale(x), ",") - 1)
                    ' These lines map each scale name to the label shown in the report, and sc_new
                    ' is not cleared between items, so a name matching none of them keeps the
                    ' label set for an earlier question.
                    If sc = "Initiator" Then sc_new = "Sensation seeker"
                    If sc = "Reasoner" Then sc_new = "Emotionally Intelligent Achiever"
                    If sc = "Analyst" Then sc_new = "Conscientious Achiever"
                    If sc = "Implementer" Then sc_new = "Deep Learning Achiever"
                    If sc = "Goal" Then sc_new = "Goal Oriented Achiever"
                    ' The answer is the single character just after the comma: "1" is shown as
                    ' TRUE, "0" as FALSE, and any other character is printed as it is, so
                    ' "Analyst,1" prints TRUE with the Conscientious Achiever style.
                    an = Mid(loadingscale(x), InStr(1, loadingscale(x), ",") + 1, 1)
                    If an = "1" Then an = "TRUE"
                    If an = "0" Then an = "FALSE"

                    typ1 = "<font size =2>"
                    Send(typ1)
                    ' The leading underscores leave a blank where the reader later writes the 1 to
                    ' 4 rating that the list further down asks for.
                    typ1 = "________    <strong>" & x & ".</strong><em>  " & QS(x) & "</em>  <strong>" & an & "</strong> (" & sc_new & " style) "
                    Send(typ1)
                    typ1 = "</font>"
                    Send(typ1)

                    ' Each listed question gets its comment(x) and Reason(x) text as two bullets
                    ' beneath it.
                    typ1 = "<p><ul><li>" & comment(x) & "</li><li>" & Reason(x) & "</li></ul></p>"
                    Send(typ1)

                End If
            Next
            typ1 = "<font size =2>"
            Send(typ1)

            typ1 = "<br>"
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = Fname & " should now indicate which are:"
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = ""
            Send(typ1)

            'LIST 1
            typ1 = "<br>"
            Send(typ1)

            typ1 = "<ul><font size =2>"
            Send(typ1)
            ' These four choices are the rating scale the reader uses to mark each question listed
            ' above.
            typ1 = "1.  very hard to develop<br>"
            Send(typ1)
            typ1 = "2.  quite hard to develop<br>"
            Send(typ1)
            typ1 = "3.  relatively easy to develop<br>"
            Send(typ1)
            typ1 = "4.  not appropriate to develop at this time"
            Send(typ1)
            typ1 = ""
            Send(typ1)

            typ1 = "</ul>"
            Send(typ1)

            typ1 = "</font>"
            Send(typ1)

            typ1 = "<br>"
            Send(typ1)

            typ1 = "<p><font size =2>In the space provided, mark each question with a 1, 2, 3 or 4 accordingly."
            Send(typ1)


            typ1 = "<br>"
            Send(typ1)
            typ1 = "<br>"

            Send(typ1)
            typ1 = "<br>"

            Send(typ1)

            typ1 = "<p><font size =2>Now " & Fname & " needs to decide which items to practice. Start off with some items which are 'relatively easy to develop', since these are likely to be the most straightforward to make a rapid improvement on. Also choose no more than four items to start off with and change the items to make them as relevant as possible. Write the reworded items in the space below:</p><br />"
            Send(typ1)


            typ1 = "<font size =2>"
            Send(typ1)

            ' Four numbered blanks match the advice to start with no more than four reworded
            ' items.
            typ1 = "1."
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)
            typ1 = "2."
            Send(typ1)

            typ1 = ""
            Send(typ1)

            typ1 = "<br>"
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)

            typ1 = "3."
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)

            typ1 = "4."
            Send(typ1)
            typ1 = ""
            Send(typ1)
            typ1 = "<br>"
            Send(typ1)

            typ1 = "<br>"
            Send(typ1)

            typ1 = ""
            Send(typ1)


            ' HHL is followed directly by "self", so the same pronoun also forms the reflexive
            ' word in this sentence.
            typ1 = "These are " & HsHrL & " learning goals and the next step is to commit " & HHL & "self to some actions that will give " & HHL & " practice."

            Send(typ1)
            typ1 = "</font>"
            Send(typ1)

            typ1 = ""
            Send(typ1)
            typ1 = "</font>"
            Send(typ1)

            typ1 = ""
            Send(typ1)

        End If
    End Sub
    Public Sub SendSection5()
        ' An empty reportData div is written before the section heading.
        Dim typ1 As String = "<div id='reportData'>"
        Send(typ1)
        typ1 = "</div>"
        Send(typ1)


        typ1 = "<p><h2>Additional Information</h2></p>"
        Send(typ1)

        ' Everything after the heading comes from PrintIntro5.
        PrintIntro5()
        'the above line takes you through to module 5
    End Sub

    Public Sub SendSection6()

        ' All of section 6 is produced by PrintIntro6, with no markup of its own.
        PrintIntro6()

    End Sub


End Module

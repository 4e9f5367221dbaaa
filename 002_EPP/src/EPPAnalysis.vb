' Turns the stored subscale and section scores into output for the user. sendgraphscolor resizes
' the bar controls on GraphOutput in proportion to percentage scores. SendKeywords writes an HTML
' page of keywords to testoutput.html in ProgramPath, then shows it either in an external program
' or in Form2's embedded browser. Analysis_Main is the entry point: it calls DefineFields first,
' stops if that sets errorflag, and otherwise dispatches on the Action string. The score arrays,
' section totals, QuestionSet, client details and the file number ff are shared module-level state
' that must be filled before these routines run.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Threading
Imports System.Net
Partial Module EPPAnalysis
    Dim ypos As Short
    ''' <summary>
    ''' Every bar has the same full length of 6996 twips, and each score is treated as a percentage
    ''' of it. For example, a score of 50 gives 3498 twips, which is about 233 pixels on a 96 DPI
    ''' screen (15 twips per pixel), and a score of 100 gives the full 6996 twips. Array indexes 0
    ''' to 6 drive the controls numbered 1 to 7.
    ''' </summary>
    Sub sendgraphscolor()
        '//// re-size the output bars to create graphic
        '//// this time it is a percentage based answer.
        GraphOutput.e1.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(0) / 100)))
        GraphOutput.e2.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(1) / 100)))
        GraphOutput.e3.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(2) / 100)))
        GraphOutput.e4.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(3) / 100)))
        GraphOutput.e5.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(4) / 100)))
        GraphOutput.e6.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(5) / 100)))
        GraphOutput.e7.Width = (VB6.TwipsToPixelsX(6996 * (E_answers(6) / 100)))
        GraphOutput.p1.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(0) / 100)))
        GraphOutput.p2.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(1) / 100)))
        GraphOutput.p3.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(2) / 100)))
        GraphOutput.p4.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(3) / 100)))
        GraphOutput.p5.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(4) / 100)))
        GraphOutput.p6.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(5) / 100)))
        GraphOutput.p7.Width = (VB6.TwipsToPixelsX(6996 * (P_answers(6) / 100)))
        GraphOutput.n1.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(0) / 100)))
        GraphOutput.n2.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(1) / 100)))
        GraphOutput.n3.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(2) / 100)))
        GraphOutput.n4.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(3) / 100)))
        GraphOutput.n5.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(4) / 100)))
        GraphOutput.n6.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(5) / 100)))
        GraphOutput.n7.Width = (VB6.TwipsToPixelsX(6996 * (N_answers(6) / 100)))
        ' The four section bars use the same 6996-twip scale, but they take their values from the
        ' section totals instead of the subscale arrays.
        GraphOutput.EXTRA.Width = (VB6.TwipsToPixelsX(6996 * (E_Section / 100)))
        GraphOutput.PSYCO.Width = (VB6.TwipsToPixelsX(6996 * (P_Section / 100)))
        GraphOutput.NEURO.Width = (VB6.TwipsToPixelsX(6996 * (N_Section / 100)))
        GraphOutput.LIE.Width = (VB6.TwipsToPixelsX(6996 * (L_Section / 100)))
    End Sub
    ''' <summary>
    ''' DefineFields must run before any output because it fills the shared scores. Action is only
    ''' compared, never changed. An Action value that matches none of the four cases runs
    ''' DefineFields and produces no output.
    ''' </summary>
    Sub Analysis_Main(ByRef Action As String)
        DefineFields()
        ' The flag is cleared here so that a later call can run again. SendKeywords checks the
        ' same flag but leaves it set.
        If errorflag Then
            errorflag = False
            Exit Sub
        End If
        If Action = "Graph" Then ' "Graph" then open the graph form
            GraphicalOutput()
        End If
        If Action = "Profile" Then ' "Profile" then open the profile form
            SendLongOutput()
        End If
        If Action = "Keywords" Then ' "Keywords" then open the keywords form
            SendKeywords()
        End If
        ' "Both" produces the graph and the long profile but not the keyword page.
        If Action = "Both" Then ' "Both" then open both forms
            GraphicalOutput()
            SendLongOutput()
        End If
    End Sub
    ''' <summary>
    ''' Builds the keyword page in a fixed order: a heading, client details, the norm scale and
    ''' question set, an optional demo notice, and then a bulleted list of E, N and P keywords. The
    ''' file is opened before the first Send call and closed after the last one, so every Send must
    ''' fall between those two points.
    ''' </summary>
    Sub SendKeywords()
        Dim MyUrl As Object
        If errorflag Then
            Exit Sub
        End If
        Form2.Show()
        Dim savesex As String
        savesex = CSex
        SetSex(savesex)
        ' FreeFile supplies a file number that is not in use. OpenMode.Output truncates any
        ' testoutput.html left from an earlier run, so each page starts empty.
        ff = CShort(FreeFile())
        FileOpen(ff, ProgramPath & "\testoutput.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(ff, "<html><body>")
        Form2.Text = "EPP - Profile"
        Send("<b>")
        Send("Eysenck Personality Profiler - Candidate Keywords")
        Send("</b>")
        Send("<p>")
        Send("<p>")
        Send("<p>")
        Send("Keywords for: ")
        Send("<i>")
        ' The client's name and the other free-text fields are HTML-encoded, so characters such as
        ' < or & show as text instead of being read as markup. For example, "A&B" is written as
        ' "A&amp;B".
        Send(WebUtility.HtmlEncode(Client))
        Send("</i>")
        Send("<br>")
        Send(WebUtility.HtmlEncode("Age: " & Age))
        Send("<br>")
        Send(WebUtility.HtmlEncode("Sex: " & CSex))
        Send("<br>")
        Send(WebUtility.HtmlEncode("E-mail: " & ReplyTo))
        Send("<br>")
        Send("<br>")
        Send(WebUtility.HtmlEncode("NORM SCALE: " & MainForm.cmbNormScale.Text))
        Send("<br>")
        Send("<br>")
        Send(WebUtility.HtmlEncode("Question Set: " & QuestionSetGiven))
        Send("<br>")
        Send("<br>")
        ' When the password is "demo", a bold notice is added saying the profile is a demo and not
        ' fit for commercial use.
        If Password = "demo" Then
            Send("<b>")
            Send("This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.")
        End If
        Send("<p>")
        Send("<p>")
        Send("<ul type=""disc"">")
        Dim z As String
        z = ""
        ' A subscale adds a keyword only if its code appears anywhere in QuestionSet. A score of
        ' 75 or more gives the high keyword, 25 or less gives the low one, and anything strictly
        ' between gives none. So each subscale adds at most one bullet. For example, if
        ' QuestionSet contains "E1" and E_answers(0) is 80, "energetic, multi-task, an initiator"
        ' is written. Because And does not short-circuit, both tests are always evaluated.
        If InStr(1, QuestionSet, "E1") > 0 And E_answers(0) >= 75 Then Send("<li>energetic, multi-task, an initiator</li>")
        If InStr(1, QuestionSet, "E1") > 0 And E_answers(0) <= 25 Then Send("<li>prefers to do tasks one at a time, a finisher</li>")
        If InStr(1, QuestionSet, "E2") > 0 And E_answers(1) >= 75 Then Send("<li>friendly, likes going out, knows lots of people, enjoys meeting new people</li>")
        If InStr(1, QuestionSet, "E2") > 0 And E_answers(1) <= 25 Then Send("<li>solitary and happy to be in own company</li>")
        If InStr(1, QuestionSet, "E3") > 0 And E_answers(2) >= 75 Then Send("<li>open with feelings</li>")
        If InStr(1, QuestionSet, "E3") > 0 And E_answers(2) <= 25 Then Send("<li>prefers to keep feelings to self</li>")
        If InStr(1, QuestionSet, "E4") > 0 And E_answers(3) >= 75 Then Send("<li>Strong willed, tends to be centre of attention </li>")
        If InStr(1, QuestionSet, "E4") > 0 And E_answers(3) <= 25 Then Send("<li>humble , team player</li>")
        If InStr(1, QuestionSet, "E5") > 0 And E_answers(4) >= 75 Then Send("<li>hard-working, competitive, keen to succeed</li>")
        If InStr(1, QuestionSet, "E5") > 0 And E_answers(4) <= 25 Then Send("<li>does not need to succeed</li>")
        If InStr(1, QuestionSet, "E6") > 0 And E_answers(5) >= 75 Then Send("<li>rigid in outlook, fixed in view</li>")
        If InStr(1, QuestionSet, "E6") > 0 And E_answers(5) <= 25 Then Send("<li>open to persuasion, tolerant of uncertainty,</li>")
        If InStr(1, QuestionSet, "E7") > 0 And E_answers(6) >= 75 Then Send("<li>argumentative, uncompromising</li>")
        If InStr(1, QuestionSet, "E7") > 0 And E_answers(6) <= 25 Then Send("<li>prefers to avoid personal conflict</li>")
        ' The list order here is E, then N, then P. The graph routine uses the order E, P, N.
        If InStr(1, QuestionSet, "N1") > 0 And N_answers(0) >= 75 Then Send("<li>low self-confidence</li>")
        If InStr(1, QuestionSet, "N1") > 0 And N_answers(0) <= 25 Then Send("<li>high self-confidence</li>")
        If InStr(1, QuestionSet, "N2") > 0 And N_answers(1) >= 75 Then Send("<li>somewhat pessimistic, disappointed with life</li>")
        If InStr(1, QuestionSet, "N2") > 0 And N_answers(1) <= 25 Then Send("<li>cheerful, optimistic, and satisfied</li>")
        If InStr(1, QuestionSet, "N3") > 0 And N_answers(2) >= 75 Then Send("<li>easily upset, inclined to worry</li>")
        If InStr(1, QuestionSet, "N3") > 0 And N_answers(2) <= 25 Then Send("<li>calm</li>")
        If InStr(1, QuestionSet, "N4") > 0 And N_answers(3) >= 75 Then Send("<li>obedient to authority, likes support</li>")
        If InStr(1, QuestionSet, "N4") > 0 And N_answers(3) <= 25 Then Send("<li>independent decision maker</li>")
        If InStr(1, QuestionSet, "N5") > 0 And N_answers(4) >= 75 Then Send("<li>concerned about state of health</li>")
        If InStr(1, QuestionSet, "N5") > 0 And N_answers(4) <= 25 Then Send("<li>does not worry about health</li>")
        If InStr(1, QuestionSet, "N6") > 0 And N_answers(5) >= 75 Then Send("<li>self-blaming, troubled by conscience</li>")
        If InStr(1, QuestionSet, "N6") > 0 And N_answers(5) <= 25 Then Send("<li>has low feelings of guilt, not troubled by conscience</li>")
        If InStr(1, QuestionSet, "N7") > 0 And N_answers(6) >= 75 Then Send("<li>disciplined, follows and needs a system to follow</li>")
        If InStr(1, QuestionSet, "N7") > 0 And N_answers(6) <= 25 Then Send("<li>easy going, little need for order, can and does break restrictive rules, creates own systems</li>")
        If InStr(1, QuestionSet, "P1") > 0 And P_answers(0) >= 75 Then Send("<li>enjoys taking risks</li>")
        If InStr(1, QuestionSet, "P1") > 0 And P_answers(0) <= 25 Then Send("<li>prefers a safe and secure environment,</li>")
        If InStr(1, QuestionSet, "P2") > 0 And P_answers(1) >= 75 Then Send("<li>acts quickly on the spur of the moment</li>")
        If InStr(1, QuestionSet, "P2") > 0 And P_answers(1) <= 25 Then Send("<li>plans things out in advance</li>")
        If InStr(1, QuestionSet, "P3") > 0 And P_answers(2) >= 75 Then Send("<li>tendency to be socially unreliable</li>")
        If InStr(1, QuestionSet, "P3") > 0 And P_answers(2) <= 25 Then Send("<li>conscientious, reliable, trustworthy, serious</li>")
        If InStr(1, QuestionSet, "P4") > 0 And P_answers(3) >= 75 Then Send("<li>detached, shrewd, worldly, self-interested</li>")
        If InStr(1, QuestionSet, "P4") > 0 And P_answers(3) <= 25 Then Send("<li>warm-hearted, trusting, straightforward</li>")
        If InStr(1, QuestionSet, "P5") > 0 And P_answers(4) >= 75 Then Send("<li>seeks thrills, needs novel experiences</li>")
        If InStr(1, QuestionSet, "P5") > 0 And P_answers(4) <= 25 Then Send("<li>unadventurous, does not seek thrills</li>")
        If InStr(1, QuestionSet, "P6") > 0 And P_answers(5) >= 75 Then Send("<li>lack of sentimentality, logical</li>")
        If InStr(1, QuestionSet, "P6") > 0 And P_answers(5) <= 25 Then Send("<li>refined, sentimental and intuitive</li>")
        If InStr(1, QuestionSet, "P7") > 0 And P_answers(6) >= 75 Then Send("<li>likes putting things into action</li>")
        If InStr(1, QuestionSet, "P7") > 0 And P_answers(6) <= 25 Then Send("<li>interested  in ideas, abstractions, discussion and speculation, thoughtful</li>")
        ' The page must be closed, and Reset flushes and closes any other open files, before the
        ' browser reads testoutput.html. Otherwise the page could be read before it is complete.
        FileClose(ff)
        Reset()
        ' bBrowser chooses between opening the file through ShellExecute with the "Open" verb and
        ' loading it into Form2's WebBrowser control.
        If bBrowser = True Then
            ShellExecute(MyUrl, "Open", ProgramPath & "\testoutput.html", 0, 0, 1)
        Else
            Form2.WebBrowser1.Navigate(New Uri(ProgramPath & "\testoutput.html"))
            ' Form2 was already shown at the start, so this call only brings it forward again
            ' after navigation.
            Form2.Show()
        End If
    End Sub
End Module

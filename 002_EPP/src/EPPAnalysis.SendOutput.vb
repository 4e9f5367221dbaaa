' Draws and fills in a client's scored personality scales on the graph form, and writes the long
' HTML report. SendGraphs draws one bar per E, N and P subscale and per section score, moving down
' by ypos, and shows "-" for any scale missing from QuestionSet. sendgraphsbw2 sizes label
' controls in proportion to the same scores and then clicks the print button. SendLongOutput calls
' SetSex first so the narrative routines have pronouns, and makes every Send call between FileOpen
' and FileClose. It then shows the file in an external or an embedded browser.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports System.Runtime.InteropServices

Partial Module EPPAnalysis

	Public Sub SendGraphs()
        ' Holds the scale code, such as "E3", for the current loop index; it is then looked up in
        ' QuestionSet.
        Dim unansweredquestions As Object
        ' The OLE RGB value is turned into a .NET Color to give the graph surface its light green
        ' background.
        My.Forms.GraphOutput.Graphs.BackColor = ColorTranslator.FromOle(RGB(180, 255, 180))
        ' ypos is the vertical position for the next bar. It must start at zero because every
        ' DrawBar call below is placed relative to it.
        ypos = 0

        For x = 0 To UBound(E_answers)
            ' Only one of the three colour-like arguments varies in each group: the third for E,
            ' the fourth for N and the fifth for P. It is 22*x+99, so x=0 gives 99 and x=6 gives
            ' 231. After seven bars ypos has grown by 7*181=1267.
            DrawBar(ypos, E_answers(x), 22 * x + 1 + 98, 0, 0, 181)
            ypos = ypos + 181

            If x = 0 Then unansweredquestions = "E1"
            If x = 1 Then unansweredquestions = "E2"
            If x = 2 Then unansweredquestions = "E3"
            If x = 3 Then unansweredquestions = "E4"
            If x = 4 Then unansweredquestions = "E5"
            If x = 5 Then unansweredquestions = "E6"
            If x = 6 Then unansweredquestions = "E7"

            ' InStr matches substrings. A QuestionSet of "E1 E2 E4 N1 N2 N3 P1 P2 P3 L" shows
            ' numbers for E1, E2 and E4 and "-" for E3, E5, E6 and E7.
            If InStr(1, QuestionSet, unansweredquestions) > 0 Then
                My.Forms.GraphOutput.esp(x).Text = CStr(E_answers(x))
            Else
                My.Forms.GraphOutput.esp(x).Text = "-"
            End If
        Next

        ' The extra 100 leaves a gap between the E group and the N group.
        ypos = ypos + 100

        For x = 0 To UBound(N_answers)
            DrawBar(ypos, N_answers(x), 0, 22 * x + 1 + 98, 0, 181)
            ypos = ypos + 181
            If x = 0 Then
                unansweredquestions = "N1"
            End If
            If x = 1 Then
                unansweredquestions = "N2"
            End If
            If x = 2 Then
                unansweredquestions = "N3"
            End If
            If x = 3 Then
                unansweredquestions = "N4"
            End If
            If x = 4 Then
                unansweredquestions = "N5"
            End If
            If x = 5 Then
                unansweredquestions = "N6"
            End If
            If x = 6 Then
                unansweredquestions = "N7"
            End If
            If InStr(1, QuestionSet, unansweredquestions) > 0 Then
                My.Forms.GraphOutput.nsp(x).Text = CStr(N_answers(x))
            Else
                My.Forms.GraphOutput.nsp(x).Text = "-"
            End If
        Next

        ypos = ypos + 100

        For x = 0 To UBound(P_answers)
            DrawBar(ypos, P_answers(x), 0, 0, 22 * x + 1 + 98, 181)
            ypos = ypos + 181
            If x = 0 Then
                unansweredquestions = "P1"
            End If
            If x = 1 Then
                unansweredquestions = "P2"
            End If
            If x = 2 Then
                unansweredquestions = "P3"
            End If
            If x = 3 Then
                unansweredquestions = "P4"
            End If
            If x = 4 Then
                unansweredquestions = "P5"
            End If
            If x = 5 Then
                unansweredquestions = "P6"
            End If
            If x = 6 Then
                unansweredquestions = "P7"
            End If
            If InStr(1, QuestionSet, unansweredquestions) > 0 Then
                My.Forms.GraphOutput.psp(x).Text = CStr(P_answers(x))
            Else
                My.Forms.GraphOutput.psp(x).Text = "-"
            End If
        Next

        ypos = ypos + 250

        ' Section bars are drawn only when QuestionSet exactly equals the reduced set or the full
        ' set. Any other set, even a superset of one of them, shows "-" for the section.
        If QuestionSet = "E1 E2 E4 N1 N2 N3 P1 P2 P3 L" Or QuestionSet = "E1 E2 E3 E4 E5 E6 E7 N1 N2 N3 N4 N5 N6 N7 P1 P2 P3 P4 P5 P6 P7 L" Then
            My.Forms.GraphOutput.Ep.Text = CStr(E_Section)
            DrawBar(ypos, E_Section, 200, 0, 0, 250)
        Else
            My.Forms.GraphOutput.Ep.Text = "-"
        End If
        ' ypos grows by 300 whether or not the bar was drawn, so the later bars keep fixed
        ' positions.
        ypos = ypos + 300

        If QuestionSet = "E1 E2 E4 N1 N2 N3 P1 P2 P3 L" Or QuestionSet = "E1 E2 E3 E4 E5 E6 E7 N1 N2 N3 N4 N5 N6 N7 P1 P2 P3 P4 P5 P6 P7 L" Then
            My.Forms.GraphOutput.Np.Text = CStr(N_Section)
            DrawBar(ypos, N_Section, 0, 200, 0, 250)
        Else
            My.Forms.GraphOutput.Np.Text = "-"
        End If
        ypos = ypos + 300

        If QuestionSet = "E1 E2 E4 N1 N2 N3 P1 P2 P3 L" Or QuestionSet = "E1 E2 E3 E4 E5 E6 E7 N1 N2 N3 N4 N5 N6 N7 P1 P2 P3 P4 P5 P6 P7 L" Then
            My.Forms.GraphOutput.Pp.Text = CStr(P_Section)
            DrawBar(ypos, P_Section, 0, 0, 200, 250)
        Else
            My.Forms.GraphOutput.Pp.Text = "-"
        End If
        ypos = ypos + 300

        ' The lie scale is checked with a substring test instead of the exact match used above. It
        ' is drawn whenever "L" appears anywhere in QuestionSet.
        If InStr(1, QuestionSet, "L") > 0 Then
            DrawBar(ypos, L_Section, 0, 0, 0, 250)
            My.Forms.GraphOutput.Lp.Text = CStr(L_Section)
        Else
            My.Forms.GraphOutput.Lp.Text = "-"
        End If
    End Sub


    Public Sub sendgraphsbw2()

        With My.Forms.GraphOutput
            .e1.Visible = True
            .e2.Visible = True
            .e3.Visible = True
            .e4.Visible = True
            .e5.Visible = True
            .e6.Visible = True
            .e7.Visible = True

            .n1.Visible = True
            .n2.Visible = True
            .n3.Visible = True
            .n4.Visible = True
            .n5.Visible = True
            .n6.Visible = True
            .n7.Visible = True

            .p1.Visible = True
            .p2.Visible = True
            .p3.Visible = True
            .p4.Visible = True
            .p5.Visible = True
            .p6.Visible = True
            .p7.Visible = True

            .EXTRA.Visible = True
            .NEURO.Visible = True
            .PSYCO.Visible = True
            .LIE.Visible = True
            ' A score is taken as a percentage of 6996 twips. A score of 50 gives 3498 twips,
            ' which is about 233 pixels at 96 DPI (15 twips per pixel), and a score of 100 gives
            ' about 466 pixels.
            .e1.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(0) / 100))
            .e2.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(1) / 100))
            .e3.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(2) / 100))
            .e4.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(3) / 100))
            .e5.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(4) / 100))
            .e6.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(5) / 100))
            .e7.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_answers(6) / 100))
            .p1.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(0) / 100))
            .p2.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(1) / 100))
            .p3.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(2) / 100))
            .p4.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(3) / 100))
            .p5.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(4) / 100))
            .p6.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(5) / 100))
            .p7.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_answers(6) / 100))
            .n1.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(0) / 100))
            .n2.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(1) / 100))
            .n3.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(2) / 100))
            .n4.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(3) / 100))
            .n5.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(4) / 100))
            .n6.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(5) / 100))
            .n7.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_answers(6) / 100))
            .EXTRA.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (E_Section / 100))
            .PSYCO.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (P_Section / 100))
            .NEURO.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (N_Section / 100))
            .LIE.Width = Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(6996 * (L_Section / 100))
            ' Hides the bar surface drawn by SendGraphs, so only the sized labels are left for
            ' printing.
            .Graphs.Visible = False

            ' PerformClick raises the button's Click event at once. The print handler therefore
            ' runs with the widths that were just set.
            .PrintGraph.PerformClick()

        End With

    End Sub


	Public Sub SendLongOutput()
        Dim Dummy As Object

        ' A set error flag skips the whole report, so no file is opened and nothing is shown.
        If errorflag = True Then GoTo earlyexit

        ' Pronoun globals must be set before the narrative routines run, because they write text
        ' that uses them.
        SetSex(CSex)

        Answer = ClientAnswer
        ' FreeFile gives an unused file number, and ff is shared by PrintLine and FileClose.
        ff = FreeFile()

        'send introduction:
        FileOpen(ff, ProgramPath & "\testoutput.html", OpenMode.Output, OpenAccess.Write)


        PrintLine(ff, "<html><body>")

        My.Forms.Form2.Text = "EPP - Profile"


        Send("<b>")
        Send("Eysenck Personality Profiler")
        Send("</b>")
        Send("<p>")
        Send("<p>")
        Send("<p>")
        Send("Profile of: ")
        Send("<i>")
        ' Client-entered fields are HTML-encoded so that characters such as < or & appear as text
        ' and don't change the page markup.
        Send(HtmlEncodeField(Client))
        Send("</i>")

        Send("<br>")
        Send("Age: " & HtmlEncodeField(Age))
        Send("<br>")
        Send("Sex: " & HtmlEncodeField(CSex))
        Send("<br>")
        Send("E-mail: " & HtmlEncodeField(ReplyTo))
        Send("<br>")
        Send("<br>")
        Send("NORM SCALE: " & HtmlEncodeField(My.Forms.MainForm.cmbNormScale.Text))
        Send("<br>")
        Send("<br>")
        Send("Question Set: " & HtmlEncodeField(QuestionSetGiven))
        Send("<br>")
        Send("<br>")
        Send("Question Format: " & HtmlEncodeField(QType))
        Send("<br>")
        Send("<br>")
        ' In demo mode a bold warning is added before the body text.
        If Password = "demo" Then
            Send("<b>")
            Send("This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.")
        End If
        Send("<p>")
        Send("<p>")

        ' The calls run in this order because it sets the order of the report's sections, from the
        ' lie-scale text through to the final comments.
        Call DissumulationHigh(L_Section)
        Call Active()
        Call Socializing()
        Call Consistency()
        Call DecisionMaking()

        Call Conclusions(E_Section, N_Section, P_Section)

        Call FinalComments()

        Send("<p>")
        Send("<p>")
        Send("<p>")
        Send("This text was written by Dr. Sam Whitfield. The text of this report, the questions, and this program is copyright Sam Whitfield, 1998.")

        Send("<p>")

        PrintLine(ff, "</body></html>")
        FileClose(ff)
        ' Reset closes all files opened with FileOpen, not only ff.
        Reset()

        If bBrowser = True Then
            ' ShellExecute opens the file with the default handler for .html. The last argument,
            ' 1, is the normal show-window value.
            ShellExecute(Dummy, "Open", ProgramPath & "\testoutput.html", 0, 0, 1)
        Else
            My.Forms.Form2.WebBrowser1.Navigate(New Uri(ProgramPath & "\testoutput.html"))
            My.Forms.Form2.Show()
        End If





earlyexit:
	End Sub


    Private Function HtmlEncodeField(ByVal value As Object) As String
        ' CStr lets Age and other non-string values pass through. For example, "A&B" becomes
        ' "A&amp;B".
        Return System.Net.WebUtility.HtmlEncode(CStr(value))
    End Function


	''' <summary>
	''' The comparison ignores case. Any value other than M or F leaves the pronouns from the
	''' previous call unchanged.
	''' </summary>
	Public Sub SetSex(ByRef Sex As String)


        If UCase(Sex) = "M" Then
            HSU = "He"
            HSL = "he"
            HHL = "him"
            HsHrL = "his"
            HsHrU = "His"

            HHS = "himself"
        ElseIf UCase(Sex) = "F" Then
            HSU = "She"
            HSL = "she"
            HHL = "her"
            HsHrU = "Her"
            HsHrL = "her"

            HHS = "herself"

        End If
	End Sub
End Module

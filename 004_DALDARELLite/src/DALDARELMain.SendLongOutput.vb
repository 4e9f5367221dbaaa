' Builds the long candidate report as an HTML page, report.html in ProgramPath, and then shows it.
' Output goes through file number 1, which is opened here and stays open while this method and the
' helpers it calls run. The page header and the summary table of scores and percentiles are always
' written. If all four conscious-scale norms are 30 or lower, control passes to CheckAllLow.
' Otherwise the method writes the introduction, a bar chart and the optional Part 1 section, picks
' SimpleCase or one ComplexCase variant from the preference gaps, then closes the file and opens
' it in a browser or in Form2. The method shares module state with those helpers, among them
' temp1, part, All_Low, All_Top and Preferword.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module DALDARELMain

    ''' <summary>
    ''' Takes no arguments. Everything comes from module-level state: scores, norms, Client, Fname,
    ''' Age, Sex, Password and the options form.
    ''' </summary>
    Public Sub SendLongOutput()

        ' Runs before anything is written. The Sex value is printed later, in the summary table
        ' row.
        SetSex()

        temp1 = Replace_Renamed(ProgramPath, "\", "/")
        temp1 = Replace_Renamed(temp1, " ", "%20")
        temp1 = "file://localhost/" + temp1
        ' OpenMode.Output creates report.html or overwrites an existing one, so each run starts
        ' with an empty report.
        FileOpen(1, ProgramPath + "\report.html", OpenMode.Output)
        ' The print and screen stylesheets are imported from the css folder under the program
        ' path, so the page only styles correctly when that folder sits beside the report.
        PrintLine(1, "<html><head><title>Candidate Report of Learning Styles Profiler</title>")
        PrintLine(1, "<style type='text/css' media='print'>")
        PrintLine(1, "@import url('" + temp1 + "/css/print.css');")
        PrintLine(1, "</style>")
        PrintLine(1, "<style type='text/css' media='screen'>")
        PrintLine(1, "@import url('" + temp1 + "/css/default.css');")
        PrintLine(1, "</style>")
        PrintLine(1, "<style type='text/css' media='screen'>      @import url('" + temp1 + "/css/default.css');</style>")
        ' doSaveAs calls the browser's SaveAs command only when execCommand exists and isReady has
        ' been set by the body onload handler. Other browsers get an alert instead.
        PrintLine(1, "<script language='JavaScript'>")
        PrintLine(1, "var isReady = false;")
        PrintLine(1, "function doSaveAs(){")
        PrintLine(1, "if (document.execCommand){")
        PrintLine(1, "if (isReady){document.execCommand('SaveAs');}")
        PrintLine(1, "}else{")
        PrintLine(1, "alert('Feature available only in Internet Exlorer 4.0 and later.');")
        PrintLine(1, "}")
        PrintLine(1, "}")
        PrintLine(1, "</script>")
        ' printWindow parses navigator.appVersion and prints only when the major version is 4 or
        ' higher.
        PrintLine(1, "<script>")
        PrintLine(1, "function printWindow(){")
        PrintLine(1, "bV = parseInt(navigator.appVersion)")
        PrintLine(1, "if (bV >= 4) window.print()")
        PrintLine(1, "}")
        PrintLine(1, "</script>")

        PrintLine(1, "</head>")


        PrintLine(1, "<body>")


        PrintLine(1, "<body onload='isReady=true'>")
        ' This date is written by the browser when the page is viewed. The Test Date row below is
        ' fixed when the file is generated, so the two can differ.
        PrintLine(1, "<div id='date'><script type='Text/Javascript'>")
        PrintLine(1, "var theDate=new Date();")
        ' Doubled quotes inside the VB string come out as single double quotes in the emitted
        ' JavaScript.
        PrintLine(1, "document.writeln('<p id=""; theDate; "">' + theDate.toLocaleString() + '</p>');")
        PrintLine(1, "</script></div>")

        PrintLine(1, "</h1><p id='person'><strong>")
        ' Client is written into the page as-is, with no HTML encoding.
        PrintLine(1, Client)
        PrintLine(1, "</strong></p></div>")
        PrintLine(1, "<div id='info'>")
        PrintLine(1, "<div>")

        PrintLine(1, "<h2>Assessment of Functional And Dysfunctional Self-Development Learning")
        PrintLine(1, "<br>Using The Learning Styles Profiler (LSP-iii) </h2>")

        PrintLine(1, "<p></p>")
        PrintLine(1, "</div>")
        PrintLine(1, "<div id='reportData'>")
        PrintLine(1, "</div>")
        ' The summary table has two cells per row: candidate details on the left, and one scale
        ' score with its percentile on the right.
        PrintLine(1, "<table id='reporttable'>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Name:</h3></td><td  class=""rightColumn"">" + Client + "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Sensation seeker:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        ' Str puts a leading space before positive numbers, so the text reads "Score  42" and "(
        ' 42nd percentile)".
        PrintLine(1, "Score " + Str(ActivistScore))
        ' Picks the ordinal suffix from the last digit of the norm after implicit string
        ' conversion: 1 gives st, 2 gives nd, 3 gives rd, anything else gives th. The range check
        ' that follows overrides 11 to 13, for example 12 becomes "12th", while 22 still gives
        ' "nd".
        Dim T As String = "th"
        If Microsoft.VisualBasic.Right(ActivistNorm, 1) = "1" Then T = "st"
        If Microsoft.VisualBasic.Right(ActivistNorm, 1) = "2" Then T = "nd"
        If Microsoft.VisualBasic.Right(ActivistNorm, 1) = "3" Then T = "rd"
        ' Covers the teens. The whole 10 to 20 range is forced to th, which changes only 11, 12
        ' and 13.
        If ActivistNorm >= 10 And ActivistNorm <= 20 Then T = "th"
        PrintLine(1, "<strong>(" + Str(ActivistNorm) + T + " percentile) </strong>")
        PrintLine(1, "</td></tr>")
        ' VB6.Format with "dddd, mmm d, yyyy" writes the generation date as the full weekday name,
        ' the abbreviated month, the day and a four-digit year.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Test Date:</h3></td><td class=""rightColumn"">" + VB6.Format(Today, "dddd, mmm d, yyyy") + "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Goal Oriented Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " + Str(GOAScore))
        Dim T1 As String = "th"
        If Microsoft.VisualBasic.Right(GOAlNorm, 1) = "1" Then T1 = "st"
        If Microsoft.VisualBasic.Right(GOAlNorm, 1) = "2" Then T1 = "nd"
        If Microsoft.VisualBasic.Right(GOAlNorm, 1) = "3" Then T1 = "rd"
        If GOAlNorm >= 10 And GOAlNorm <= 20 Then T1 = "th"
        PrintLine(1, "<strong>(" + Str(GOAlNorm) + T1 + " percentile) </strong>")
        PrintLine(1, "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Sex:</h3></td><td class=""rightColumn"">" + Sex + "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Emotionally Intelligent Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " + Str(TheoristScore))
        Dim T2 As String = "th"
        If Microsoft.VisualBasic.Right(TheoristNorm, 1) = "1" Then T2 = "st"
        If Microsoft.VisualBasic.Right(TheoristNorm, 1) = "2" Then T2 = "nd"
        If Microsoft.VisualBasic.Right(TheoristNorm, 1) = "3" Then T2 = "rd"
        If TheoristNorm >= 10 And TheoristNorm <= 20 Then T2 = "th"
        PrintLine(1, "<strong>(" + Str(TheoristNorm) + T2 + " percentile) </strong>")
        PrintLine(1, "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Age:</h3></td><td class=""rightColumn"">" + Age + "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Conscientious Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " + Str(ReflectorScore))
        Dim T3 As String = "th"
        If Microsoft.VisualBasic.Right(ReflectorNorm, 1) = "1" Then T3 = "st"
        If Microsoft.VisualBasic.Right(ReflectorNorm, 1) = "2" Then T3 = "nd"
        If Microsoft.VisualBasic.Right(ReflectorNorm, 1) = "3" Then T3 = "rd"
        If ReflectorNorm >= 10 And ReflectorNorm <= 20 Then T3 = "th"
        PrintLine(1, "<strong>(" + Str(ReflectorNorm) + T3 + " percentile) </strong>")
        PrintLine(1, "</td></tr>")
        ' The Norm row shows whatever text is currently selected in the options form's job combo.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Norm</h3></td><td class=""rightColumn"">" + frmOptions.ComboJob.Text + "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Deep Learning Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " + Str(PragmatistScore))
        Dim T4 As String = "th"
        If Microsoft.VisualBasic.Right(PragmatistNorm, 1) = "1" Then T4 = "st"
        If Microsoft.VisualBasic.Right(PragmatistNorm, 1) = "2" Then T4 = "nd"
        If Microsoft.VisualBasic.Right(PragmatistNorm, 1) = "3" Then T4 = "rd"
        If PragmatistNorm >= 10 And PragmatistNorm <= 20 Then T4 = "th"
        PrintLine(1, "<strong>(" + Str(PragmatistNorm) + T4 + " percentile) </strong>")
        ' The percentile footnote is printed once, after the last scale row.
        PrintLine(1, "<br><font size = -3>A percentile is % of people who get the same score or less</font>")
        PrintLine(1, "</td></tr>")
        ' This comparison is exact and case-sensitive, whereas the introduction checks at the demo
        ' tests further down use LCase, so "DEMO" matches those but not this one.
        If Password = "demo" Then
            PrintLine(1, "<td><tr>")
            PrintLine(1, "This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.  ")
            PrintLine(1, "</td></tr>")
        End If

        PrintLine(1, "</table>")
        ' The Save and Print links call the doSaveAs and printWindow scripts written in the head.
        PrintLine(1, "<div id='reportData'>")
        PrintLine(1, "<a href='javascript:doSaveAs()'>")
        PrintLine(1, "<p>Save       </a>")
        PrintLine(1, "<a href='javascript:printWindow()'>Print </p></a>")
        PrintLine(1, "<p></p><p></p>")

        ' All_Low is reset on every call before it is tested, so a value left from an earlier
        ' report cannot carry over.
        All_Low = False
        ' ActivistNorm is not part of this test; only the four conscious scales must each be 30 or
        ' lower. In that case only CheckAllLow runs, and the closing tags, FileClose and display
        ' below all belong to the Else branch.
        If PragmatistNorm <= 30 And GOAlNorm <= 30 And ReflectorNorm <= 30 And TheoristNorm <= 30 Then
            All_Low = True
            CheckAllLow()

        Else
            ' This branch handles every other profile: introduction, definitions, chart, Part 1,
            ' then the preference analysis.
            PrintLine(1, "<strong><h3>Introduction and definitions: What the Learning Styles Profiler (LSP) measures</h3></strong>")
            PrintLine(1, "<p><font size =2>This learning report is based on responses provided to the Learning Styles Profiler (LSP)")
            ' An Age value of exactly 360 switches the wording from the candidate's first name to
            ' a third party.
            If Not Age = 360 Then PrintLine(1, "completed by " + Fname + ".")
            If Age = 360 Then PrintLine(1, "completed by a <strong>third party</strong>.")
            PrintLine(1, "The Learning Styles Profiler provides a measure of self-development learning based on a neuropsychological model in which learning is divided into instinctive and conscious learning. Instinctive learning is fixed and stable whereas conscious learning is more open to self-development.")
            ' The demo and non-demo paragraphs are mutually exclusive because both test the same
            ' lower-cased password.
            If LCase(Password) = "demo" Then PrintLine(1, " <strong>The most important conclusion derived from this report is the extent to which there is conscious control and redirection of the instinctive urge to learn. These conclusions are drawn in the 'paid report' and are not available in the demonstration report.</strong>")
            If Not LCase(Password) = "demo" Then PrintLine(1, " Functional learners are those who have the instinctive urge to explore and learn through sensation seeking and who have learnt how to direct their learning towards achieving constructive outcomes. Dysfunctional learners have an instinctive urge to learn through their sensation seeking but have difficulty controlling their drives. There are also people who are low scorers in sensation seeking and high scorers in the conscious scales of learning. These people are competent at what they do but are unwilling to engage in much self-development learning. There are also of course people who are low scorers on all scales.")
            PrintLine(1, "<p><font size =2>Mostly, reports from psychological tests simply tell people what they already know as if their purpose is simply to prove how accurate they are. To simply say what is already known provides no learning experience. The objective of the Learning Styles Profiler is to challenge and to provoke since ultimately these are the only techniques that can lead to self-development learning. Given these goals and the strong conclusions which can be drawn from this methodology, be very clear about these points:")
            PrintLine(1, "<ul>")
            PrintLine(1, "<li><font size =2>This report is based on theory as much as answers. As a result some of the examples, especially with regard to the advice about individual questions simply do not apply to all people. Think carefully before rejecting our comments and advice but feel free to do so. All this leads to self-development learning anyway.")
            PrintLine(1, "<li><font size =2>Do not over-interpret this report and make all decisions and actions in conjunction with supporting information and especially expert opinion.</li>")
            PrintLine(1, "<li><font size =2>Inevitably our classification system of learners provides a variety of conclusions which can be very positive or which can be perceived as negative. There is no criticism implied in such conclusions because people who perceive their report as negative can also be the people who will develop their learning the most and thereby become achievers. Others will simply find a different way to become achievers.</li>")
            PrintLine(1, "<li><font size =2>Self-development is a difficult voyage and some defensive attitudes are to be expected. We urge all people who read these reports to question, think, reflect and develop.</li>")
            PrintLine(1, "</font></ul>")
            PrintLine(1, "<h4>Instinctive learning:</h4>")
            PrintLine(1, "<ul><li><font size =2>A high <strong>Sensation Seeker</strong> score suggests an approach oriented person who loves to get involved in new activities which are fundamental to generating new learning opportunities. This instinctive drive for learning creates opportunities, but whether functional or dysfunctional outcomes are achieved depends upon the control provided by the conscious scales.")
            PrintLine(1, "Conscious mechanisms provide the opportunity to redirect and re-express the instinctive drive to explore such that positive outcomes are achieved. A low <strong>Sensation Seeker</strong> score suggests a cautious person who tends to have little appetite for generating new learning opportunities. Without the desire to initiate, there can be few action-oriented self-development learning opportunities. Low Sensation Seekers may have learnt lessons well in the past so that they are now more cautious, but a low score will still indicate someone who does not presently have an ‘appetite’ for learning.</li></ul>")

            candidateactive = "true"
            competencies = "true"
            xGraph = "true"
            PrintLine(1, "</font>")
            If candidateactive = "true" And competencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Energy and Initiative</font></ul></p>")

            PrintLine(1, "<h4>Conscious ‘thinking’ learning:</h4>")
            PrintLine(1, "<ul><li><font size = 2>A high scoring <strong>Goal Oriented Achiever</strong> is a person who sets learning goals which are generally both hard and specific and who has the self-confidence (sometimes referred to as self-efficacy) to be able to achieve these goals. High functional performance comes from setting goals which are difficult and specific so that maximum resources can be properly allocated towards the achievement of the goal. Such people understand that goals are variable and controllable and direct their resources towards goal achievement. They make their satisfaction contingent upon achieving the goal. A high Goal Oriented Achiever provides re-expression of the instinctive urge to have sensations and redirects it so that positive goals and outcomes are achieved. Low scorers tend to want to compare their performance with others, be more interested in avoiding failure than achieving")
            PrintLine(1, "success, have little confidence in their likelihood of achieving the goals or may simply not appreciate the advantages of goal setting.</li></ul></p>")
            PrintLine(1, "</font>")
            If candidateactive = "true" And competencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Planning and Organizing, Assertiveness and Decisiveness, Adaptability and Resilience, Achievement motivation.</font></ul>")
            PrintLine(1, "<br>")
            PrintLine(1, "<ul><li><font size = 2>A high <strong>Emotionally Intelligent Achiever</strong> score suggests a low avoidance person who is able to learn from mistakes. Such people have a scientific, detached and autonomous learning style that processes information in an emotionally intelligent manner. In doing so, mistakes are learnt from instead of avoided. This is an adaptive learning style in which emotional intelligent learning is displayed. A high Emotionally Intelligent scorer is controlling the instinctive urge to explore the world so that positive outcomes can be achieved. Low <strong>Emotionally Intelligent Achievers</strong> can learn quickly, but what they learn is to avoid activities that lead to mistakes and therefore they do not learn how to overcome the mistakes. Such people feel dependent on others and chance - they lack autonomy and do not act on logical emotions .</li></ul>")
            If candidateactive = "true" And competencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Analysis and Decision making, Interpersonal sensitivity.</font></ul></p>")

            PrintLine(1, "<br><font size = 2>")
            PrintLine(1, "<ul><li><font size = 2>A high scoring <strong>Conscientious Achiever</strong> is a responsible and wise learner who uses complex higher level learning and goals to understand difficult to interpret information (such as to do with social rules, norms and conventions). A high scoring Conscientious Achiever provides re-expression of instinctive urge to explore the world so that positive goals and outcomes can be achieved. A low scoring <strong>Conscientious Achiever</strong> finds it hard to learn complex and fuzzy information.</li></ul>")
            PrintLine(1, "</font>")
            If candidateactive = "true" And competencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Planning and Organizing, Good sense.</font></ul></p>")
            If regenerateactive = "true" And Rcompetencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Planning and Organizing, Good sense.</font></ul></p>")
            PrintLine(1, "<br><font size = 2>")
            PrintLine(1, "<ul><li><font size = 2>A high <strong>Deep Learning Achiever</strong> score indicates a learner who has a 'love of learning' and is open to new ideas. Such people learn and know a lot. They see the problems and the complexities and want to find deep answers. Through being open and reflective, they might find it hard to focus on and implement solutions. Nevertheless, such people should be highly valued for their general knowledge base as they love to learn. A low <strong>Deep Learning Achiever</strong> score indicates a practical person who has a single-minded and expedient focus on learning just the appropriate knowledge. Whilst there is also a lack of broader knowledge of complexities, this focus provides a practical and applied approach to problem solving. </li></ul>")
            PrintLine(1, "</font>")
            If candidateactive = "true" And competencies <> "false" Then PrintLine(1, "<p><ul><font size = -2><u><i>Competencies measured:</i></u> Strategic perspective.</font></ul></p>")
            PrintLine(1, "<br>")
            ' part numbers the PART headings. It starts at 1 and goes up each time a part heading
            ' is printed.
            part = 1
            PrintLine(1, "<br><font size =2>")
            PrintLine(1, "<p><font size = 2>Below is the graph of " + Fname + " in which high scores relative to the norm group are represented by high percentile scores and low scores have low percentile scores. An average score is shown as the 50th percentile.</p>")
            PrintLine(1, "<p></p>")
            PrintLine(1, "</font>")
            PrintLine(1, "<br /><h3><div align=center>Learning Styles of " + Fname + "</div></h3>")

            PrintLine(1, "<ul>")
            PrintLine(1, "<ul>")

            ' The chart is a borderless table with one row per scale: a label cell, a score cell,
            ' then 20 image cells that each stand for 5 percentile points.
            PrintLine(1, "<div id=""learningStyles"">" & vbCr)
            PrintLine(1, "<table border = 0 CELLPADDING=0 CELLSPACING=0>" & vbCr)

            ' The score cell is built with &, so the numbers appear without the leading space that
            ' Str adds in the summary table.
            PrintLine(1, "<tr><td class=""tdtext""><font size=-2><em>Sensation Seeker</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & ActivistScore & " (" & ActivistNorm & "%)&nbsp;&nbsp;</td>" & vbCr)


            ' act is the upper edge of the current 5-point band, going 5, 10, … 100 across the 20
            ' cells.
            act = 5
            ' Recomputes the same file URL as the stylesheet base, so the image paths resolve
            ' against the images folder under ProgramPath.
            temp1 = Replace_Renamed(ProgramPath, "\", "/")
            temp1 = Replace_Renamed(temp1, " ", "%20")
            temp1 = "file://localhost/" + temp1
            x = 1
            Do Until x > 20
                ' A cell shows a bar while its band edge is at most norm + 2.5, which rounds the
                ' norm to the nearest 5. For a norm of 42 the limit is 44.5, giving 8 bars and 12
                ' blanks. A norm of 43 gives 9 bars, 0 gives none and 100 fills all 20.
                If act > ActivistNorm + 2.5 Then
                    PrintLine(1, "<td><img src = " & ChrW(34) & temp1 + "/images/lsp_css_blank.gif" & ChrW(34) & " alt=" & ChrW(34) & "white space" & ChrW(34) & " /></td>")

                Else
                    PrintLine(1, "<td><img src =" & ChrW(34) & temp1 + "/images/lsp_css_bar.gif" & ChrW(34) & " alt=" & ChrW(34) & "indicator of Sensation Seeker value " & ChrW(34) & " /></td>")

                End If
                act = act + 5
                x = x + 1
            Loop
            PrintLine(1, "</tr>")
            ' Same 20-cell bar logic as the row above, driven by goa and GOAlNorm.
            PrintLine(1, "<tr><td class=""tdtext""><font size=-2><em>Goal Oriented Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & GOAScore & " (" & GOAlNorm & "%)&nbsp;&nbsp;</td>")

            goa = 5
            x = 1
            Do Until x > 20
                If goa > GOAlNorm + 2.5 Then
                    PrintLine(1, "<td><img src = " & ChrW(34) & temp1 + "/images/lsp_css_blank.gif" & ChrW(34) & " alt=" & ChrW(34) & "white space" & ChrW(34) & " /></td>")

                Else
                    PrintLine(1, "<td><img src =" & ChrW(34) & temp1 + "/images/lsp_css_bar.gif" & ChrW(34) & " alt=" & ChrW(34) & "indicator of GOA value " & ChrW(34) & " /></td>")
                End If
                goa = goa + 5
                x = x + 1
            Loop
            PrintLine(1, "</tr>")
            ' Same bar logic, driven by the and TheoristNorm.
            PrintLine(1, "<tr><td class=""tdtext""><em><font size=-2>Emotionally Intelligent Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & TheoristScore & " (" & TheoristNorm & "%)&nbsp;&nbsp;</td>")

            the = 5
            x = 1
            Do Until x > 20
                If the > TheoristNorm + 2.5 Then
                    PrintLine(1, "<td><img src = " & ChrW(34) & temp1 + "/images/lsp_css_blank.gif" & ChrW(34) & " alt=" & ChrW(34) & "white space" & ChrW(34) & " /></td>")

                Else

                    PrintLine(1, "<td><img src =" & ChrW(34) & temp1 + "/images/lsp_css_bar.gif" & ChrW(34) & " alt=" & ChrW(34) & "indicator of Emotionally Intelligent Achiever value" & ChrW(34) & " /></td>")
                End If
                the = the + 5
                x = x + 1
            Loop
            PrintLine(1, "</tr>")
            ' Same bar logic, driven by ref and ReflectorNorm. This label cell uses the class
            ' tstext rather than tdtext.
            PrintLine(1, "<tr><td class=""tstext""><em><font size=-2>Conscientious Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & ReflectorScore & " (" & ReflectorNorm & "%)&nbsp;&nbsp;</td>")

            ref = 5
            x = 1
            Do Until x > 20
                If ref > ReflectorNorm + 2.5 Then
                    PrintLine(1, "<td><img src = " & ChrW(34) & temp1 + "/images/lsp_css_blank.gif" & ChrW(34) & " alt=" & ChrW(34) & "white space" & ChrW(34) & " /></td>")
                Else

                    PrintLine(1, "<td><img src =" & ChrW(34) & temp1 + "/images/lsp_css_bar.gif" & ChrW(34) & " alt=" & ChrW(34) & "indicator of Conscientious Achiever value" & ChrW(34) & " /></td>")
                End If
                ref = ref + 5
                x = x + 1
            Loop
            PrintLine(1, "</tr>")
            PrintLine(1, "<tr><td class=""tdtext""><em><font size=-2>Deep Learning Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & PragmatistScore & " (" & PragmatistNorm & "%)&nbsp;&nbsp;</td>")

            pra = 5
            x = 1
            Do Until x > 20
                If pra > PragmatistNorm + 2.5 Then
                    PrintLine(1, "<td><img src = " & ChrW(34) & temp1 + "/images/lsp_css_blank.gif" & ChrW(34) & " alt=" & ChrW(34) & "white space" & ChrW(34) & " /></td>")

                Else

                    PrintLine(1, "<td><img src =" & ChrW(34) & temp1 + "/images/lsp_css_bar.gif" & ChrW(34) & " alt=" & ChrW(34) & "indicator of Deep Learning Achiever value" & ChrW(34) & " /></td>")
                End If
                pra = pra + 5
                x = x + 1
            Loop
            PrintLine(1, "</tr>")
            ' The scale image spans all 20 bar columns, with two empty cells lining it up under
            ' the bars after the label and score columns.
            PrintLine(1, "<tr><td></td><td></td><td colspan = ""20""><img src = " & ChrW(34) & temp1 + "/images/lsp_css_scale.gif" & ChrW(34) & " alt=" & ChrW(34) & "scale ruler" & ChrW(34) & " /></td></tr>")
            PrintLine(1, "</table >" & vbCr)
            PrintLine(1, "</div>")
            PrintLine(1, "</ul>")
            ' Part 1 is skipped only when xPart1 is exactly "false". Any other value, including an
            ' empty one, writes the heading, advances part and calls Getactivist1.
            If Not (xPart1 = "false") Then
                PrintLine(1, "<p><br><br><strong><font size =2>PART " & part & ": Description of " & Fname & "'s Instinctive and Conscious Learning </h3></strong></p>")
                part = part + 1
                Getactivist1()
            End If

            All_Top = False
            ' All_Top is set only when all four conscious norms are 64 or higher. ActivistNorm
            ' plays no part here either.
            If PragmatistNorm >= 64 And GOAlNorm >= 64 And ReflectorNorm >= 64 And TheoristNorm >= 64 Then All_Top = True
            ' PrefScore and Preference are read right after this call. The gap tests below compare
            ' PrefScore(1) through PrefScore(4) in index order.
            OrderPreference()
            HighRefectorActivist = False
            ' SimpleCase is chosen only when every adjacent gap is over 15. For example 90, 70,
            ' 50, 30 has gaps of 20 each.
            If PrefScore(1) - PrefScore(2) > 15 And PrefScore(2) - PrefScore(3) > 15 And _
            PrefScore(3) - PrefScore(4) > 15 Then
                ' Turns each preference code into its display label; each label starts with a
                ' space for use inside sentences. A code other than the four listed leaves that
                ' Preferword entry unchanged.
                For I = 1 To 4
                    If Preference(I) = "GOA" Then Preferword(I) = " Goal Oriented Achiever"
                    If Preference(I) = "EIA" Then Preferword(I) = " Emotionally Intelligent Achiever"
                    If Preference(I) = "CA" Then Preferword(I) = " Conscientious Achiever"
                    If Preference(I) = "DLA" Then Preferword(I) = " Deep Learning Achiever"
                Next
                SimpleCase()

            Else
                ' The same code-to-label mapping, repeated so that Preferword is filled before
                ' ComplexCase runs.
                For I = 1 To 4
                    If Preference(I) = "GOA" Then Preferword(I) = " Goal Oriented Achiever"
                    If Preference(I) = "EIA" Then Preferword(I) = " Emotionally Intelligent Achiever"
                    If Preference(I) = "CA" Then Preferword(I) = " Conscientious Achiever"
                    If Preference(I) = "DLA" Then Preferword(I) = " Deep Learning Achiever"
                Next
                ' At least one adjacent gap is 15 or less here, and the ElseIf chain checks the
                ' 1–2, 2–3 and 3–4 gaps in turn, so exactly one ComplexCase call always runs.
                ' Earlier branches win: for 90, 80, 60, 40 the 1–2 gap is 10 but the 1–3 gap is
                ' 30, so ComplexCase(1, 2) is chosen.
                If PrefScore(1) - PrefScore(2) <= 15 And PrefScore(1) - PrefScore(3) <= 15 And _
                PrefScore(1) - PrefScore(4) <= 15 Then
                    ' All of the scores from the second to the fourth are within 15 of the first.
                    ComplexCase(4, 4)
                ElseIf PrefScore(1) - PrefScore(2) <= 15 And PrefScore(1) - PrefScore(3) <= 15 Then
                    ' The second and third scores are within 15 of the first, but the fourth is
                    ' not.
                    ComplexCase(12, 3)
                ElseIf PrefScore(1) - PrefScore(2) <= 15 Then
                    ' Only the second score is within 15 of the first.
                    ComplexCase(1, 2)
                ElseIf PrefScore(2) - PrefScore(3) <= 15 And PrefScore(3) - PrefScore(4) <= 15 Then
                    ' The first score stands more than 15 clear. For example 90, 70, 60, 55 has a
                    ' 2–3 gap of 10 and a 3–4 gap of 5.
                    ComplexCase(23, 4)
                ElseIf PrefScore(2) - PrefScore(3) <= 15 Then
                    ' The first stands clear and the 3–4 gap is over 15, so only scores two and
                    ' three are close.
                    ComplexCase(2, 3)

                ElseIf PrefScore(3) - PrefScore(4) <= 15 Then
                    ' Only the bottom pair, scores three and four, are within 15 of each other.
                    ComplexCase(3, 4)
                End If
            End If

            ' The closing tags are written only in this branch, after all of the helpers have
            ' added their sections.
            PrintLine(1, "<br>")
            PrintLine(1, "</body></html>")
            ' Closing the file before display makes sure the complete report is on disk when the
            ' browser or Form2 opens it.
            FileClose(1)

            ' When bBrowser is True, the report opens in whatever the system associates with .html
            ' files. Otherwise it is shown in Form2.
            If bBrowser = True Then ' Display report html using user preference or IE
                Dim dtHandle As Integer
                dtHandle = GetDesktopWindow()
                ' ShellExecute uses the "Open" verb on the report path, with the desktop window as
                ' owner, no parameters or working directory, and a normal window.
                ShellExecute(dtHandle, _
                       "Open", ProgramPath + "\report.html", _
                       0, 0, SW_SHOWNORMAL)
            Else


                Form2.Show()

            End If


        End If
    End Sub
End Module

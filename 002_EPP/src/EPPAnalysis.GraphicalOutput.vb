' Builds a one-page HTML report of a scored personality profile and then shows it. GraphicalOutput
' writes graph.html into ProgramPath through VB file number 1. It reads the client details,
' indices 0 to 6 of E_answers, N_answers and P_answers, four section totals and the norm scale
' text, all from state shared across the EPPAnalysis module. Each score becomes one table row with
' a percentage and a bar image sized by its distance from 50, and a negative score becomes an N/A
' row. Once the file is closed, bBrowser decides whether the system's file handler or the
' WebBrowser control on FormGraph displays it, and HtmlText encodes the free-text client fields on
' the way into the markup.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module EPPAnalysis

    ''' <summary>
    ''' Takes no arguments and returns nothing, so module-level state must already hold the scores
    ''' when it is called. It rewrites graph.html from scratch on every run, so the page shows the
    ''' values present at the moment of the call. It ends by displaying the page rather than
    ''' returning it. The markup is written top to bottom in one pass: head, client details, score
    ''' table, then fixed guidance text and a footer.
    ''' </summary>
    Public Sub GraphicalOutput()
        Dim temp As Object

        ' When errorflag is set nothing is touched: graph.html keeps whatever an earlier call
        ' wrote, and no window is opened.
        If errorflag Then Exit Sub

        On Error GoTo ErrHandler 'open graph.html file
        ' File number 1 is fixed for the whole method, so any handle still open on that number is
        ' closed first; FileOpen would otherwise refuse a number that is already in use.
        FileClose(1)
        ' Reset closes every file opened through FileOpen, not only number 1, so other code must
        ' not expect its own numbered files to stay open across a call to this method.
        Reset()
' The label is reached by falling through as well as through the error handler, so the FileOpen
' below runs whether or not the close steps raised an error.
ErrHandler:
        ' OpenMode.Output creates graph.html or truncates an existing one, so each call replaces
        ' the previous report rather than appending to it.
        FileOpen(1, CStr(ProgramPath & "\graph.html"), OpenMode.Output, OpenAccess.Write, OpenShare.Default)
        PrintLine(1, "<html>")
        PrintLine(1, "<head>")
        ' These two meta tags ask the browser not to cache the page, because the same path is
        ' reopened after every run with new scores.
        PrintLine(1, "<meta http-equiv=pragma content=no-cache>")
        PrintLine(1, "<META HTTP-EQUIV=Expires CONTENT=0>")
        ' The stylesheet here and the header script below use paths relative to graph.html, so
        ' they resolve against the parent folder of ProgramPath, in folders named EPP-I and js.
        PrintLine(1, "<link rel='stylesheet' href='../EPP-I/epp.css'>")
        PrintLine(1, "<title>Display Results</title>")
        PrintLine(1, "</head>")
        PrintLine(1, "<body leftmargin=""0"" topmargin=""0"" marginwidth=""0"" marginheight=""0"">")
        PrintLine(1, "")

        PrintLine(1, "<script language='javascript' src= '../js/header_1.js'></script>")

        PrintLine(1, "<br>")
        PrintLine(1, "<br>")
        PrintLine(1, "<br>")
        PrintLine(1, "<b> ")
        PrintLine(1, "")
        PrintLine(1, "<center>")
        PrintLine(1, "  <h2>Eysenck Personality Profiler</h2>")
        ' Only a Password equal to "demo" adds this warning heading; the scores and bars that
        ' follow are written the same way in either case.
        If Password = "demo" Then
            PrintLine(1, "  <h4> Demo mode - profile inaccuracies</h4>")
        End If
        PrintLine(1, "</center>")
        PrintLine(1, "</b> ")
        PrintLine(1, "<p> ")
        PrintLine(1, "")
        PrintLine(1, "<p> ")
        PrintLine(1, "")

        ' The client details sit in a left-aligned h4 block above the centred score table.
        PrintLine(1, "<h4 align=""left""><br>")
        PrintLine(1, "  <br>")
        ' Each user-supplied field passes through HtmlText, so characters such as < and & in a
        ' name appear as text instead of being read as markup. Age takes the same path because
        ' HtmlText accepts any value and converts it with CStr.
        PrintLine(1, "  Profile of: <i> " & HtmlText(Client) & " </i><br>")
        PrintLine(1, "")
        PrintLine(1, "  <b> Age: " & HtmlText(Age) & "<br>")
        PrintLine(1, "  Gender: " & HtmlText(CSex) & "<br>")
        ' ReplyTo appears twice, once inside the mailto attribute and once as the link text.
        ' HtmlEncode also encodes double quotes, so an address containing one cannot end the href
        ' attribute early.
        PrintLine(1, "  E-mail: <a href = ""mailto:" & HtmlText(ReplyTo) & """>" & HtmlText(ReplyTo) & "</a> ")
        PrintLine(1, "  <br>")
        PrintLine(1, "  Ethnicity: " & HtmlText(Ethnicity) & "<br>")
        PrintLine(1, "  Occupation: " & HtmlText(Occupation) & "<br>")
        PrintLine(1, "  Question Format: " & HtmlText(QType) & "<br>")
        PrintLine(1, "  Question Set: " & HtmlText(QuestionSetGiven) & "<br>")
        PrintLine(1, "")
        ' The norm scale comes from the combo box on MainForm at the moment of writing, not from a
        ' stored value. The label therefore follows whatever text that control shows when this
        ' method runs.
        PrintLine(1, "  Norm Scale: " & HtmlText(MainForm.cmbNormScale.Text) & "<br>")
        PrintLine(1, "  <br>")
        PrintLine(1, "</h4>")
        PrintLine(1, "<center>")
        ' Everything from <!-- to the --> on the next line is an HTML comment, so the browser
        ' renders neither the image nor the label inside it. The two br tags after the closing
        ' marker still render.
        PrintLine(1, " <!-- <img src=http://203.0.113.9/EPP-I/I1.JPG height=10 width=10>&nbsp;<b>Ideal Profile Name:</b> <i> ")
        PrintLine(1, "  </i>--><br><br>")
        ' Each data row below holds, in order: the left group label (only on a group's first row),
        ' the low-scorer description, the percentage, the bar cell, the high-scorer description,
        ' the scale title and the right group label (again only on the first row). The header row
        ' lays out seven cells across the same columns.
        PrintLine(1, "  <table border = 1>")
        PrintLine(1, "    <tr bgcolor='lightblue'> ")
        PrintLine(1, "      <td width=""157"">&nbsp;</td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""210""><b>Low scorers are:</b></td>")
        PrintLine(1, "      <td width=""228""><b>Percentile</b></td>")
        ' The tick strip is drawn 500 pixels wide, which equals the full travel of the bars below.
        ' Scores under 50 reach up to 250 pixels left of centre, and scores from 50 to 100 reach
        ' up to 250 pixels right of it.
        PrintLine(1, "      <td width=""100""><img src=""" & ProgramPath & "\percentile_ticks.jpg""width=""500""></td>")
        PrintLine(1, "      <td width=""116""><b>High scorers are:</b></td>")
        PrintLine(1, "      <td width=""73""><b>Scale Title</b></td>")
        PrintLine(1, "      <td>&nbsp;</td>")
        PrintLine(1, "    <tr> ")
        ' rowspan=7 makes this label cover the seven Extraversion rows driven by E_answers(0) to
        ' E_answers(6). That is why the next six rows start directly with their low-scorer
        ' description.
        PrintLine(1, "      <td bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""157""><b>Introversion</b></td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""210""><font size=-2>Reactive; Slow; Finisher</font></td>")

        ' Every score row uses this same three-way choice. A negative score means no value and
        ' gives an N/A row. A score under 50 draws a bar in the left half with width 250 - 5 ×
        ' score, and a score of 50 or more draws one in the right half with width 5 × (score -
        ' 50). So 30 gives 100 pixels on the left and 70 gives 100 pixels on the right: equal
        ' distances from 50 give equal bars.
        Select Case E_answers(0)
            Case Is < 50
                ' The negative test sits inside the under-50 case because Case Is < 50 already
                ' catches every negative value. The N/A message names the scale as E plus the
                ' index plus one, so index 0 is E1.
                If E_answers(0) < 0 Then
                    ' The percentage cell shows N/A, and the bar cell holds one centred message
                    ' that spans both halves, so the row keeps its column count.
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E1</font></td></tr></table></td> ")
                Else
                    ' The bar sits in the right-aligned left half, so its right end touches the
                    ' centre line and it grows leftward as the score falls. A score of 10 gives
                    ' 250 - 500 × 10 / 100 = 200 pixels, and 0 fills the whole half at 250. The
                    ' "/" operator divides as floating point, so a score of 12.5 writes 187.5.
                    PrintLine(1, "      <td>" & E_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG ""height=20 width=" & 250 - (500 * E_answers(0) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                ' The left half stays empty and the bar starts at the centre, growing rightward. A
                ' score of 75 gives 500 × 25 / 100 = 125 pixels and 100 gives the full 250, while
                ' exactly 50 lands here with width 0, so no bar shows. Nothing in this method
                ' limits the score, so the widths assume values from 0 to 100; 120 would give 350.
                PrintLine(1, "      <td>" & E_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(0) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Proactive; Energetic; Starters</font></td>")
        PrintLine(1, "      <td width=""100"">Active</td>")
        ' The right group label comes after the scale title as the last cell of the first
        ' Extraversion row. Its rowspan=7 covers the same seven rows as the left label.
        PrintLine(1, "      <td  bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""116""><b>Extraversion</b></td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")
        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Solitary; has few close friends</font></td>")

        ' Same rule for the second Extraversion scale, tagged E2. A score of 49 stays in the left
        ' branch with a bar of only 5 pixels, while 50 moves to the right branch with none, so the
        ' centre itself draws no bar.
        Select Case E_answers(1)
            Case Is < 50
                If E_answers(1) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E2</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(1) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(1) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")

        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Has many friends</font></td>")
        PrintLine(1, "      <td width=""100"">Sociable</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Reserved, cool, detached, difficult to read</font></td>")
        PrintLine(1, "")
        ' Third scale, tagged E3. A score of 25 gives 250 - 125 = 125 pixels on the left, and 90
        ' gives 5 × 40 = 200 pixels on the right.
        Select Case E_answers(2)
            Case Is < 50
                If E_answers(2) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E3</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(2) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(2) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        ' The high-scorer text is split across two PrintLine calls. The browser folds the line
        ' break and the indent into one space, so the cell reads as one phrase.
        PrintLine(1, "      <td width=""228""><font size=-2>Open with feelings, demonstrative; easy to ")
        PrintLine(1, "        relate to</font></td>")
        PrintLine(1, "      <td width=""100"">Expressive</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Submissive, easily imposed upon</font></td>")

        ' Fourth scale, tagged E4. With 40 the left bar is 250 - 200 = 50 pixels, and with 60 the
        ' right bar is 5 × 10 = 50 pixels.
        Select Case E_answers(3)
            Case Is < 50
                If E_answers(3) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E4</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(3) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(3) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Dominant; Centre of attention</font></td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""100"">Assertive</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Low value placed on competitive performance</font></td>")

        ' Fifth scale, tagged E5. A score of 5 gives 225 pixels on the left, nearly the whole
        ' half, and 95 gives 225 on the right.
        Select Case E_answers(4)
            Case Is < 50
                If E_answers(4) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E5</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(4) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(4) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Hard-working, competitive</font></td>")
        PrintLine(1, "      <td width=""100"">Ambitious</td>")
        PrintLine(1, "")
        PrintLine(1, "    </tr>")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Open to persuasion; tolerant of uncertainty</font></td>")

        ' Sixth scale, tagged E6. A score of 15 gives 175 pixels leftward, and 65 gives 75 pixels
        ' rightward.
        Select Case E_answers(5)
            Case Is < 50
                If E_answers(5) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E6</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(5) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(5) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select
        PrintLine(1, "      <td width=""228""><font size=-2>Uncompromising, fixed in opinion</font></td>")
        PrintLine(1, "      <td width=""100"">Dogmatic</td>")
        PrintLine(1, "    </tr>")

        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Even-tempered; avoids personal conflict</font></td>")

        ' Last Extraversion scale, tagged E7, and the last row covered by the two Extraversion
        ' labels. A score of 33 gives 250 - 165 = 85 pixels on the left.
        Select Case E_answers(6)
            Case Is < 50
                If E_answers(6) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:E7</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_answers(6) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_answers(6) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Takes no nonsense from anyone; conflict oriented</font></td>")
        PrintLine(1, "      <td width=""100"">Aggressive</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        ' This row opens the Emotionality group. A new left label with rowspan=7 covers the rows
        ' for N_answers(0) to N_answers(6).
        PrintLine(1, "      <td  bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""157""><b>Emotional ")
        PrintLine(1, "        Stability</b></td>")
        PrintLine(1, "")

        PrintLine(1, "      <td width=""210""><font size=-2>High self-esteem; thinks a lot of self</font></td>")

        ' The N scales reuse the same layout and width rule, and the N/A message tags them N1 to
        ' N7 for indices 0 to 6. A score of 20 gives 150 pixels on the left.
        Select Case N_answers(0)
            Case Is < 50
                If N_answers(0) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N1</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(0) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(0) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Low self-esteem; does not think self is worthy</font></td>")
        PrintLine(1, "      <td width=""100"">Low self-esteem</td>")
        ' The right-hand Emotionality label is placed last in the group's first row and spans its
        ' seven rows.
        PrintLine(1, "      <td  bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""116""><b>Emotionality</b></td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")
        PrintLine(1, "    <tr> ")


        PrintLine(1, "      <td width=""210""><font size=-2>Cheerful, optimistic and well</font></td>")

        ' Second N scale, tagged N2. A score of 85 gives 5 × 35 = 175 pixels on the right.
        Select Case N_answers(1)
            Case Is < 50
                If N_answers(1) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N2</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(1) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(1) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Pessimistic, gloomy and depressed</font></td>")
        PrintLine(1, "      <td width=""100"">Unhappy</td>")
        PrintLine(1, "    </tr>")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Placid, serene, rational</font></td>")
        PrintLine(1, "")
        ' Third N scale, tagged N3. A score of 45 gives only 25 pixels on the left, and 55 gives
        ' the same 25 on the right.
        Select Case N_answers(2)
            Case Is < 50
                If N_answers(2) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N3</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(2) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(2) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "  <td width=""228""><font size=-2>Worrier, easily upset, jumpy</font></td>")
        PrintLine(1, "      <td width=""100"">Anxious</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Self-reliant, autonomous</font></td>")

        ' Fourth N scale, tagged N4. A score of 35 gives 75 pixels on the left, and 99 gives 245
        ' on the right.
        Select Case N_answers(3)
            Case Is < 50
                If N_answers(3) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N4</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(3) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(3) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Obedient, dependent upon others and not in ")
        PrintLine(1, "        control</font></td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""100"">Dependent</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Good sense of health; resistant to stress</font></td>")
        ' Fifth N scale, tagged N5. A score of 1 gives 245 pixels on the left, nearly the full
        ' half.
        Select Case N_answers(4)
            Case Is < 50
                If N_answers(4) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N5</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(4) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(4) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Stress prone; concerned about health</font></td>")
        PrintLine(1, "      <td width=""100"">Hypochondria</td>")
        PrintLine(1, "")
        PrintLine(1, "    </tr>")
        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Untroubled by conscience</font></td>")
        ' Sixth N scale, tagged N6. A score of 70 gives 100 pixels on the right.
        Select Case N_answers(5)
            Case Is < 50
                If N_answers(5) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N6</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(5) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(5) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Self-blaming and self-abasing</font></td>")
        PrintLine(1, "      <td width=""100"">Guilt</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Casual, easy going, no need for routine and ")
        PrintLine(1, "        ritual</font></td>")
        ' Seventh N scale, tagged N7. It closes the seven rows spanned by the Emotionality labels.
        Select Case N_answers(6)
            Case Is < 50
                If N_answers(6) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:N7</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_answers(6) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_answers(6) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Careful, disciplined, finicky, easily irritated</font></td>")
        PrintLine(1, "      <td width=""100"">Obsessive</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")
        PrintLine(1, "    <tr> ")
        ' This row starts the third group. The left label with rowspan=7 covers the rows for
        ' P_answers(0) to P_answers(6).
        PrintLine(1, "      <td  bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""157""><b>Ego-control ")
        PrintLine(1, "        and caution</b></td>")
        PrintLine(1, "")


        PrintLine(1, "      <td width=""210""><font size=-2>Prefers familiarity, safety and security</font></td>")
        ' The P scales follow the same rule and are tagged P1 to P7 for indices 0 to 6. A score of
        ' 0 gives the full 250-pixel left bar.
        Select Case P_answers(0)
            Case Is < 50
                If P_answers(0) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P1</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(0) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(0) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(0) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Seeks rewards with little concern for adverse ")
        PrintLine(1, "        consequences</font></td>")
        PrintLine(1, "      <td width=""100"">Risk-taking</td>")
        ' The right-hand Adventurousness label is the last cell of the group's first row and spans
        ' the same seven rows.
        PrintLine(1, "      <td  bgcolor='lightblue' rowspan=7 halign='middle' valign='left' width=""116""><b>Adventurousness</b></td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Looks before leaps; systematic, orderly</font></td>")

        ' Second P scale, tagged P2. A score of 60 gives 50 pixels on the right.
        Select Case P_answers(1)
            Case Is < 50
                If P_answers(1) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P2</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(1) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(1) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(1) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Leaps before looking; carefree; changeable; ")
        PrintLine(1, "        unpredictable</font></td>")
        PrintLine(1, "      <td width=""100"">Impulsiveness</td>")
        PrintLine(1, "    </tr>")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Conscientious, reliable, trustworthy, serious</font></td>")
        PrintLine(1, "")
        ' Third P scale, tagged P3. A score of 20 gives 150 pixels on the left.
        Select Case P_answers(2)
            Case Is < 50
                If P_answers(2) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P3</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(2) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(2) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(2) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Casual, thoughtless, unpredictable, careless ")
        PrintLine(1, "        of protocol</font></td>")
        PrintLine(1, "      <td width=""100"">Irresponsible</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")


        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Empathic, warm hearted, trusting, straightforward</font></td>")

        ' Fourth P scale, tagged P4. A score of 80 gives 150 pixels on the right.
        Select Case P_answers(3)
            Case Is < 50
                If P_answers(3) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P4</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(3) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(3) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(3) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Detached, shrewd, worldly, expedient</font></td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""100"">Manipulative</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>No need for excitement or adventure</font></td>")

        ' Fifth P scale, tagged P5. A score of 10 gives 200 pixels on the left.
        Select Case P_answers(4)
            Case Is < 50
                If P_answers(4) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P5</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(4) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(4) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(4) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Seeks thrills in life; likes novel experiences</font></td>")
        PrintLine(1, "      <td width=""100"">Sens. Seeking </td>")
        PrintLine(1, "")
        PrintLine(1, "    </tr>")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Sensitive and easily upset by brutality</font></td>")

        ' Sixth P scale, tagged P6. A score of 100 gives the full 250 pixels on the right.
        Select Case P_answers(5)
            Case Is < 50
                If P_answers(5) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P6</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(5) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(5) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(5) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Unconcerned by sentiments; discinclined to ")
        PrintLine(1, "        show weakness</font></td>")
        PrintLine(1, "      <td width=""100"">Tough-minded</td>")

        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td width=""210""><font size=-2>Interested in abstractions, philosophy and ")
        PrintLine(1, "        knowledge</font></td>")

        ' Seventh P scale, tagged P7, and the last row spanned by the two Adventurousness labels.
        ' The three summary rows follow it.
        Select Case P_answers(6)
            Case Is < 50
                If P_answers(6) < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:P7</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_answers(6) / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_answers(6) & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_answers(6) - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Interested in doing rather than thinking</font></td>")
        PrintLine(1, "      <td width=""100"">Practical</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr>")
        ' The summary rows have no rowspan labels. A colspan=2 label takes the place of the group
        ' label and the low-scorer description, so the percentage and bar still fall in the third
        ' and fourth columns.
        PrintLine(1, "      <td colspan=2 bgcolor='lightblue' halign='middle' valign='left' width=""157""><b>Overall<br>")
        PrintLine(1, "        Extraversion</b></td>")

        ' E_Section gets the same three-way rule as the single scales, with SE as its N/A tag. A
        ' score of 58 gives 40 pixels on the right.
        Select Case E_Section
            Case Is < 50
                If E_Section < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:SE</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & E_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * E_Section / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & E_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (E_Section - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        ' A colspan=2 blank covers the high-scorer and title columns, and the shaded blank fills
        ' the right label column. Together they bring the row to seven columns, like the scale
        ' rows.
        PrintLine(1, "      <td colspan=2>&nbsp;</td>")
        PrintLine(1, "")
        PrintLine(1, "      <td bgcolor='lightblue'>&nbsp;</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr>")
        PrintLine(1, "      <td colspan=2 bgcolor='lightblue' halign='middle' valign='left' width=""157""><b>Overall<br>")
        PrintLine(1, "        Emotionality</b></td>")

        ' N_Section follows the same rule and is tagged SN in the N/A case. A score of 42 gives
        ' 250 - 210 = 40 pixels on the left.
        Select Case N_Section
            Case Is < 50
                If N_Section < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:SN</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & N_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * N_Section / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & N_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (N_Section - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td colspan=2>&nbsp;</td>")
        PrintLine(1, "")
        PrintLine(1, "      <td bgcolor='lightblue'>&nbsp;</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        PrintLine(1, "    <tr>")
        PrintLine(1, "      <td colspan=2 bgcolor='lightblue' halign='middle' valign='left' width=""157""><b>Overall<br>")
        PrintLine(1, "        Adventurousness</b></td>")

        ' P_Section is tagged SP in the N/A case. A score of 50 gives a zero-width bar, so the row
        ' shows only the percentage.
        Select Case P_Section
            Case Is < 50
                If P_Section < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:SP</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & P_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * P_Section / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & P_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (P_Section - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td colspan=2>&nbsp;</td>")
        PrintLine(1, "")
        PrintLine(1, "      <td bgcolor='lightblue'>&nbsp;</td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")

        ' The lie row stands alone: its own left and right labels fill the label columns without
        ' rowspan, so the row supplies all seven cells itself.
        PrintLine(1, "    <tr> ")
        PrintLine(1, "      <td bgcolor='lightblue' width=""157"" ><b>Low Lie Score</b></td>")
        PrintLine(1, "")
        PrintLine(1, "      <td width=""210""><font size=-2>Answered questions honestly</font></td>")

        ' L_Section uses the same bar rule and is tagged SL when negative. A score of 30 gives 100
        ' pixels on the left, toward the Low Lie Score label.
        Select Case L_Section
            Case Is < 50
                If L_Section < 0 Then
                    PrintLine(1, "      <td>N/A</td><td><table width='100%' cellspacing=0 cellpadding=0 border=0><tr><tr><td width='50%' align='center' colspan=2><font size = 2><i>No Candidate value available for Scale:SL</font></td></tr></table></td> ")
                Else
                    PrintLine(1, "      <td>" & L_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & 250 - (500 * L_Section / 100) & ">" & "</td>" & "<td width='50%'> </td>" & "</table>" & "</td>")
                End If
            Case Else
                PrintLine(1, "      <td>" & L_Section & "%</td><td>" & "<table width='100%' cellspacing=0 cellpadding=0 border=0>" & "<tr>" & "<tr>" & "<td width='50%' align='right'> </td>" & "<td width='50%'>" & "<img SRC=""" & ProgramPath & "\E1.JPG "" height=20 width=" & (500 * (L_Section - 50)) / 100 & ">" & "</td>" & "</tr>" & "</table>" & "</td>")
        End Select

        PrintLine(1, "      <td width=""228""><font size=-2>Answered questions in a socially desirable ")
        PrintLine(1, "        way</font></td>")
        PrintLine(1, "      <td width=""100"">Lie Scale</td>")
        PrintLine(1, "      <td bgcolor='lightblue' width=""116"" ><b>High Lie Score</b></td>")
        PrintLine(1, "    </tr>")
        PrintLine(1, "")
        PrintLine(1, "")
        ' Closing the table ends the score section. Everything after this point is fixed text that
        ' uses no runtime values.
        PrintLine(1, "  </table>")
        PrintLine(1, "</center>")
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "<p><br>")
        PrintLine(1, "<center>")
        PrintLine(1, "  <p> <br>")
        PrintLine(1, "    ___________________________________________________________ <br>")
        ' The guidance paragraph is static and identical for every client.
        PrintLine(1, "    <b> Using the EPP and feedback reports wisely </b> <br>")
        PrintLine(1, "")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <font size =1>This report is based on the EPP profile, which is in turn based on answers ")
        PrintLine(1, "    provided. Individual answers are summed to produce scores on scales and are ")
        PrintLine(1, "    not examined individually. It is important to emphasise that there are no ")
        PrintLine(1, "    right or wrong answers to personality questionnaires and therefore that there ")
        PrintLine(1, "    is no such thing as a better profile than another. The profile represents ")
        PrintLine(1, "    your preferences and interests for engaging in certain behaviours more than ")
        PrintLine(1, "    others and does not necessarily reflect your skills and abilities. The report ")
        PrintLine(1, "    is used only as a part of an appraisal system and should not be taken out ")
        PrintLine(1, "    of context. It is important not to dwell too much on parts of the report which ")
        PrintLine(1, "    seem to have a negative connotation because in different situations these ")
        PrintLine(1, "    can be positive. We also expect some errors in accuracy of these profiles ")
        PrintLine(1, "    because there is simply no way that a personality questionnaire can capture ")
        PrintLine(1, "    the full richness of a brain with 1e27 brain cells! For this reason, reports ")
        PrintLine(1, "    should not be over-interpreted and are used only to support decision making. ")
        PrintLine(1, "    The authors, publishers and client organisation have made every effort to ")
        PrintLine(1, "    ensure that the report produced is accurate, yet we can take no responsibility ")
        PrintLine(1, "    for the way it is used or decisions that are made wholly or partly as a result ")
        PrintLine(1, "    of it. The profiler.example EPP team is always pleased to discuss individual reports ")
        PrintLine(1, "    although this may be in conjunction with the client organisation (admin@profiler.example). </font>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "")
        PrintLine(1, "    <br>")
        PrintLine(1, "  <hr width = 20%>")
        ' The footer, with its mail link and credit lines, is static markup.
        PrintLine(1, "  <h6>This Program is copyright <a href = mailto:webmaster@profiler.example><b>profiler.example</b></a>, ")
        PrintLine(1, "    1998-2002<br>")
        PrintLine(1, "    <br>")
        PrintLine(1, "    CGI written by Dr. Jane Doe, Example Media, Springfield.</h6>")
        PrintLine(1, "</center>")
        PrintLine(1, "</body>")
        PrintLine(1, "</HTML>")

        ' Closing the file before showing it flushes everything written, so the viewer reads a
        ' complete page. Reset again releases every FileOpen handle.
        FileClose(1)
        Reset()


        ' bBrowser chooses between an external viewer and the program's own form. Both routes
        ' display the file just written.
        If bBrowser = True Then
            ' ShellExecute with the "Open" verb passes graph.html to the program associated with
            ' its file type, and the final 1 asks for a normal window.
            ShellExecute(temp, "Open", ProgramPath & "\graph.html", 0, 0, 1)
        Else
            ' New Uri needs an absolute path here; a relative ProgramPath would make the Uri
            ' constructor throw. Navigate loads the new file even if FormGraph is still showing an
            ' earlier report.
            FormGraph.WebBrowser1.Navigate(New Uri(ProgramPath & "\graph.html"))
            ' Show opens the form without blocking, so GraphicalOutput returns while the report
            ' window stays open.
            FormGraph.Show()

        End If


    End Sub

    ''' <summary>
    ''' Converts any value to a string with CStr and then HTML-encodes it, turning characters such
    ''' as &lt;, &gt;, &amp; and double quotes into entities. The text then shows literally inside
    ''' element content or a double-quoted attribute. Every client text field written into the page
    ''' goes through here; the numeric scores are written directly.
    ''' </summary>
    Private Function HtmlText(ByVal value As Object) As String
        Return System.Net.WebUtility.HtmlEncode(CStr(value))
    End Function

End Module

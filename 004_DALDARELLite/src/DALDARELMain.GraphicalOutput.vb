' Builds an HTML report of a candidate's five learning-style scores and then displays it.
' GraphicalOutput writes the page line by line through file number 1 into graph.html in the
' program folder. The page holds a head with stylesheets and save and print scripts, a details
' table pairing personal data with each score and its ordinal percentile, and a bar chart of
' twenty cells per scale above a scale ruler. Stylesheets and images are addressed through a file
' URL built from ProgramPath, so the css and images folders must sit beside the program. Once the
' file is closed, it is opened through the shell when bBrowser is True, and
' GraphicalOutputOriginal is called otherwise.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module DALDARELMain
	
	''' <summary>
	''' Reads module-level state (Client, Age, Sex, Password, bBrowser and each Score and Norm
	''' pair), so these must already hold the current candidate's results when it is called.
	''' </summary>
	Public Sub GraphicalOutput()
		Dim sBar As String
		Dim pPath As String
        pPath = Replace(ProgramPath, "\", "/")
		pPath = Replace(pPath, " ", "%20")
		pPath = "file://localhost/" & pPath

		' Output mode replaces any earlier graph.html. File number 1 is fixed, so it must not be
		' open elsewhere while this runs.
		FileOpen(1, ProgramPath & "\graph.html", OpenMode.Output)
		PrintLine(1, "<html><head><title>Candidate Report of Learning Styles Profiler</title>")
		
		PrintLine(1, "<style type='text/css' media='print'>")
		' The absolute URL lets the stylesheets load from the program folder. print.css applies
		' when printing and default.css applies on screen.
		PrintLine(1, "@import url('" & pPath & "/css/print.css');")
		PrintLine(1, "</style>")
		PrintLine(1, "<style type='text/css' media='screen'>")
		PrintLine(1, "@import url('" & pPath & "/css/default.css');")
		PrintLine(1, "</style>")
        PrintLine(1, "<style type='text/css' media='screen'>      @import url('" & pPath & "/css/default.css');</style>")

        PrintLine(1, "<script language='JavaScript'>")
        ' isReady stays false until the body onload handler sets it, so the Save link does nothing
        ' before the page has finished loading.
        PrintLine(1, "var isReady = false;")
        PrintLine(1, "function doSaveAs(){")
        PrintLine(1, "if (document.execCommand){")
        PrintLine(1, "if (isReady){document.execCommand('SaveAs');}")
        PrintLine(1, "}else{")
        PrintLine(1, "alert('Feature available only in Internet Exlorer 4.0 and later.');")
        PrintLine(1, "}")
        PrintLine(1, "}")
        PrintLine(1, "</script>")

        PrintLine(1, "<script>")
        PrintLine(1, "function printWindow(){")
        PrintLine(1, "bV = parseInt(navigator.appVersion)")
        PrintLine(1, "if (bV >= 4) window.print()")
        PrintLine(1, "}")
        PrintLine(1, "</script>")

        PrintLine(1, "</head>")
		PrintLine(1, "<body>")

        PrintLine(1, "<body onload='isReady=true'>")

        PrintLine(1, "<div id='date'><script type='Text/Javascript'>")
		PrintLine(1, "var theDate=new Date();")
		' This date comes from the browser when the page is viewed. It can differ from the Test
		' Date row, which is fixed when the file is written.
		PrintLine(1, "document.writeln('<p id=""; theDate; "">' + theDate.toLocaleString() + '</p>');")
		PrintLine(1, "</script></div>")
		
		PrintLine(1, "</h1><p id='person'><strong>")
		' The client name appears here in the header and again in the Name row of the table.
		PrintLine(1, Client)
		
		PrintLine(1, "</strong></p></div>")
        PrintLine(1, "<div id='info'>")
		PrintLine(1, "<div>")
		PrintLine(1, "<h1>Graph of Assessment of Functional And Dysfunctional Self-Development Learning")
		PrintLine(1, "<br>Using The Learning Styles Profiler (LSP-iii) </h1>")
        PrintLine(1, "<p></p>")
        PrintLine(1, "</div>")
		
		PrintLine(1, "<div id='reportData'>")
        PrintLine(1, "</div>")
        PrintLine(1, "<table id='reporttable'>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Name:</h3></td><td  class=""rightColumn"">" & Client & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Sensation seeker:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        ' Str reserves a leading sign position for positive numbers, so a score of 7 prints as
        ' "Score  7" with two spaces.
        PrintLine(1, "Score " & Str(ActivistScore))

        Dim thN As String
        thN = "th"
        ' Right reads the norm as text, so the suffix follows its last digit: 41 gives "st" and 43
        ' gives "rd". Any norm from 10 through 20 always gets "th".
        If Right(ActivistNorm, 1) = "1" Then thN = "st"
        If Right(ActivistNorm, 1) = "2" Then thN = "nd"
        If Right(ActivistNorm, 1) = "3" Then thN = "rd"
        If ActivistNorm >= 10 And ActivistNorm <= 20 Then thN = "th"

        ' For a norm of 42 this prints "( 42nd percentile)", with the space coming from Str.
        PrintLine(1, "<strong>(" & Str(ActivistNorm) & thN & " percentile) </strong>")
        PrintLine(1, "</td></tr>")


        ' The test date is the day the report is written, shown as weekday, abbreviated month, day
        ' and four-digit year.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Test Date:</h3></td><td class=""rightColumn"">" & VB6.Format(Today, "dddd, mmm d, yyyy") & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Goal Oriented Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " & Str(GOAScore))
        thN = "th"
        If Right(GOAlNorm, 1) = "1" Then thN = "st"
        If Right(GOAlNorm, 1) = "2" Then thN = "nd"
        If Right(GOAlNorm, 1) = "3" Then thN = "rd"
        If GOAlNorm >= 10 And GOAlNorm <= 20 Then thN = "th"
        PrintLine(1, "<strong>(" & Str(GOAlNorm) & thN & " percentile) </strong>")
        PrintLine(1, "</td></tr>")

        PrintLine(1, "<tr><td class=""leftColumn""><h3>Age:</h3></td><td class=""rightColumn"">" & Age & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Conscientous Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " & Str(ReflectorScore))
        thN = "th"
        If Right(ReflectorNorm, 1) = "1" Then thN = "st"
        If Right(ReflectorNorm, 1) = "2" Then thN = "nd"
        If Right(ReflectorNorm, 1) = "3" Then thN = "rd"
        If ReflectorNorm >= 10 And ReflectorNorm <= 20 Then thN = "th"
        PrintLine(1, "<strong>(" & Str(ReflectorNorm) & thN & " percentile) </strong>")
        PrintLine(1, "</td></tr>")

        PrintLine(1, "<tr><td class=""leftColumn""><h3>Sex:</h3></td><td class=""rightColumn"">" & Sex & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Emotionally Intelligent Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " & Str(TheoristScore))
        thN = "th"
        If Right(TheoristNorm, 1) = "1" Then thN = "st"
        If Right(TheoristNorm, 1) = "2" Then thN = "nd"
        If Right(TheoristNorm, 1) = "3" Then thN = "rd"
        If TheoristNorm >= 10 And TheoristNorm <= 20 Then thN = "th"
        PrintLine(1, "<strong>(" & Str(TheoristNorm) & thN & " percentile) </strong>")
        PrintLine(1, "</td></tr>")

        ' The Norm row shows whatever text is currently in the ComboJob box on frmOptions.
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Norm:</h3></td><td class=""rightColumn"">" & frmOptions.ComboJob.Text & "</td>")
        PrintLine(1, "<td class=""leftColumn"">")
        PrintLine(1, "<h3>Deep Learning Achiever:</h3>")
        PrintLine(1, "</td><td class=""rightColumn"">")
        PrintLine(1, "Score " & Str(PragmatistScore))
        thN = "th"
        If Right(PragmatistNorm, 1) = "1" Then thN = "st"
        If Right(PragmatistNorm, 1) = "2" Then thN = "nd"
        If Right(PragmatistNorm, 1) = "3" Then thN = "rd"
        If PragmatistNorm >= 10 And PragmatistNorm <= 20 Then thN = "th"
        PrintLine(1, "<strong>(" & Str(PragmatistNorm) & thN & " percentile) </strong>")
        ' The percentile footnote is printed once, under the last scale row.
        PrintLine(1, "<br><font size = -3>A percentile is % of people who get the same score or less</font>")
        PrintLine(1, "</td></tr>")
        ' The notice row is added only when the password is exactly "demo".
        If Password = "demo" Then
            PrintLine(1, "<td><tr>")
            PrintLine(1, "This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.  ")
            PrintLine(1, "</td></tr>")
        End If
        PrintLine(1, "</table>")

        PrintLine(1, "<div id='reportData'>")

        ' These links call the script functions from the head. Save needs document.execCommand,
        ' and Print needs a browser whose major version is 4 or higher.
        PrintLine(1, "<a href='javascript:doSaveAs()'>")
        PrintLine(1, "<p>Save       </a>")

        PrintLine(1, "<a href='javascript:printWindow()'>Print </p></a>")
        PrintLine(1, "<p></p><p></p>")

        PrintLine(1, "<br>")


        PrintLine(1, "<ul>" & vbCr)

        PrintLine(1, "<div id=""learningStyles"">" & vbCr)
        PrintLine(1, "<table border = 0 CELLPADDING=0 CELLSPACING=0>" & vbCr)
		' The chart rows join the score and norm directly rather than through Str, so no leading
		' space appears, as in "7 (42%)".
		PrintLine(1, "<tr><td class=""tdtext""><font size=-2><em>Sensation Seeker</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & ActivistScore & " (" & ActivistNorm & "%)&nbsp;&nbsp;</td>" & vbCr)
		
		' The threshold act steps 5, 10 and so on up to 100, and a cell is a bar while the
		' threshold is at most the norm plus 2.5. This rounds the norm to the nearest 5: a norm of
		' 42 gives 44.5, so 8 bars and 12 blanks. A norm of 0 gives no bars and a norm of 100
		' gives 20.
		act = 5
		For x = 1 To 20
			If act > ActivistNorm + 2.5 Then
				PrintLine(1, "<td><img src = """ & pPath & "/images/lsp_css_blank.gif"" alt=""white space"" /></td>")
			Else
				PrintLine(1, "<td><img src =""" & pPath & "/images/lsp_css_bar.gif"" alt=""indicator of Sensation Seeker value "" /></td>")
			End If
			act = act + 5
		Next x
        PrintLine(1, "</tr>")
		
		PrintLine(1, "<tr><td class=""tdtext""><font size=-2><em>Goal Oriented Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & GOAScore & " (" & GOAlNorm & "%)&nbsp;&nbsp;</td>")
		
		goa = 5
		
        ' Applies the same rule to GOAlNorm. A norm of 43 gives 45.5, so the threshold 45 still
        ' qualifies and the row shows 9 bars.
        For x = 1 To 20

            If goa > GOAlNorm + 2.5 Then
                PrintLine(1, "<td><img src = """ & pPath & "/images/lsp_css_blank.gif"" alt=""white space"" /></td>")
            Else
                PrintLine(1, "<td><img src =""" & pPath & "/images/lsp_css_bar.gif"" alt=""indicator of GOA value "" /></td>")
            End If

            goa = goa + 5

        Next x
        PrintLine(1, "</tr>")
		
		PrintLine(1, "<tr><td class=""tdtext""><em><font size=-2>Emotionally Intelligent Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & TheoristScore & " (" & TheoristNorm & "%)&nbsp;&nbsp;</td>")
		
        ' Every row emits exactly 20 cells after its two label cells, which keeps the columns
        ' aligned with the 20-column ruler below.
        the = 5
        For x = 1 To 20
            If the > TheoristNorm + 2.5 Then
                PrintLine(1, "<td><img src = """ & pPath & "/images/lsp_css_blank.gif"" alt=""white space"" /></td>")
            Else
                PrintLine(1, "<td><img src =""" & pPath & "/images/lsp_css_bar.gif"" alt=""indicator of Emotionally Intelligent Achiever value"" /></td>")
            End If
            the = the + 5
        Next x
        PrintLine(1, "</tr>")
		
		' In the chart, Conscientious Achiever comes after Emotionally Intelligent Achiever, which
		' is the reverse of their order in the details table above.
		PrintLine(1, "<tr><td class=""tstext""><em><font size=-2>Conscientious Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & ReflectorScore & " (" & ReflectorNorm & "%)&nbsp;&nbsp;</td>")
		
		ref = 5
		sBar = ""
		
		For x = 1 To 20
			If ref > ReflectorNorm + 2.5 Then
				PrintLine(1, "<td><img src = """ & pPath & "/images/lsp_css_blank.gif"" alt=""white space"" /></td>")
			Else
				PrintLine(1, "<td><img src =""" & pPath & "/images/lsp_css_bar.gif"" alt=""indicator of Conscientious Achiever value"" /></td>")
			End If
			ref = ref + 5
		Next x
		PrintLine(1, "</tr>")
		
		PrintLine(1, "<tr><td class=""tdtext""><em><font size=-2>Deep Learning Achiever</em></font></td><td class=""tdnum"">&nbsp;&nbsp;" & PragmatistScore & " (" & PragmatistNorm & "%)&nbsp;&nbsp;</td>")

        ' Deep Learning Achiever is the last bar row. The scale ruler row follows it.
        pra = 5

        For x = 1 To 20
            If pra > PragmatistNorm + 2.5 Then
                PrintLine(1, "<td><img src = """ & pPath & "/images/lsp_css_blank.gif"" alt=""white space"" /></td>")
            Else
                PrintLine(1, "<td><img src =""" & pPath & "/images/lsp_css_bar.gif"" alt=""indicator of Deep Learning Achiever value"" /></td>")
            End If
            pra = pra + 5
        Next x
        PrintLine(1, "</tr>")
		
		' Two empty cells sit under the label and number columns, so the ruler image spans only
		' the 20 bar columns.
		PrintLine(1, "<tr><td></td><td></td><td colspan = ""20""><img src = """ & pPath & "/images/lsp_css_scale.gif"" alt=""scale ruler"" /></td></tr>")
		PrintLine(1, "</table >" & vbCr)
		
		PrintLine(1, "</body></html>" & vbCr)
        ' Closing the file flushes everything written so far, which must happen before the shell
        ' opens graph.html.
        FileClose(1)
		
		' ShellExecute applies the Open verb to graph.html with the desktop window as owner and a
		' show command of 1. The parameters and directory are both passed as the text "0".
		If bBrowser = True Then
			Dim hDesktop As Integer
			Dim sOp, sFile, sParams, sDir As String
			hDesktop = GetDesktopWindow()
			sOp = "Open"
			sFile = ProgramPath & "\graph.html"
			sParams = CStr(0)
            sDir = CStr(0)

            ShellExecute(hDesktop, sOp, sFile, sParams, sDir, 1)
        Else
            ' When bBrowser is False, the page is still written, but it is not opened here, and
            ' GraphicalOutputOriginal runs instead.
            Call GraphicalOutputOriginal()
        End If

    End Sub
	
	
End Module

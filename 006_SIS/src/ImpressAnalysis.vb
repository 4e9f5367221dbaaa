' Builds a personality analysis for a client, a seller or both from the Users table of ITS.mdb,
' and shows it as a bar chart, a written report or both. Analysis_Main calls DefineFields first.
' DefineFields finds the matching user rows, parses their comma-separated scores and leaves four
' normed percentages per person in ClientAnswer and SellerAnswer. Every later routine reads those
' arrays and the module-level AnalysisType (C, S or D) rather than taking arguments.
' GraphicalOutput creates the chart form kept in GraphOutput, which the drawing routines use, so
' it must run before them. SendLongOutput writes the report as RTF to a temporary file, loads it
' into Form2 and deletes the file.
Option Strict Off
Option Explicit On
Module ImpressAnalysis
	
	''' <summary>
	''' Holds the chart form created by the latest GraphicalOutput call; DrawBar, SendGraphs,
	''' sendgraphsbw2 and SendGraphsBW all draw on it and do not create it themselves.
	''' </summary>
	Private GraphOutput As GraphOutput
	
	''' <summary>
	''' Entry point: loads and scores the selected people, then dispatches on the global Action; an
	''' Action other than Graph, Analysis or Both produces no output.
	''' </summary>
	Public Sub Analysis_Main()
		DefineFields()
		' errorflag is set by DefineFields when the user rows cannot all be found, and it is
		' cleared here so the next run starts clean.
		If errorflag = True Then
			errorflag = False
			result = MsgBox("The selected profile is no longer in the database.", 0, "Profile Not Found")
			
		Else
			If Action = "Graph" Then
				GraphicalOutput()
			End If
			If Action = "Analysis" Then
				SendLongOutput()
			End If
			If Action = "Both" Then
				GraphicalOutput()
				SendLongOutput()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Reads the names typed on MainForm, decides the analysis type, loads the matching Users rows
	''' and turns their stored score strings into normed percentages in ClientAnswer and
	''' SellerAnswer.
	''' </summary>
	Public Sub DefineFields()
		Dim ClientString, SellerString As String
		Dim BothFlagC, BothFlagS As Boolean
		Dim i As Long
		Dim UserQuery As DAO.QueryDef
		Const UserParameters As String = "PARAMETERS pPassword Text ( 255 ), pClient Text ( 255 ), pSeller Text ( 255 ); "
		
		Client = MainForm.ClientData.Text
		' Only the first apostrophe in the name is replaced; the name then reaches the database as
		' a query parameter value.
		i = InStr(1, Client, "'", CompareMethod.Binary)
		If i > 0 Then
			Mid(Client, i, 1) = "="
		End If
		
		Seller = MainForm.sellerData.Text
		i = InStr(1, Seller, "'", CompareMethod.Binary)
		If i > 0 Then
			Mid(Seller, i, 1) = "="
		End If
		
		' The later tests override the earlier ones, so a client alone gives C, a seller alone
		' gives S and both give D. If both names are "none", AnalysisType keeps whatever value it
		' had before.
		If Client <> "none" Then
			AnalysisType = "C"
		End If
		If Seller <> "none" Then
			AnalysisType = "S"
		End If
		If Client <> "none" And Seller <> "none" Then
			AnalysisType = "D"
		End If
		
		ws = DAODBEngine_definst.Workspaces(0)
		db = ws.OpenDatabase(ProgramPath & "\ITS.mdb")
		If AnalysisType = "C" Then
			' All three query texts declare the same three parameters, so the three Value
			' assignments below work whichever text was chosen, even when one parameter is unused.
			Querie = UserParameters & "SELECT * FROM Users WHERE Password = pPassword AND FullName = pClient AND Relationship = 'C'"
		End If
		If AnalysisType = "S" Then
			Querie = UserParameters & "SELECT * FROM Users WHERE Password = pPassword AND FullName = pSeller AND Relationship = 'S'"
		End If
		If AnalysisType = "D" Then
			' In dual mode the relationship is not filtered in SQL, so rows for either name come
			' back and are told apart in the loop below.
			Querie = UserParameters & "SELECT * FROM Users WHERE Password = pPassword AND (FullName = pClient OR FullName = pSeller)"
		End If
		
		'query for correct user
		UserQuery = db.CreateQueryDef("", Querie)
		UserQuery.Parameters("pPassword").Value = Password
		UserQuery.Parameters("pClient").Value = Client
		UserQuery.Parameters("pSeller").Value = Seller
		Users = UserQuery.OpenRecordset()
		errorflag = False
		
		ClientString = ""
		SellerString = ""
		
		' MoveFirst raises a DAO error when no user matches the password and name, so such a run
		' ends here with errorflag set.
		If Users.EOF Then errorflag = True : Users.Close() : db.Close() : ws.Close() : Exit Sub
		Users.MoveFirst()
		' Client is rebuilt from FirstName and LastName, so the chart and report show the stored
		' name rather than the text that was typed.
		If AnalysisType = "C" Then
			ClientString = Users.Fields("Scores").Value
			Name = Users.Fields("FirstName").Value
			Sirname = Users.Fields("LastName").Value
			Client = Users.Fields("FirstName").Value & " " & Users.Fields("Lastname").Value
			CSex = Users.Fields("Sex").Value
			cAge = Users.Fields("Age").Value
			cComp = Users.Fields("Comp").Value
			cReplyTo = Users.Fields("ReplyTo").Value
			clDate = Users.Fields("Date").Value
		End If
		
		If AnalysisType = "S" Then
			SellerString = Users.Fields("Scores").Value
			Name = Users.Fields("FirstName").Value
			Sirname = Users.Fields("LastName").Value
			Seller = Users.Fields("FirstName").Value & " " & Users.Fields("Lastname").Value
			SSex = Users.Fields("Sex").Value
			sAge = Users.Fields("Age").Value
			sComp = Users.Fields("Comp").Value
			sReplyTo = Users.Fields("ReplyTo").Value
			slDate = Users.Fields("Date").Value
		End If
		
		BothFlagC = False
		BothFlagS = False
		
		' This loop only runs in D mode, where the rows are not known to be in a set order.
		If AnalysisType = "D" Then
			Do 
				' The client and seller rows can come back in either order, so each row is tested
				' against both people. The loop ends once one row of each kind has been matched, or
				' at the end of the result, when one of them is missing.
				If Client = Users.Fields("FullName").Value And Users.Fields("Relationship").Value = "C" Then
					ClientString = Users.Fields("Scores").Value
					Name = Users.Fields("FirstName").Value
					Sirname = Users.Fields("LastName").Value
					' Fullname and YourFullname are filled only in D mode; SendLongOutput prints
					' them in the dual report.
					Fullname = Users.Fields("FirstName").Value & " " & Users.Fields("Lastname").Value
					Client = Fullname
					CSex = Users.Fields("Sex").Value
					cAge = Users.Fields("Age").Value
					cComp = Users.Fields("Comp").Value
					cReplyTo = Users.Fields("ReplyTo").Value
					clDate = Users.Fields("Date").Value
					BothFlagC = True
				End If
				If Seller = Users.Fields("FullName").Value And Users.Fields("Relationship").Value = "S" Then 
					SellerString = Users.Fields("Scores").Value
					YourName = Users.Fields("FirstName").Value
					YourSirname = Users.Fields("LastName").Value
					YourFullname = Users.Fields("FirstName").Value & " " & Users.Fields("Lastname").Value
					Seller = YourFullname
					SSex = Users.Fields("Sex").Value
					sAge = Users.Fields("Age").Value
					sComp = Users.Fields("Comp").Value
					sReplyTo = Users.Fields("ReplyTo").Value
					slDate = Users.Fields("Date").Value
					BothFlagS = True
				End If
				Users.MoveNext()
			Loop Until (BothFlagC = True And BothFlagS = True) Or Users.EOF
		End If
		
		' The recordset, database and workspace are closed before scoring, so nothing below
		' touches the database.
		Users.Close()
		db.Close()
		ws.Close()
		' A D run that matched only one of the two people stops here with errorflag set, before
		' any scores are calculated.
		If AnalysisType = "D" And Not (BothFlagC And BothFlagS) Then errorflag = True : Exit Sub
		Const dlmter As String = ","
		
		If AnalysisType = "C" Or AnalysisType = "D" Then
			' QLL receives the client's comma-separated scores, and CalculateScores runs with it
			' in place. The four norm globals are copied into ClientAnswer straight away, because
			' in D mode the seller pass below calls CalculateScores again and reuses the same
			' globals. Index order is Emotional, Flexible, Detatched, Assertive, and the chart and
			' report both depend on it.
			QLL = CGI4RTN.ParseToArray(ClientString, dlmter)
			CalculateScores()
			QLL = vbNullString
			'Global variable assignment for Normed scores!!!!
			ClientAnswer(0) = EmotionalNorm
			ClientAnswer(1) = FlexibleNorm
			ClientAnswer(2) = DetatchedNorm
			ClientAnswer(3) = AssertiveNorm
		End If
		
		If AnalysisType = "S" Or AnalysisType = "D" Then
			' This is the same step as the client pass, using the seller's score string and
			' SellerAnswer.
			QLL = CGI4RTN.ParseToArray(SellerString, dlmter)
			CalculateScores()
			QLL = vbNullString
			'Global variable assignment for Normed scores!!!!
			SellerAnswer(0) = EmotionalNorm
			SellerAnswer(1) = FlexibleNorm
			SellerAnswer(2) = DetatchedNorm
			SellerAnswer(3) = AssertiveNorm
		End If
		
		If LCase(Password) = "demo" Then
		End If
	End Sub
	
	''' <summary>
	''' Fills one horizontal bar on the Graphs control of GraphOutput. Its width is proportional to
	''' PercentScore, and its row is chosen by Trait and Relat. Relat "" (single person) and "C"
	''' share the upper row of each trait, and "S" takes the row 450 twips below it.
	''' </summary>
	Public Sub DrawBar(ByRef Trait As String, ByRef Relat As String, ByRef PercentScore As Object, ByRef R As Short, ByRef G As Short, ByRef B As Short)
		'create graph bands for each trait
		Dim x1, Y1, X2, Y2 As Integer
		Dim myGraph As System.Drawing.Graphics
		Dim Brush As System.Drawing.SolidBrush
		' Rows are spaced in twips. A Trait or Relat not listed here leaves x1 and Y1 at 0, so the
		' bar is drawn at the top-left corner.
		If Trait = "Emotional" Then
			If Relat = "" Or Relat = "C" Then
				x1 = 0
				Y1 = 50
			ElseIf Relat = "S" Then 
				x1 = 0
				Y1 = 500
			End If
		ElseIf Trait = "Flexible" Then 
			If Relat = "" Or Relat = "C" Then
				x1 = 0
				Y1 = 1000
			ElseIf Relat = "S" Then 
				x1 = 0
				Y1 = 1450
			End If
		ElseIf Trait = "Detatched" Then 
			If Relat = "" Or Relat = "C" Then
				x1 = 0
				Y1 = 1950
			ElseIf Relat = "S" Then 
				x1 = 0
				Y1 = 2400
			End If
		ElseIf Trait = "Assertive" Then 
			If Relat = "" Or Relat = "C" Then
				x1 = 0
				Y1 = 2900
			ElseIf Relat = "S" Then 
				x1 = 0
				Y1 = 3350
			End If
		End If
		
		' FillRectangle takes a width and height, not a second corner, so X2 is the bar width and
		' Y2 its height. Because x1 is always 0, the width is 71.4 twips per percent. For example,
		' 50 gives 3570 twips, or 238 pixels at 15 twips per pixel, and 100 gives 7140 twips.
		' CShort rounds a fractional score first.
		X2 = x1 + (71.4 * CShort(PercentScore))
		Y2 = 450
		
		x1 = Compatibility.VB6.TwipsToPixelsX(x1)
		Y1 = Compatibility.VB6.TwipsToPixelsY(Y1)
		X2 = Compatibility.VB6.TwipsToPixelsX(X2)
		Y2 = Compatibility.VB6.TwipsToPixelsY(Y2)
		
		myGraph = GraphOutput.Graphs.CreateGraphics
		' RGB builds a Win32 colour value, so it is converted with FromWin32 before the brush is
		' created.
		Brush = New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromWin32(RGB(R, G, B)))
		myGraph.FillRectangle(Brush, x1, Y1, X2, Y2)
		' The brush and the Graphics object are both disposed after each bar, so repeated calls
		' create new ones every time.
		Brush.Dispose()
		myGraph.Dispose()
		
	End Sub
	
	''' <summary>
	''' Creates a new chart form on each call and clears its text fields and name captions, so
	''' nothing from an earlier analysis remains. It then shows the form, fills in the captions for
	''' the current mode and draws the colour chart.
	''' </summary>
	Public Sub GraphicalOutput()
		GraphOutput = New GraphOutput
		GraphOutput.Graphs.Refresh()
		GraphOutput.A1.Text = ""
		GraphOutput.A2.Text = ""
		GraphOutput.D1.Text = ""
		GraphOutput.D2.Text = ""
		GraphOutput.E1.Text = ""
		GraphOutput.E2.Text = ""
		GraphOutput.F1.Text = ""
		GraphOutput.F2.Text = ""
		GraphOutput.CSLabel1.Text = ""
		GraphOutput.CSLabel2.Text = ""
		' The form is shown before SendGraphs so that the graph control is on screen when DrawBar
		' paints on it.
		GraphOutput.Show()
		
		If AnalysisType = "C" Then
			GraphOutput.CSLabel1.Text = "Client Name: " & Client
		End If
		If AnalysisType = "S" Then
			GraphOutput.CSLabel1.Text = "Seller Name: " & Seller
		End If
		If AnalysisType = "D" Then
			GraphOutput.CSLabel1.Text = "Client Name (C): " & Client
			GraphOutput.CSLabel2.Text = "Seller Name (S): " & Seller
		End If
		' The password check ignores case, so "Demo" and "DEMO" also show the demo notice.
		If LCase(Password) = "demo" Then
			GraphOutput.lblDEMO.Text = "DEMO mode - score randomization active"
		End If
		
		SendGraphs()
		
	End Sub
	
	''' <summary>
	''' Writes the percentage captions and draws the colour bars for the current mode. Single mode
	''' uses full colours; in D mode the client keeps the full colour and the seller gets a lighter
	''' tint of it.
	''' </summary>
	Public Sub SendGraphs()
		GraphOutput.Graphs.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
		
		' In D mode each percentage is prefixed with C or S so the two values for a trait can be
		' told apart; single mode shows the bare percentage.
		If AnalysisType = "D" Then
			GraphOutput.E1.Text = "C: " & ClientAnswer(0) & "%"
			GraphOutput.E2.Text = "S: " & SellerAnswer(0) & "%"
			GraphOutput.F1.Text = "C: " & ClientAnswer(1) & "%"
			GraphOutput.F2.Text = "S: " & SellerAnswer(1) & "%"
			GraphOutput.D1.Text = "C: " & ClientAnswer(2) & "%"
			GraphOutput.D2.Text = "S: " & SellerAnswer(2) & "%"
			GraphOutput.A1.Text = "C: " & ClientAnswer(3) & "%"
			GraphOutput.A2.Text = "S: " & SellerAnswer(3) & "%"
		End If
		If AnalysisType = "C" Then
			GraphOutput.E1.Text = ClientAnswer(0) & "%"
			GraphOutput.F1.Text = ClientAnswer(1) & "%"
			GraphOutput.D1.Text = ClientAnswer(2) & "%"
			GraphOutput.A1.Text = ClientAnswer(3) & "%"
		ElseIf AnalysisType = "S" Then 
			GraphOutput.E1.Text = SellerAnswer(0) & "%"
			GraphOutput.F1.Text = SellerAnswer(1) & "%"
			GraphOutput.D1.Text = SellerAnswer(2) & "%"
			GraphOutput.A1.Text = SellerAnswer(3) & "%"
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Emotional", "", ClientAnswer(0), CShort(255), CShort(0), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Emotional", "", SellerAnswer(0), CShort(255), CShort(0), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Emotional", "C", ClientAnswer(0), CShort(255), CShort(0), CShort(0))
			DrawBar("Emotional", "S", SellerAnswer(0), CShort(255), CShort(100), CShort(100))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Flexible", "", ClientAnswer(1), CShort(0), CShort(255), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Flexible", "", SellerAnswer(1), CShort(0), CShort(255), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Flexible", "C", ClientAnswer(1), CShort(0), CShort(255), CShort(0))
			DrawBar("Flexible", "S", SellerAnswer(1), CShort(100), CShort(255), CShort(100))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Detatched", "", ClientAnswer(2), CShort(0), CShort(0), CShort(255))
		End If
		If AnalysisType = "S" Then
			DrawBar("Detatched", "", SellerAnswer(2), CShort(0), CShort(0), CShort(255))
		End If
		If AnalysisType = "D" Then
			DrawBar("Detatched", "C", ClientAnswer(2), CShort(0), CShort(0), CShort(255))
			DrawBar("Detatched", "S", SellerAnswer(2), CShort(100), CShort(100), CShort(255))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Assertive", "", ClientAnswer(3), CShort(150), CShort(150), CShort(150))
		End If
		If AnalysisType = "S" Then
			DrawBar("Assertive", "", SellerAnswer(3), CShort(150), CShort(150), CShort(150))
		End If
		If AnalysisType = "D" Then
			DrawBar("Assertive", "C", ClientAnswer(3), CShort(150), CShort(150), CShort(150))
			DrawBar("Assertive", "S", SellerAnswer(3), CShort(200), CShort(200), CShort(200))
		End If
		
	End Sub
	
	
	''' <summary>
	''' Prints the chart using the form's shape controls instead of painted bars. Shapes 1, 3, 5 and
	''' 7 carry the client or single person, and shapes 2, 4, 6 and 8 carry the seller. All text is
	''' made black on a white background.
	''' </summary>
	Public Sub sendgraphsbw2()
		Dim i As Integer
		GraphOutput.Shape1.Visible = True
		GraphOutput.Shape2.Visible = True
		GraphOutput.Shape3.Visible = True
		GraphOutput.Shape4.Visible = True
		GraphOutput.Shape5.Visible = True
		GraphOutput.Shape6.Visible = True
		GraphOutput.Shape7.Visible = True
		GraphOutput.Shape8.Visible = True
		GraphOutput.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.CSLabel1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.CSLabel2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		
		GraphOutput.A1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.A2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.D1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.D2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.E1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.E2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.F1.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		GraphOutput.F2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
		' Single mode hides the even-numbered shapes, so only one bar per trait is printed.
		If AnalysisType = "C" Or AnalysisType = "S" Then
			GraphOutput.Shape2.Visible = False
			GraphOutput.Shape4.Visible = False
			GraphOutput.Shape6.Visible = False
			GraphOutput.Shape8.Visible = False
		End If
		If AnalysisType = "C" Then
			' Widths scale 7000 twips to 100 percent. For example, a score of 40 gives 2800 twips,
			' or about 187 pixels at 15 twips per pixel.
			GraphOutput.Shape1.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(0) / 100))
			GraphOutput.Shape3.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(1) / 100))
			GraphOutput.Shape5.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(2) / 100))
			GraphOutput.Shape7.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(3) / 100))
		ElseIf AnalysisType = "S" Then 
			GraphOutput.Shape1.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(0) / 100))
			GraphOutput.Shape3.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(1) / 100))
			GraphOutput.Shape5.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(2) / 100))
			GraphOutput.Shape7.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(3) / 100))
		ElseIf AnalysisType = "D" Then 
			GraphOutput.Shape1.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(0) / 100))
			GraphOutput.Shape3.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(1) / 100))
			GraphOutput.Shape5.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(2) / 100))
			GraphOutput.Shape7.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (ClientAnswer(3) / 100))
			GraphOutput.Shape2.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(0) / 100))
			GraphOutput.Shape4.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(1) / 100))
			GraphOutput.Shape6.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(2) / 100))
			GraphOutput.Shape8.Width = Compatibility.VB6.TwipsToPixelsX(7000 * (SellerAnswer(3) / 100))
		End If
		' The painted Graphs control is hidden so only the shapes appear. DoEvents lets the
		' pending layout changes be processed before PrintGraph_Click runs.
		GraphOutput.Graphs.Visible = False
		System.Windows.Forms.Application.DoEvents()
		For i = 1 To 10000
		Next i
		GraphOutput.PrintGraph_Click()
	End Sub
	
	''' <summary>
	''' Draws a monochrome chart on a grey background: black bars for the client or single person,
	''' and white bars for the seller in D mode. It uses the same row layout as SendGraphs.
	''' </summary>
	Public Sub SendGraphsBW()
		GraphOutput.Graphs.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 128))
		
		If AnalysisType = "C" Then
			DrawBar("Emotional", "", ClientAnswer(0), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Emotional", "", SellerAnswer(0), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Emotional", "C", ClientAnswer(0), CShort(0), CShort(0), CShort(0))
			DrawBar("Emotional", "S", SellerAnswer(0), CShort(255), CShort(255), CShort(255))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Flexible", "", ClientAnswer(1), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Flexible", "", SellerAnswer(1), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Flexible", "C", ClientAnswer(1), CShort(0), CShort(0), CShort(0))
			DrawBar("Flexible", "S", SellerAnswer(1), CShort(255), CShort(255), CShort(255))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Detatched", "", ClientAnswer(2), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Detatched", "", SellerAnswer(2), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Detatched", "C", ClientAnswer(2), CShort(0), CShort(0), CShort(0))
			DrawBar("Detatched", "S", SellerAnswer(2), CShort(255), CShort(255), CShort(255))
		End If
		
		If AnalysisType = "C" Then
			DrawBar("Assertive", "", ClientAnswer(3), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "S" Then
			DrawBar("Assertive", "", SellerAnswer(3), CShort(0), CShort(0), CShort(0))
		End If
		If AnalysisType = "D" Then
			DrawBar("Assertive", "C", ClientAnswer(3), CShort(0), CShort(0), CShort(0))
			DrawBar("Assertive", "S", SellerAnswer(3), CShort(255), CShort(255), CShort(255))
		End If
		
	End Sub
	
	
	''' <summary>
	''' Writes the text report as an RTF file and shows it in Form2. The C and S branch describes
	''' one person. The D branch describes a seller and client together and picks one of sixteen
	''' pairing routines.
	''' </summary>
	Public Sub SendLongOutput()
		Dim gname As String
		
		Form2.Show()
		
		' Answer receives a copy of the single person's scores, so the later threshold tests use
		' the same code for C and S. In D mode Answer is not set; that branch reads ClientAnswer
		' and SellerAnswer directly.
		If LCase(AnalysisType) = "c" Then
			SetSex(CSex)
			Answer = Compatibility.VB6.CopyArray(ClientAnswer)
		End If
		If LCase(AnalysisType) = "s" Then
			SetSex(SSex)
			Answer = Compatibility.VB6.CopyArray(SellerAnswer)
		End If
		' The file stays open from the RTF header written here to the closing brace at the end, so
		' every Send call in between happens while it is open.
		ff = FreeFile
		FileOpen(ff, ProgramPath & "/testoutput.rtf", OpenMode.Output, OpenAccess.Write)
		PrintLine(ff, "{\rtf1\ansi\deff0\deftab720{\fonttbl{\f0\fswiss MS Sans Serif;}{\f1\fnil\fcharset2 Symbol;}{\f2\froman Times New Roman;}{\f3\froman Times New Roman;}}{\colortbl\red0\green0\blue0;}")
		PrintLine(ff, "\deflang1033\pard") ' use the regular font and  left justify the text
		If LCase(AnalysisType) = "c" Or LCase(AnalysisType) = "s" Then
			
			If LCase(AnalysisType) = "c" Then
				Form2.Text = "SIS - Report"
			End If
			If LCase(AnalysisType) = "s" Then
				Form2.Text = "SIS - Profile"
			End If
			
			Send("<b>")
			Send("SOCIAL INTERACTION SOFTWARE (SIS)")
			Send("</b>")
			Send("<p>")
			Send("<p>")
			Send("<p>")
			Send("Character and communication style of:")
			Send("<p>")
			Send("<p>")
			Send("<b>")
			If LCase(AnalysisType) = "c" Then
				Send(Client & "; " & cReplyTo)
				Send("</b>")
				Send("<p>")
				Send(cComp & "; " & cAge & " yrs." & " (" & clDate & ")")
			End If
			If LCase(AnalysisType) = "s" Then
				Send(Seller & "; " & sReplyTo)
				Send("</b>")
				Send("<p>")
				Send(sComp & "; " & sAge & " yrs." & " (" & slDate & ")")
			End If
			Send("</i>")
			Send("<p>")
			Send("<p>")
			If LCase(Password) = "demo" Then
				Send("<b>")
				Send("DEMO MODE - Score randomization active")
				Send("</b>")
				Send("<p>")
				Send("<p>")
			End If
			Send("<p>")
			' The picture name gets an "f" prefix when SetSex chose "She". It then gets one of
			' four names from the Emotional score (index 0) and the Assertive score (index 3),
			' split at 50. Exactly one of the four tests matches. For example, Emotional 62 and
			' Assertive 30 give teamplayer.gif and run EhAl.
			gname = ProgramPath & "/"
			If LCase(AnalysisType) = "c" And CHSU = "She" Then
				gname = gname & "f"
			End If
			If LCase(AnalysisType) = "s" And CHSU = "She" Then
				gname = gname & "f"
			End If
			If Answer(0) < 50 And Answer(3) < 50 Then
				gname = gname & "analyst.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				ElAl()
			End If
			If Answer(0) >= 50 And Answer(3) >= 50 Then
				gname = gname & "enthusiast.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				EhAh()
			End If
			If Answer(0) >= 50 And Answer(3) < 50 Then
				gname = gname & "teamplayer.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				EhAl()
			End If
			If Answer(0) < 50 And Answer(3) >= 50 Then
				gname = gname & "director.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				ElAh()
			End If
			Form2.Label1.Text = Name
			Form2.Picture2.Visible = False
			Form2.Label2.Visible = False
			
			' Index 2 is split into four bands: up to 25, above 25 and below 50, 50 to below 75,
			' and 75 or more. Exactly one routine runs for any value. Index 1 is split the same
			' way below.
			If Answer(2) <= 25 Then
				D1()
			End If
			If Answer(2) > 25 And Answer(2) < 50 Then D2()
			If Answer(2) >= 50 And Answer(2) < 75 Then D3()
			If Answer(2) >= 75 Then D4()
			If Answer(1) <= 25 Then
				A1()
			End If
			If Answer(1) > 25 And Answer(1) < 50 Then A2()
			If Answer(1) >= 50 And Answer(1) < 75 Then
				A3()
			End If
			If Answer(1) >= 75 Then A4()
			Send("<p>")
			Send("<p>")
			Send("<b>")
			Send("Accuracy of report")
			Send("</b>")
			Send("<p>")
			Send("Do not be disturbed if some of this computerised report is not 100% accurate since your perception of yourself and the perception of yourself by others will always be different. Do not over-interpret the report, since it is for guidance purposes only.  ")
			Send("This report provides advice that contributes to the planning of sales meetings.  It should not be over-interpreted because people do not always behave according to 'type', and many other factors can also be related to sales success.")
			Send("<p>")
			Send("<p>")
			Send("<p>")
			Send("<b>")
			Send("Availability of system")
			Send("</b>")
			Send("<p>")
			Send("The 'Social Interacton Software' is available from Northwind Labs, ")
			Send("e-mail: sales@northwind.example.")
			Send("  The text was written by Dr. Alex Morgan and Professor Sam Taylor. The text of this report, the questions, and this program is copyright Alex Morgan, 1998.")
			Send("<p>")
		End If
		' This branch runs when AnalysisType is D. Both pictures and labels are made visible, and
		' SetSexDual fills the pronouns for seller and client.
		If UCase(AnalysisType = "D") Then
			Form2.Text = "SIS - Sales Plan"
			Form2.Picture2.Visible = True
			Form2.Label2.Visible = True
			Form2.Picture1.Visible = True
			Form2.Label1.Visible = True
			SetSexDual(CSex, SSex)
			Send("<b>")
			Send("SOCIAL INTERACTION SOFTWARE")
			Send("</b>")
			Send("<p>")
			Send("<p>")
			Send("The Selling Strategy of ")
			Send("<p>")
			Send("<p>")
			Send("<b>")
			Send(YourFullname)
			Send("</b>")
			Send("    " & sReplyTo & " - " & sComp & "; " & sAge & " yrs." & " (" & slDate & ")")
			Send("<p>")
			Send("<p>")
			Send("      when selling to ")
			Send("<p>")
			Send("<p>")
			Send("<b>")
			Send(Fullname)
			Send("</b>")
			Send("    " & cReplyTo & " - " & cComp & "; " & cAge & " yrs." & " (" & clDate & ")")
			Send("<p>")
			Send("<p>")
			If LCase(Password) = "demo" Then
				Send("<b>")
				Send("DEMO MODE - Score randomization active")
				Send("</b>")
				Send("<p>")
				Send("<p>")
			End If
			Send("<p>") 'extra space for line feed in disk version
			Send("The 'Social Interaction Software' Questionnaire is based on well-established psychological dimensions which measure the way people communicate.  Personality is a mixture of Extraversion (Leader/Reflector) and Emotionality (Controls emotions/Shows emotions).  ")
			Send("Similar style does not mean you will be able to sell easily, and different style does not necessarily mean that it will be difficult to sell.")
			Send("</b>")
			
			
			
			Send("<p>") 'extra space for line feed in disk version
			Send("<p>")
			Send("<b>")
			Send("The character of " & Name & " " & Sirname & " (The Client)")
			Send("</b>")
			Send("<p>")
			Send("When meeting with " & Name & ", " & YourName & " will need to be aware of " & CHsHrL & " strengths and weaknesses. In particular, " & YourName & " needs to be aware of " & CHsHrL & " nature. ")
			Send("<p>") 'extra space for line feed in disk version
			Send("<p>")
			
			Form2.Label1.Text = Name
			Form2.Label2.Text = YourName
			
			' The client picture follows the client's pronoun set, and the seller picture below
			' follows the seller's (HSU). Both use the same four quadrant names as the single
			' report.
			gname = ProgramPath & "/"
			If CHSU = "She" Then
				gname = gname & "f"
			End If
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 Then
				gname = gname & "analyst.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				DElAl()
			End If
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 Then
				gname = gname & "enthusiast.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				DEhAh()
			End If
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 Then
				gname = gname & "teamplayer.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				DEhAl()
			End If
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 Then
				gname = gname & "director.gif"
				Form2.Picture1.Image = System.Drawing.Image.FromFile(gname)
				DElAh()
			End If
			gname = ProgramPath & "/"
			If HSU = "She" Then
				gname = gname & "f"
			End If
			If SellerAnswer(0) < 50 And SellerAnswer(3) < 50 Then
				gname = gname & "analyst.gif"
				Form2.Picture2.Image = System.Drawing.Image.FromFile(gname)
			End If
			If SellerAnswer(0) >= 50 And SellerAnswer(3) >= 50 Then
				gname = gname & "enthusiast.gif"
				Form2.Picture2.Image = System.Drawing.Image.FromFile(gname)
			End If
			If SellerAnswer(0) >= 50 And SellerAnswer(3) < 50 Then
				gname = gname & "teamplayer.gif"
				Form2.Picture2.Image = System.Drawing.Image.FromFile(gname)
			End If
			If SellerAnswer(0) < 50 And SellerAnswer(3) >= 50 Then
				gname = gname & "director.gif"
				Form2.Picture2.Image = System.Drawing.Image.FromFile(gname)
			End If
			Send("<p>")
			Send("<b>")
			Send("Interaction between " & Name & " and " & YourName)
			Send("</b>")
			Send("<p>")
			' Each of the sixteen client/seller pairings runs one routine. The names read as
			' client Emotional and Assertive, then seller Emotional and Assertive, with H meaning
			' 50 or above and L below 50. For example, LHHL means client Emotional < 50 and Assertive
			' >= 50, and seller Emotional >= 50 and Assertive < 50.
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 And SellerAnswer(0) < 50 And SellerAnswer(3) < 50 Then CElAlSElAl()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) >= 50 Then CEhAhSEhAh()
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) >= 50 Then CElAlSEhAh()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) < 50 And SellerAnswer(3) < 50 Then CEhAhSElAl()
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 And SellerAnswer(0) < 50 And SellerAnswer(3) >= 50 Then LLLH()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) < 50 Then HHHL()
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) < 50 And SellerAnswer(3) < 50 Then LHLL()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) >= 50 Then HLHH()
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) < 50 Then LLHL()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) < 50 And SellerAnswer(3) >= 50 Then HHLH()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 And SellerAnswer(0) < 50 And SellerAnswer(3) < 50 Then HLLL()
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) >= 50 Then LHHH()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) < 50 Then HLHL()
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) < 50 And SellerAnswer(3) >= 50 Then LHLH()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 And SellerAnswer(0) < 50 And SellerAnswer(3) >= 50 Then HLLH()
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 And SellerAnswer(0) >= 50 And SellerAnswer(3) < 50 Then LHHL()
			Send("<P>")
			Send("<b>")
			Send("Key Selling Style elements")
			Send("</b>")
			Send("<p>")
			Send(YourName & " should consider the following advice and strategies when selling to " & Name & ":")
			Send("<p>")
			' The closing advice depends only on the client's quadrant, with the same 50 split on
			' indexes 0 and 3, so exactly one of these four routines runs.
			If ClientAnswer(0) < 50 And ClientAnswer(3) < 50 Then ElAlFinal()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) >= 50 Then EhAhFinal()
			If ClientAnswer(0) >= 50 And ClientAnswer(3) < 50 Then EhAlFinal()
			If ClientAnswer(0) < 50 And ClientAnswer(3) >= 50 Then ElAhFinal()
			Send("<p>")
			Send("<b>")
			Send("Accuracy of report")
			Send("</b>")
			Send("<p>")
			Send("This report provides advice that contributes to the planning of sales meetings.  It should not be over-interpreted because people do not always behave according to 'type', and many other factors can also be related to sales success.")
			Send("<p>")
			Send("<p>")
			Send("<p>")
			Send("<b>")
			Send("Availability of system")
			Send("</b>")
			Send("<p>")
			Send("The 'Social Interacton Software' is available from Northwind Labs, ")
			Send("e-mail: sales@northwind.example.")
			Send("  The text was written by Dr. Alex Morgan and Professor Sam Taylor. The text of this report, the questions, and this program is copyright Alex Morgan, 1998.")
		End If
		' The closing brace ends the RTF document. The file is closed before the rich text control
		' loads it, and it is deleted once its contents are loaded.
		PrintLine(ff, "\par }")
		FileClose(ff)
		Form2.Out.LoadFile(ProgramPath & "/testoutput.rtf")
		Kill(ProgramPath & "/testoutput.rtf")
	End Sub
	
	''' <summary>
	''' Sets the client pronoun globals (CH prefix) from a one-letter sex code, in either case. The
	''' S and C branches assign the same values. A code other than M or F, or an AnalysisType other
	''' than C or S, leaves the previous pronouns unchanged.
	''' </summary>
	Public Sub SetSex(ByRef Sex As String)
		If UCase(Sex) = "M" And LCase(AnalysisType) = "s" Then
			CHSU = "He"
			CHSL = "he"
			CHHL = "him"
			CHsHrL = "his"
			CHsHrU = "His"
			CHHS = "himself"
		ElseIf UCase(Sex) = "F" And LCase(AnalysisType) = "s" Then 
			CHSU = "She"
			CHSL = "she"
			CHHL = "her"
			CHsHrU = "Her"
			CHsHrL = "her"
			CHHS = "herself"
		ElseIf UCase(Sex) = "M" And LCase(AnalysisType) = "c" Then 
			CHSU = "He"
			CHSL = "he"
			CHHL = "him"
			CHsHrU = "His"
			CHsHrL = "his"
			CHHS = "himself"
		ElseIf UCase(Sex) = "F" And LCase(AnalysisType) = "c" Then 
			CHSU = "She"
			CHSL = "she"
			CHHL = "her"
			CHsHrU = "Her"
			CHsHrL = "her"
			CHHS = "herself"
		End If
	End Sub
	
	''' <summary>
	''' Sets both pronoun sets for a dual report: the H prefix for the seller and the CH prefix for
	''' the client. Any code other than M, in either case, including an empty one, gives the female
	''' forms.
	''' </summary>
	Public Sub SetSexDual(ByRef SexClient As String, ByRef SexSeller As String)
		If UCase(SexSeller) = "M" Then
			HSU = "He"
			HSL = "he"
			HHL = "him"
			HsHrL = "his"
			HsHrU = "His"
			HHS = "himself"
		Else
			HSU = "She"
			HSL = "she"
			HHL = "her"
			HsHrU = "Her"
			HsHrL = "her"
			HHS = "herself"
		End If
		If UCase(SexClient) = "M" Then
			CHSU = "He"
			CHSL = "he"
			CHHL = "him"
			CHsHrL = "his"
			CHsHrU = "His"
			CHHS = "himself"
		Else
			CHSU = "She"
			CHSL = "she"
			CHHL = "her"
			CHsHrU = "Her"
			CHsHrL = "her"
			CHHS = "herself"
		End If
	End Sub
End Module

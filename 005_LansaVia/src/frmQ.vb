Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Full-screen questionnaire. Display position nDisplay runs 0 to 74, and QShuf.QOrd maps it to a
''' question number. Answers are stored in NewPro.PQR by question number, not by display order.
''' Button indices are 0 TRUE, 1 FALSE, 2 Can't Decide and 3 Back.
''' </summary>
Friend Class frmQ
	Inherits System.Windows.Forms.Form
	'the VB6 key codes of the answer keys
	Private Enum KeyCodeConstants
		vbKeySpace = 32
		vbKey1 = 49
		vbKey2 = 50
		vbKeyF1 = 112
		vbKeyF2 = 113
	End Enum
	'UPGRADE_NOTE: DefInt A-Z statement was removed. Variables were explicitly declared as type Short. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFC2E9-313F-4261-B694-7D1D59891539"'
	
	
	
	Private QShuf As modQ.QOrder
	
	''' <summary>
	''' Position of the question now on screen. It reaches 75 only at the moment the questionnaire
	''' is finished and scored.
	''' </summary>
	Private nDisplay As Short
	
	''' <summary>
	''' When set, the next cmdQResponse Click is swallowed once. A Space keydown sets it, so the
	''' click the Space key raises on a focused button does not record a second answer.
	''' </summary>
	Private IgnoreClick As Short
	
	''' <summary>
	''' The furthest position reached so far. Review mode 1 uses it to allow only one step back from
	''' the newest question.
	''' </summary>
	Private MnDisplay As Short
	Public Sub GetPreviousQ()
		
		
		Dim QRs As DAO.Recordset
		Dim SQLScrap As String
		
		' Clamps at the first question, so Back on question 1 just shows it again.
		If nDisplay < 0 Then
			nDisplay = 0
		End If
		' Every QOrd value must exist as a QNumber in QTable, because the Question field is read
		' without checking for an empty recordset.
		SQLScrap = "SELECT [Question],[QType] FROM [QTable] WHERE [QNumber] = " & VB6.Format(QShuf.QOrd(nDisplay), "") & " ;"
		QRs = LSSDB.OpenRecordset(SQLScrap)
		pnlQDisplay.Caption = QRs.Fields("Question").Value
		' Mid is 1-based and question numbers start at 0, so question q lives at PQR position q+1.
		' Only "Y" shows as TRUE here; any other stored letter shows the FALSE label and takes
		' FALSE focus.
		If Mid(NewPro.PQR, QShuf.QOrd(nDisplay) + 1, 1) = "Y" Then
			lblResponse(0).Visible = True
			lblResponse(1).Visible = False
		Else
			lblResponse(0).Visible = False
			lblResponse(1).Visible = True
		End If
		If Mid(NewPro.PQR, QShuf.QOrd(nDisplay) + 1, 1) = "Y" Then
			cmdQResponse(0).Focus()
		Else
			cmdQResponse(1).Focus()
		End If
		lblQNumber.Text = VB6.Format(nDisplay + 1, "")
		' The remaining count excludes the question on screen. At position 0 this shows question 1
		' with 74 remaining.
		lblQRemaining.Text = VB6.Format(74 - nDisplay, "")
	End Sub
	''' <summary>
	''' A keydown only previews an answer by showing its label and focusing its button. The matching
	''' keyup records it. Keys 1 or F1 mean TRUE, 2 or F2 mean FALSE, and Space means Can't Decide.
	''' Other keys leave Index at -1 and do nothing.
	''' </summary>
	Public Sub QResponse(ByRef K As Short, ByRef KDown As Short)
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: Responses for the Questionnaire have been entered
		
		'          Date: 6/8/2004  Made Friend from Private
		'          Date: 7/30/04   Added Check Form is Loading by adding code to Q_MouseDown
		'
		'   Properties: None
		'
		'   Called By:  Main.frm Form_KeyDown
		'               Main.frm Form_KeyPress
		'               Main.frm Form_KeyUp
		'
		'        Calls: Main.frm Form_KeyPress
		'
		'        Uses:  Q_MouseUp
		'   =========================================================================================
		Dim Index As Short
		
		
		Index = -1
		Select Case K
			Case KeyCodeConstants.vbKeyF1, KeyCodeConstants.vbKey1
				Index = 0
			Case KeyCodeConstants.vbKeyF2, KeyCodeConstants.vbKey2
				Index = 1
			Case KeyCodeConstants.vbKeySpace
				Index = 2
		End Select
		'UPGRADE_WARNING: Couldn't resolve default property of object KDown. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If KDown Then
			Select Case Index
				Case 0
					lblResponse(0).Visible = True
					lblResponse(1).Visible = False
					cmdQResponse(0).Focus()
				Case 1
					lblResponse(1).Visible = True
					lblResponse(0).Visible = False
					cmdQResponse(1).Focus()
				Case 2
					IgnoreClick = True
			End Select
		Else
			' Both preview labels are cleared before moving on, so the next question never starts
			' with a leftover TRUE or FALSE label.
			lblResponse(1).Visible = False
			lblResponse(0).Visible = False
			Select Case Index
				Case 0, 1, 2
					ShowNextQ(Index)
				Case 3
					ShowPrevQ()
					cmdQResponse(3).Focus()
			End Select
		End If
	End Sub
	''' <summary>
	''' Records the answer for the current position and advances. After the 75th answer it scores
	''' the profile, saves it, refreshes lists and may build graphs and a report.
	''' </summary>
	Public Sub ShowNextQ(ByRef Index As Short)
		Dim NP As modGraph.TNmType
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: The next Q is ready to be displayed
		'
		'          Date: 6/8/2004  Made Friend from Private
		'
		'   Properties: None
		'
		'   Called By:  Main.frm Form_KeyDown
		'               Main.frm Form_KeyPress
		'               Main.frm Form_KeyUp
		'               Q.frm cmdQResponse_MouseUp
		'               Q.frm cmdQResponse_Click
		
		'        Calls: fnPltBarGraph
		'               fnNewReport
		'               fnPReport
		'               fnhdProfile
		'               fnNormPcntl
		'               fnUpdtList
		'
		'        Uses:  NewProfileRecord
		'        Uses:  frmQ.frm
		'   =========================================================================================
		Dim PReport As String
		Dim Result As String
		
		Dim NewProfile As modProfileManager.NewProfileRecord
		
		Dim K As Short
		Dim Ind As Short
		Dim QRs As DAO.Recordset
		Dim SQLScrap As String
		Dim Q As DAO.Recordset
		If NewPro.PQR Is Nothing Then
			' One character per question, blank until answered. Mid assignment replaces a single
			' character, so the length stays 75.
			NewPro.PQR = Space(75)
		End If
		Select Case Index
			Case 0
				Mid(NewPro.PQR, QShuf.QOrd(nDisplay) + 1, 1) = "Y"
			Case 1
				Mid(NewPro.PQR, QShuf.QOrd(nDisplay) + 1, 1) = "N"
			Case 2
				Mid(NewPro.PQR, QShuf.QOrd(nDisplay) + 1, 1) = "C"
		End Select
		nDisplay = nDisplay + 1
		' Going back and answering again never lowers the furthest-reached mark.
		If MnDisplay < nDisplay Then
			MnDisplay = nDisplay
		End If
		' Positions 0 to 74 are the 75 questions, so reaching 75 means all have been answered.
		If nDisplay < 75 Then
			SQLScrap = "SELECT [Question],[QType] FROM [QTable] WHERE [QNumber] = " & VB6.Format(QShuf.QOrd(nDisplay), "") & " ;"
			QRs = LSSDB.OpenRecordset(SQLScrap)
			pnlQDisplay.Caption = QRs.Fields("Question").Value
			lblQNumber.Text = VB6.Format(nDisplay + 1, "")
			lblQRemaining.Text = VB6.Format(74 - nDisplay, "")
		Else
			
			'Calculate Profile Scores and Normpercentiles
			SQLScrap = "SELECT [QType] FROM [QTable];"
			' The Ind-th record is scored against PQR position Ind+1. This relies on the rows
			' coming back in QNumber order 0 to 74.
			Q = LSSDB.OpenRecordset(SQLScrap)
			Q.MoveFirst()
			Ind = 0
			If NewPro.PScore Is Nothing Then
				' Gives indices 0 to 5. Only 0 to 4 are filled and used.
				ReDim NewPro.PScore(5)
			End If
			NewPro.PScore(0) = 0 ' Activist
			NewPro.PScore(1) = 0 ' Reflector
			' The Theorist scale is reverse scored: it starts at 30 and answers subtract from it.
			' For example, 3 TRUE and 2 Can't Decide Theorist answers give 30 - 6 - 2 = 22.
			NewPro.PScore(2) = 30 ' Theorist
			NewPro.PScore(3) = 0 ' Pragmatist
			NewPro.PScore(4) = 0 ' GOA
			Do While Not Q.EOF()
				' On the other four scales TRUE adds 2, Can't Decide adds 1 and FALSE adds 0. For
				' example, 4 TRUE and 3 Can't Decide answers give 11.
				If Mid(NewPro.PQR, Ind + 1, 1) = "Y" Then
					Select Case Q.Fields("Qtype").Value
						Case 0
							NewPro.PScore(0) = NewPro.PScore(0) + 2
						Case 1
							NewPro.PScore(1) = NewPro.PScore(1) + 2
						Case 2
							NewPro.PScore(2) = NewPro.PScore(2) - 2
						Case 3
							NewPro.PScore(3) = NewPro.PScore(3) + 2
						Case 4
							NewPro.PScore(4) = NewPro.PScore(4) + 2
					End Select
				End If
				If Mid(NewPro.PQR, Ind + 1, 1) = "C" Then
					Select Case Q.Fields("Qtype").Value
						Case 0
							NewPro.PScore(0) = NewPro.PScore(0) + 1
						Case 1
							NewPro.PScore(1) = NewPro.PScore(1) + 1
						Case 2
							NewPro.PScore(2) = NewPro.PScore(2) - 1
						Case 3
							NewPro.PScore(3) = NewPro.PScore(3) + 1
						Case 4
							NewPro.PScore(4) = NewPro.PScore(4) + 1
					End Select
				End If
				' FALSE adds nothing on any scale, including Theorist, which stays where it was.
				If Mid(NewPro.PQR, Ind + 1, 1) = "N" Then
					Select Case Q.Fields("Qtype").Value
						Case 0
							NewPro.PScore(0) = NewPro.PScore(0) + 0
						Case 1
							NewPro.PScore(1) = NewPro.PScore(1) + 0
						Case 2
							NewPro.PScore(2) = NewPro.PScore(2) + 0
						Case 3
							NewPro.PScore(3) = NewPro.PScore(3) + 0
						Case 4
							NewPro.PScore(4) = NewPro.PScore(4) + 0
					End Select
				End If
				Q.MoveNext()
				Ind = Ind + 1
			Loop 
			' INorm must be set before the loop below, because NormPcntl uses it to choose the
			' norm table.
			NewPro.INorm = "Adults (default)"
			If NewPro.NmScore Is Nothing Then
				ReDim NewPro.NmScore(5)
			End If
			For K = 0 To 4
				NewPro.NmScore(K) = modDBProfile.NormPcntl(NewPro.PScore(K), K, NewPro.INorm)
			Next K
			
			' Each text value is wrapped in double quotes, and any double quote inside it is
			' doubled so it stays within the literal. Values must stay in the same order as the
			' column list in the INSERT.
			Result = Chr(34) & Replace(NewPro.PFirstName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & "," & Chr(34) & Replace(NewPro.PLastName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & "," & VB6.Format(NewPro.PAge, "") & "," & VB6.Format(NewPro.PMale, "") & "," & Chr(34) & Replace(NewPro.PCategory, Chr(34), Chr(34) & Chr(34)) & Chr(34) & "," & VB6.Format(NewPro.PScore(0), "") & "," & VB6.Format(NewPro.PScore(1), "") & "," & VB6.Format(NewPro.PScore(2), "") & "," & VB6.Format(NewPro.PScore(3), "") & "," & VB6.Format(NewPro.PScore(4), "") & "," & VB6.Format(NewPro.NmScore(0), "") & "," & VB6.Format(NewPro.NmScore(1), "") & "," & VB6.Format(NewPro.NmScore(2), "") & "," & VB6.Format(NewPro.NmScore(3), "") & "," & VB6.Format(NewPro.NmScore(4), "") & "," & Chr(34) & NewPro.PQR & Chr(34) & "," & Chr(34) & "Adults (default)" & Chr(34)
			SQLScrap = "INSERT INTO [ProfileTable] (FirstName,LastName,Age,Male,Category,Activist,Reflector,Theorist,Pragmatist,GOA,ActivistNorm,ReflectorNorm,TheoristNorm,PragmatistNorm,GOANorm,QResponse,IconNormName)" & "VALUES (" & Result & ");"
			' The insert must come before the auto-report step, which reads the profile back by
			' first and last name.
			LSSDB.Execute(SQLScrap)
			Call MsgBox("The Questionnaire Is Complete", MsgBoxStyle.Information, "LSP Pro Questionnaire")
			' The usage count is raised only when CanAddProfiles allows it.
			If (modProfileManager.CanAddProfiles()) Then
				incpProfileUsed()
			End If
			Me.Hide()
			updtList(0)
			updtList(3)
			updtList(2)
			updtList(1)
			' Graphs and report run only when both ImportAuto and AutoEnable are set. They work
			' from the record fetched back from the database, not from NewPro.
			If gUserRec.ImportAuto And gUserRec.AutoEnable Then
				NewProfile = modDBProfile.gtrecProfile(NewPro.PFirstName & " " & NewPro.PLastName, gUserRec.ImportCWN, False, False, NP)
				modGraph.pltBarGraph(NewPro.PFirstName, gUserRec.ImportCWN, NewProfile)
				modGraph.plt2DGraph(NewPro.PFirstName, gUserRec.ImportCWN, NewProfile, False)
				modNewReport.NewReport()
				modPReport.PReport(0, NewPro.PFirstName, gUserRec.ImportCWN, NewProfile)
			End If
		End If
	End Sub
	''' <summary>
	''' QReviewTp 0 allows stepping back freely. 1 allows one step back from the furthest question
	''' reached. 2 allows no going back, and the Back button is hidden.
	''' </summary>
	Public Sub ShowPrevQ()
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: Show the previous Q
		'
		'          Date: 6/8/2004  Made Friend from Private
		'
		'   Properties: None
		'
		'   Called By:  Main.frm Form_KeyDown
		'               Main.frm Form_KeyPress
		'               Main.frm Form_KeyUp
		'               Q.frm cmdQResponse_MouseDown
		'               Q.frm cmdQResponse_Click
		'
		'        Calls: fnGetPreviousQ
		'
		'        Uses:  None
		'   =========================================================================================
		Dim Index As Short
		
		
		Select Case gUserRec.QReviewTp
			Case 2
			Case 0
				nDisplay = nDisplay - 1
				GetPreviousQ()
			Case 1
				nDisplay = nDisplay - 1
				' In mode 1 this matches only when the user was on the furthest question.
				' Otherwise the decrement is undone and the screen is left unchanged.
				If nDisplay = MnDisplay - 1 Then
					GetPreviousQ()
				Else
					nDisplay = nDisplay + 1
				End If
				
		End Select
	End Sub
	Private Sub cmdQResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQResponse.Click
		Dim Index As Short = cmdQResponse.GetIndex(eventSender)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: Parse the click of the current response
		'
		'          Date: 6/8/2004  Cleaned up Index Logic
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)
		'
		'   Called By:  System
		'
		'        Calls: fnShowNextQ
		'               fnShowPrevQ
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================
		
		
		If IgnoreClick Then
			' Cleared before exiting, so only one click is skipped per Space keydown.
			IgnoreClick = 0
			Exit Sub
		End If
		Select Case Index
			Case 0, 1, 2
				ShowNextQ(Index)
			Case 3
				ShowPrevQ()
		End Select
	End Sub
	Private Sub cmdQResponse_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdQResponse.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = cmdQResponse.GetIndex(eventSender)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse the keydown for the shortcut keys and call QResponse
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, True)
	End Sub
	Private Sub cmdQResponse_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdQResponse.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = cmdQResponse.GetIndex(eventSender)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse the keydown for the shortcut keys and call QResponse
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, False)
	End Sub
	Private Sub cmdQResponse_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdQResponse.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = cmdQResponse.GetIndex(eventSender)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: catch the initial mouse down on the response buttons and show the buttons depressed
		'
		'          Date: 6/8/2004  --- Adding Check that Form is Loading because otherwise checking property on existing quit sends a MouseDown Message
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================
		
		
		Select Case Index
			' Mouse down only shows the pressed-look label. The answer is recorded by the Click
			' that follows.
			Case 0
				lblResponse(0).Visible = True
				lblResponse(1).Visible = False
			Case 1
				lblResponse(1).Visible = True
				lblResponse(0).Visible = False
			' Can't Decide has no label, so no pressed look is shown.
			Case 2
				' 12/3/2003 no pressed look on no opinion
				
		End Select
	End Sub
	Private Sub cmdQResponse_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdQResponse.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Index As Short
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Index = cmdQResponse.GetIndex(eventSender)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: catch the initial mouse up on the response buttons and show the buttons un-depressed
		'
		'          Date: 6/8/2004  --- Adding Check that Form is Loading because otherwise checking property on existing quit sends a MouseUp Message
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================
		
		
		Select Case Index
			Case 0, 1
				' Hides the label shown on mouse down. Indices 2 and 3 never showed one.
				lblResponse(Index).Visible = False
		End Select
	End Sub
	''' <summary>
	''' Runs each time the form is shown. Each run restarts at position 0 with a fresh
	''' order from GetOrder and resets the furthest-reached mark.
	''' </summary>
	Private Sub frmQ_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		If Not Me.Visible Then Exit Sub
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: figure out which Q to show and display
		'
		'          Date: 6/8/2004  Message should it not be found.
		'
		'   Properties: None
		'
		'   Called By:  System
		'
		'        Calls:
		'
		'        Uses:  None
		'   =========================================================================================
		Dim QRs As DAO.Recordset
		Dim SQLScrap As String
		
		MnDisplay = 0
		nDisplay = 0
		QShuf = GetOrder(gUserRec.QShuffle)
		SQLScrap = "SELECT [Question],[QType] FROM [QTable] WHERE [QNumber] = " & VB6.Format(QShuf.QOrd(nDisplay), "") & " ;"
		QRs = LSSDB.OpenRecordset(SQLScrap)
		pnlQDisplay.Caption = QRs.Fields("Question").Value
		lblQNumber.Text = VB6.Format(nDisplay + 1, "")
		lblQRemaining.Text = VB6.Format(74 - nDisplay, "")
		' The Back button is hidden in no-review mode to match ShowPrevQ, which ignores Back in
		' that mode.
		If gUserRec.QReviewTp = 2 Then
			cmdQResponse(3).Visible = False
		Else
			cmdQResponse(3).Visible = True
		End If
	End Sub
	Private Sub frmQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse keystrokes for which answer has been choosen/decided upon
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'          Date: 8/26/05   Backspace is the same function as SHIFT
		'
		'          Date: 5/31/06   Can't Decide is Now Space Bar
		'
		'   Properties: None
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, True)

	End Sub
	Private Sub frmQ_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: Parse keystrokes and call appropriate event
		'
		'          Date: 6/8/2004  Replaced Responses with QResponse
		'          Date: 12/16/95
		'
		'   Properties: None
		'
		'   Called By:  System
		'
		'        Calls: fnShowNextQ
		'               fnShowPrevQ
		'
		'        Uses:  MP.frm Form
		'   =========================================================================================
		
		
		Index = -1
		' KeyChar codes are compared with key-code constants. "1", "2" and Space have the same
		' value in both.
		Select Case KeyAscii
			Case KeyCodeConstants.vbKeyF1, KeyCodeConstants.vbKey1
				Index = 0
			Case KeyCodeConstants.vbKeyF2, KeyCodeConstants.vbKey2
				Index = 1
			Case KeyCodeConstants.vbKeySpace
				Index = 2
		End Select
		Select Case Index
			Case 0, 1, 2
				ShowNextQ(Index)
			Case 3
				ShowPrevQ()
		End Select
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub frmQ_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse keyups
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'
		'   Properties: None
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, False)

	End Sub
	Private Sub frmQ_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: center and size form/window(s)
		'
		'          Date: 6/8/2004  Replaced Responses with QResponse
		'          Date: 10/ 1/95
		'
		'   Properties: None
		'
		'   Called By:  System
		'
		'        Calls: sizeAndPosition().frmMain
		'
		'        Uses:  MP.frm Form
		'   =========================================================================================
		
		With Me
			' The form is sized to the whole primary screen.
			.SetBounds(0, 0, Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
		End With
		'UPGRADE_WARNING: Couldn't resolve default property of object picQ.Top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		picQ.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - VB6.PixelsToTwipsY(picQ.Height)) \ 2)
		'UPGRADE_WARNING: Couldn't resolve default property of object picQ.Left. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		picQ.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - VB6.PixelsToTwipsX(picQ.Width)) \ 2)
	End Sub
	'UPGRADE_WARNING: Event picQ.KeyDown may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub picQ_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse the keydown for the shortcut keys and call QResponse
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, True)

	End Sub
	'UPGRADE_WARNING: Event picQ.KeyDown may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub picQ_KeyUp(ByRef KeyCode As Short, ByRef Shift As Short)
		
		'   =========================================================================================
		'        Module: frmQ.frm
		'
		'  Description: parse the keyup for the shortcut keys and call QResponse
		'
		'          Date: 6/8/2004  QResponse made Friend from Private
		'
		'   Properties: cmdQResponse.Index = Int(1 to 4)  (not referenced though)
		'
		'   Called By:  System
		'
		'        Calls: fnQResponse
		'
		'        Uses:  predefined keycode constants
		'   =========================================================================================

		QResponse(KeyCode, False)

	End Sub
End Class

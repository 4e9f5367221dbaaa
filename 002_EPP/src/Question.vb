''' <summary>
''' Runs a questionnaire form. Each Yes, No or Can't decide answer, given by button or by the Y, N
''' or C key in either case, stores a score for question qu in QLL and moves on through
''' SendQuestions. Backspace steps back one question, and '!' offers to end the session. All
''' handlers share qu, nQuestionsAsked, LastQuestion and back_prs.
''' </summary>
Friend Class Question
	Inherits System.Windows.Forms.Form
	
	Private Sub CantdecideButton_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CantdecideButton.Enter
		
	End Sub
	
	Private Sub Question_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Code 33 is '!'. Confirming hides this form, shows MainForm, closes the two questionnaire
		' forms and calls MainStartup before this form closes.
		If KeyAscii = 33 Then
			result = MsgBox("Do you wish to end this profile session?", MsgBoxStyle.YesNo, "Quit Now?")
			If result = System.Windows.Forms.DialogResult.Yes Then
				Me.Hide()
				
				MainForm.Show()
				
				AdministratorsPage.Close()
				QuestionaireMainScreen.Close()
				MainStartup()
				Close()
				
				
			End If
		End If
		
		If KeyAscii = 8 Then BackupQuestion() 'Hit Backspace for previous Question
		' Keys.Y is 89, the upper-case code, and 121 is lower-case y, so both cases answer; N and
		' C below pair their codes the same way.
		If KeyAscii = Keys.Y Or KeyAscii = 121 Then YesButton_Click(YesButton, New System.EventArgs())
		If KeyAscii = Keys.N Or KeyAscii = 110 Then NoBUtton_Click(NoButton, New System.EventArgs())
		If KeyAscii = Keys.C Or KeyAscii = 99 Then CantDecideButton_Click(CantdecideButton, New System.EventArgs())
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Public Sub BackupQuestion()
		
		' back_prs stays True until an answer handler clears it, so pressing Backspace again steps
		' back only one question.
		If back_prs Then Exit Sub
		back_prs = True
		
		' Example: after three answers nQuestionsAsked is 3, so it drops to 2 and qu reloads from
		' LastQuestions(2); at zero nothing changes.
		If nQuestionsAsked > 0 Then
			nQuestionsAsked = nQuestionsAsked - 1
			qu = LastQuestions(nQuestionsAsked)
			LastQuestion = nQuestionsAsked
			SendQuestions()
		End If
	End Sub
	Private Sub NoButton_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoButton.Enter
		
	End Sub
	
	Private Sub YesButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles YesButton.Click
		back_prs = False
		Dim NotCalledYet As Object
		
		If NotCalledYet = True Then
			NotCalledYet = False
			Exit Sub
		Else
			' Yes scores 2, Can't decide 1 and No 0, stored before qu advances.
			QLL(qu) = 2
			nQuestionsAsked = nQuestionsAsked + 1
			LastQuestion = nQuestionsAsked
			qu = qu + 1
			
			SendQuestions()
		End If
	End Sub
	
	Private Sub NoBUtton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoButton.Click
		
		back_prs = False
		Dim NotCalledYet As Object
		
		If NotCalledYet = True Then
			NotCalledYet = False
			Exit Sub
		Else
			
			QLL(qu) = 0
			nQuestionsAsked = nQuestionsAsked + 1
			LastQuestion = nQuestionsAsked
			qu = qu + 1
			
			SendQuestions()
		End If
	End Sub
	
	Private Sub CantDecideButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CantdecideButton.Click
		
		back_prs = False
		Dim NotCalledYet As Object
		
		If NotCalledYet = True Then
			NotCalledYet = False
			Exit Sub
		Else
			
			QLL(qu) = 1
			nQuestionsAsked = nQuestionsAsked + 1
			LastQuestion = nQuestionsAsked
			qu = qu + 1
			
			
			SendQuestions()
		End If
	End Sub
	
	Private Sub YesButton_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles YesButton.Enter
		
	End Sub
End Class

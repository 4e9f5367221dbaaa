''' <summary>
''' Collects one answer per question for a true / false / can't-decide questionnaire, either from
''' button clicks or from the keys 1/T, 2/F and 3/C in either case. Each answer is stored as a code
''' (True 2, Can't decide 1, False 0) in DALDARELMain.QLL at the shared index DALDARELMain.qu. The
''' index is then advanced and DALDARELLiteQuestionSet.SendQuestions is called. The shared flag
''' DALDARELMain.key_prs lets a button's Enter event call its Click handler without recording an
''' answer.
''' </summary>
Friend Class Question
	Inherits System.Windows.Forms.Form

	Private Sub Falsebutton_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Falsebutton.Enter
        ' Setting the flag first makes the following Click call clear it and return, so a button
        ' receiving focus records nothing and leaves key_prs False.
        DALDARELMain.key_prs = True
        FalseButton_Click(Falsebutton, New System.EventArgs())
	End Sub

    Private Sub Question_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' The literal codes are ASCII lowercase letters (116 't', 102 'f', 99 'c'), while Keys.D1
        ' and Keys.T match '1' and uppercase 'T'.
        If KeyAscii = System.Windows.Forms.Keys.D1 Or KeyAscii = 116 Or KeyAscii = System.Windows.Forms.Keys.T Then
            TrueButton_Click(TrueButton, New System.EventArgs())
        End If
        If KeyAscii = System.Windows.Forms.Keys.D2 Or KeyAscii = System.Windows.Forms.Keys.F Or KeyAscii = 102 Then
            FalseButton_Click(Falsebutton, New System.EventArgs())
        End If
        If KeyAscii = System.Windows.Forms.Keys.D3 Or KeyAscii = System.Windows.Forms.Keys.C Or KeyAscii = 99 Then
            CantDecideButton_Click(CANTDECIDEButton, New System.EventArgs())
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A null character is marked handled so it goes no further.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	Private Sub TrueButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TrueButton.Click
		'Code for True button
        If DALDARELMain.key_prs Then
            DALDARELMain.key_prs = False
            Exit Sub
        End If
        ' QLL must have a slot at index qu. After the increment, the next answer goes into the
        ' following slot.
        DALDARELMain.QLL(DALDARELMain.qu) = 2
        DALDARELMain.qu = DALDARELMain.qu + 1
        DALDARELLiteQuestionSet.SendQuestions()
	End Sub

	Private Sub CantDecideButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CANTDECIDEButton.Click
		'Code for CantDecideButton button
        If DALDARELMain.key_prs Then
            DALDARELMain.key_prs = False
            Exit Sub
        End If
        DALDARELMain.QLL(DALDARELMain.qu) = 1
        DALDARELMain.qu = DALDARELMain.qu + 1

        DALDARELLiteQuestionSet.SendQuestions()
	End Sub

	Private Sub FalseButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Falsebutton.Click
		'Code for FALSE button
        If DALDARELMain.key_prs Then
            DALDARELMain.key_prs = False
            Exit Sub
        End If
        DALDARELMain.QLL(DALDARELMain.qu) = 0
        DALDARELMain.qu = DALDARELMain.qu + 1
        DALDARELLiteQuestionSet.SendQuestions()
	End Sub

	Private Sub TrueButton_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TrueButton.Enter
        DALDARELMain.key_prs = True
        TrueButton_Click(TrueButton, New System.EventArgs())
	End Sub
End Class

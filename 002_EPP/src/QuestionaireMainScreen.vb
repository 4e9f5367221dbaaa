Option Strict Off
Option Explicit On
''' <summary>
''' Entry screen of a new profile: the candidate's names, e-mail, age and occupation. START leads on
''' to the Instructions, whose button runs Questionset_Main with these fields.
''' </summary>
Friend Class QuestionaireMainScreen
	Inherits System.Windows.Forms.Form

	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
		Me.Hide()
		MainForm.Show()
	End Sub

	Private Sub StartButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartButton.Click
		Instructions.Show()
	End Sub

	Private Sub txtAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress
		' Backspace (code 8) gets through; anything outside '0' to '9' is dropped.
		If (Asc(e.KeyChar) = 8) Then
			Exit Sub
		ElseIf (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
			e.Handled = True
		End If
	End Sub
End Class

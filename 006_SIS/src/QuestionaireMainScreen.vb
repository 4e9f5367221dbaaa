Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Entry screen of a new profile: name, sex, client/seller choice and contact details, then START.
''' </summary>
Friend Class QuestionaireMainScreen
	Inherits System.Windows.Forms.Form

	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click

        ' NewProfileButton_Click hid the main screen, so it comes back here.
        Me.Hide()
        MainForm.Show()

	End Sub

    Private Sub StartButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartButton.Click

        MainForm.Hide()
        QuestionSet.Questionset_Main()

    End Sub

    Private Sub txtAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress

        ' Backspace (code 8) gets through; anything outside '0' to '9' is dropped.
        If (Asc(e.KeyChar) = 8) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
            Exit Sub
        End If

    End Sub

End Class

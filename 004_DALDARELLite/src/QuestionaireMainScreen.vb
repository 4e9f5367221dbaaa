' Start screen of the questionnaire: Exit hides it and brings back MainForm, Start hides MainForm
' and runs the question set, and the age box takes only digits and backspace.
Imports Microsoft.VisualBasic.Compatibility
Friend Class QuestionaireMainScreen
	Inherits System.Windows.Forms.Form

	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click

        Me.Hide()
        MainForm.Show()


	End Sub

    Private Sub QuestionaireMainScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub StartButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartButton.Click

        MainForm.Hide()
        DALDARELLiteQuestionSet.Questionset_Main()

    End Sub

    Private Sub txtAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress

        ' Backspace (code 8) is let through so that typed digits can be erased.
        If (Asc(e.KeyChar) = 8) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            ' Any key outside 48–57, the digits 0–9, is marked handled and so never reaches the
            ' box.
            e.Handled = True
            Exit Sub
        End If

    End Sub

    End Class

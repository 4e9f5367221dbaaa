' Records one answer on a four-point frequency scale and moves to the next question. Each answer
' button writes its score into impressMain.QLL2 at the shared index impressMain.qu, from Never 1
' up to Always 4. It then advances that index and passes control to QuestionSet.SendQuestions. Key
' presses call the same handlers.
Option Strict Off
Option Explicit On
Friend Class Question
    Inherits System.Windows.Forms.Form

    Private Sub AlwaysButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AlwaysButton.Click
        ' The score is stored before qu is incremented so that it lands in the slot of the
        ' question just answered; for example, with qu = 5, QLL2(5) becomes 4 and qu becomes 6.
        impressMain.QLL2(impressMain.qu) = 4
        impressMain.qu = impressMain.qu + 1
        QuestionSet.SendQuestions()
    End Sub

    Private Sub Question_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Letters are matched in either case by their ASCII codes: U (85/117) gives Always, O
        ' (79/111) Sometimes, S (83/115) Seldom and R (82/114) Never.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 85 Or KeyAscii = 117 Then AlwaysButton_Click(AlwaysButton, New System.EventArgs())
        If KeyAscii = 79 Or KeyAscii = 111 Then SometimesButton_Click(SometimesButton, New System.EventArgs())
        If KeyAscii = 83 Or KeyAscii = 115 Then SeldomButton_Click(SeldomButton, New System.EventArgs())
        If KeyAscii = 82 Or KeyAscii = 114 Then NeverBUtton_Click(NeverBUtton, New System.EventArgs())
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub NeverBUtton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NeverBUtton.Click
        ' Never gives the lowest score, 1, on the same 1–4 scale as the other handlers.
        impressMain.QLL2(impressMain.qu) = 1
        impressMain.qu = impressMain.qu + 1
        QuestionSet.SendQuestions()
    End Sub

    Private Sub SeldomButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SeldomButton.Click
        impressMain.QLL2(impressMain.qu) = 2
        impressMain.qu = impressMain.qu + 1
        QuestionSet.SendQuestions()
    End Sub
    Private Sub SometimesButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SometimesButton.Click
        impressMain.QLL2(impressMain.qu) = 3
        impressMain.qu = impressMain.qu + 1
        QuestionSet.SendQuestions()
    End Sub

End Class

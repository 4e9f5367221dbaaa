' Closing form whose only button hides the window and then closes it.
Option Strict Off
Option Explicit On
Friend Class ProfileComplete
    Inherits System.Windows.Forms.Form

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Hide()
        Me.Close()
    End Sub
End Class

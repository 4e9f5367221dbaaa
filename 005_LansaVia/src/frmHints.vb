' Hints form whose Close button only hides the window instead of closing it.
Option Strict Off
Option Explicit On
Friend Class frmHints
	Inherits System.Windows.Forms.Form
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' Hiding leaves the form undisposed, so the same instance can be shown again.
        Me.Hide()
    End Sub
End Class

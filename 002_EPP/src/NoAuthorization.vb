Option Strict Off
Option Explicit On
''' <summary>
''' Shown at start when the release key file key.epp is missing; LoginForm closes after it.
''' </summary>
Friend Class NoAuthorization
	Inherits System.Windows.Forms.Form

	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		Me.Close()
	End Sub
End Class

Option Strict Off
Option Explicit On
' The backdrop window shown behind the main form, with the supplier's logo and licence line.
Friend Class Background
	Inherits System.Windows.Forms.Form
	
	Public Sub Background_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = ProgramTitle
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
	End Sub
End Class

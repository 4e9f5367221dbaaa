Option Strict Off
Option Explicit On
''' <summary>
''' Shows report.html, which TReport and SendLongOutput write to the program folder, when the user's
''' Display_Options do not ask for the browser.
''' </summary>
Friend Class Form2
	Inherits System.Windows.Forms.Form

	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		WebBrowser1.Navigate(New Uri(ProgramPath & "\report.html"))
	End Sub
End Class

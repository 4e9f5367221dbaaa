Option Strict Off
Option Explicit On
' The About box: the program's title and version.
Friend Class frmAbout
	Inherits System.Windows.Forms.Form
	
	Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = "About " & ProgramTitle
		lblTitle.Text = ProgramTitle
		lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class

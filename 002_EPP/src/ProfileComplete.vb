Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class ProfileComplete
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Hide()
		MainForm.Candidate.Items.Clear()
		MainForm.Command2.Enabled = False
		MainForm.Command3.Enabled = False
		QuestionaireMainScreen.Close()


		' When resLogin is set, the application ends here instead of returning to the start
		' screen.
		If resLogin = True Then
			End
		End If
		
		MainStartup()
	End Sub
	
	
	Private Sub ProfileComplete_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The button caption matches what the click handler does for the same resLogin value.
		If resLogin = True Then
			Command1.Text = "E&xit"
		Else
			Command1.Text = "Back to &Main Screen"
		End If
	End Sub
	
	''' <summary>
	''' Closing this form ends the whole application.
	''' </summary>
	Private Sub ProfileComplete_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		End
	End Sub
End Class

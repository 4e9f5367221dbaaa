''' <summary>
''' Form whose only button closes it, hides MainForm, then runs Questionset_Main.
''' </summary>
Friend Class Instructions
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
		MainForm.Hide()
		
		Call Questionset_Main()
		
	End Sub
	
	
End Class

' Recenters the three instruction labels and the start button horizontally whenever the form
' activates; clicking start hides the form rather than closing it.
Option Strict Off
Option Explicit On
Friend Class frmInstructions
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
		
		Me.Hide()
		
	End Sub
	
	Private Sub frmInstructions_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		Dim intSpacing As Short
		Dim i As Short
		
		'Center label boxes on screen
		intSpacing = lblInstructions.Item(0).Width
		' Labels 1 and 2 reuse label 0's width, so all three get the same left edge.
		For i = 0 To 2
			lblInstructions.Item(i).Left = (Me.Width - intSpacing) / 2
		Next i 
		
		'center cmdStart button
		cmdStart.Left = (Me.Width - cmdStart.Width) / 2
		
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
End Class

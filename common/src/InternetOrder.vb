Option Strict Off
Option Explicit On
' Ordering profile credits by Internet: shows the key code to quote with the order; the release
' code that comes back is entered in the key window.
Friend Class InternetOrder
	Inherits System.Windows.Forms.Form
	
	Private Sub InternetOrder_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		txtKey.Text = FullCode
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
End Class

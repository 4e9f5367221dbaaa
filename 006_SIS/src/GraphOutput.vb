' Shows graphs and offers black-and-white display, printing and closing. Each Paint event of the
' Graphs control calls ImpressAnalysis.SendGraphs. The black-and-white button calls
' ImpressAnalysis.sendgraphsbw2, shows Graphs, and sets a dark blue form background with white
' label text. PrintGraph_Click hides both buttons, prints the client area through PrintForm1, then
' shows them again.
Option Strict Off
Option Explicit On
Friend Class GraphOutput
	Inherits System.Windows.Forms.Form
	
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Me.Close()
	End Sub
	
	Private Sub PrintBW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintBW.Click
		
		ImpressAnalysis.sendgraphsbw2()
		Graphs.Visible = True
		
		BackColor = System.Drawing.ColorTranslator.FromOle(&H800000)
		Label1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		CSLabel1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		CSLabel2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		A1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		A2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		D1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		D2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		E1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		E2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		F1.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		F2.ForeColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
		
		
	End Sub
	
	Sub PrintGraph_Click()
		
		' Hidden first so the buttons are not captured in the printed client area; every exit path
		' restores them.
		PrintBW.Visible = False
		CloseButton.Visible = False
		
		On Error GoTo L1
		PrintForm1.DocumentName = "SIS"
		PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
		' Lets pending window messages be processed before the buttons reappear.
		System.Windows.Forms.Application.DoEvents()
		System.Windows.Forms.Application.DoEvents()
		System.Windows.Forms.Application.DoEvents()
		PrintBW.Visible = True
		CloseButton.Visible = True
		Exit Sub
		On Error GoTo 0
		PrintBW.Visible = True
		CloseButton.Visible = True
		Exit Sub
' Reached when naming or printing the document raises an error; trapping is reset before the
' message is shown.
L1: 
		On Error GoTo 0
		Dim sMsg As String = "The form can't be printed."
		MsgBox(sMsg)
		PrintBW.Visible = True
		CloseButton.Visible = True
		'Resume Next
	End Sub
	
	Private Sub Graphs_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Graphs.Paint
		' Runs on every repaint, so the drawing is redone whenever Graphs is invalidated.
		ImpressAnalysis.SendGraphs()
	End Sub
End Class

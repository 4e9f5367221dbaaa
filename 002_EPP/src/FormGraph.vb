' Hosts a browser control that stays inset inside the form, prints through the browser's own print
' dialog, and saves by copying graph.html from ProgramPath to a file the user picks.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class FormGraph
	Inherits System.Windows.Forms.Form
	
	Dim pgPath, temp1 As Object
	Dim temp2 As String
	Dim checkPrint As Integer
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Me.Close()
	End Sub
	
	Private Sub FormGraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Out.SelectionFont = New System.Drawing.Font("Arial", 12)

        Dim temp3 As Integer
		temp3 = 8640
		PrintDocument1.DocumentName = "EPP"
	End Sub
	
	Private Sub FormGraph_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Sizes are worked in twips: the control starts 100 across and 600 down, and the width
		' loses 200 and the height 700, leaving a 100-twip margin on the right and bottom.
		WebBrowser1.SetBounds(VB6.TwipsToPixelsX(100), VB6.TwipsToPixelsY(600), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 200), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 700))
	End Sub
	
	Private Sub FormGraph_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	End Sub
	
	Private Sub PrintButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintButton.Click
		' Printing goes through the browser control's dialog rather than through PrintDocument1.
		WebBrowser1.ShowPrintDialog()
	End Sub
	
	Private Sub SaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveButton.Click
		SaveFileDialog1.InitialDirectory = ProgramPath
		SaveFileDialog1.FileName = "*.html"
		SaveFileDialog1.Filter = "HTML File (*.html)|*.html"
		' The source is always graph.html under ProgramPath, whichever file the user chooses as
		' the destination.
		Dim SourcePath As String = ProgramPath & "\graph.html"
		If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
			Dim DestinationPath As String = SaveFileDialog1.FileName
			' If graph.html does not exist, FileCopy raises an exception that propagates out of
			' this handler.
			FileCopy(SourcePath, DestinationPath)
		End If
		SaveFileDialog1.InitialDirectory = ProgramPath
	End Sub
End Class

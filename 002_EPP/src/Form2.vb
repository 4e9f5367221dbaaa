' Displays output in a WebBrowser that is kept sized to the form below a top strip of buttons,
' prints it through the browser's own print dialog, and can copy a fixed testoutput.html from
' ProgramPath to a file the user picks.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility


Partial Friend Class Form2
	Inherits System.Windows.Forms.Form

    Dim pgPath, temp1 As Object
    Dim temp2 As String
	Dim checkPrint As Integer

	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Me.Close()
	End Sub

	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' The font applies at the current insertion point, so text added next to out uses Arial
		' 12.
		out.SelectionFont = New Font("Arial", 12) 
		Dim x As Integer
		x = 60 * 24 * 6
		PrintDocument1.DocumentName = "EPP"

		
	End Sub

	Private Sub Form2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Margins are worked in twips: 100 on each side, 600 at the top and 100 at the bottom,
		' hence the 200 and 700 subtracted. At 96 DPI, 600 twips is 40 pixels.
		WebBrowser1.SetBounds(VB6.TwipsToPixelsX(100), VB6.TwipsToPixelsY(600), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(CDbl(Me.ClientRectangle.Width)) - 200), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(CDbl(Me.ClientRectangle.Height)) - 700))
	End Sub

	Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	End Sub

	Private Sub PrintButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintButton.Click
		' Printing goes through the browser, so the rendered page is printed.
		WebBrowser1.ShowPrintDialog()
	End Sub

	' for Testing only
	Private Sub SaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveButton.Click
		' set directory to the program path
		SaveFileDialog1.InitialDirectory = ProgramPath

		' first display any file that begins with *
		SaveFileDialog1.FileName = "*.html"

		' next let us filter some file extensions
		SaveFileDialog1.Filter = "HTML File (*.html)|*.html"

		Dim FromFileName, ToFileName As String
		FromFileName = ProgramPath & "\testoutput.html"

		' If the dialog is cancelled, nothing is copied.
		If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			ToFileName = SaveFileDialog1.FileName
			' The source is always testoutput.html, whatever the browser shows.
			FileCopy(FromFileName, ToFileName)
		End If

		SaveFileDialog1.InitialDirectory = ProgramPath
	End Sub
End Class

Imports System.Drawing.Printing
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Form2
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Character index in Out where the next printed page starts.
	''' </summary>
	Dim checkPrint As Integer
	
	''' <summary>
	''' FormClosed clears the same fields, so closing from the title bar gives the same result.
	''' </summary>
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Label1.Text = ""
		Label2.Text = ""
		Picture1.Image = Nothing
		Picture2.Image = Nothing
		Me.Close()
	End Sub
	
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim pp As Integer
		'The following adjust the text in the RichTextBox. Change as needed.
		Out.SelectionFont = New Font("Arial", 12)
        
		'This sets the initial width of the form, which raises the Resize event
		'to keep everything in its proper relative position.
		pp = 8640
		' 8840 twips is about 589 pixels at 96 DPI (15 twips per pixel); Resize then lays out the
		' controls from this width.
		Me.Width = VB6.TwipsToPixelsX(pp + 200)
		PrintDocument1.DocumentName = "SIS"
	End Sub

    ''' <summary>
    ''' Out ends 2200 twips before the right edge and the pictures start 2000 twips before it,
    ''' leaving a 200-twip gap; Out's height leaves 100 twips below it.
    ''' </summary>
    Private Sub Form2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        'syncronize real estate of control with the window size
        Out.SetBounds(VB6.TwipsToPixelsX(100), VB6.TwipsToPixelsY(600), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 2200), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 700))
        Picture1.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 2000), VB6.TwipsToPixelsY(600), VB6.TwipsToPixelsX(1932), VB6.TwipsToPixelsY(2016))
        Picture2.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 2000), VB6.TwipsToPixelsY(4000), VB6.TwipsToPixelsX(1932), VB6.TwipsToPixelsY(2016))
        ' Top 2700 sits just below Picture1, which spans 600 to 2616 twips.
        Label1.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 2000), VB6.TwipsToPixelsY(2700), VB6.TwipsToPixelsX(2496), VB6.TwipsToPixelsY(350))
        ' Top 6100 sits just below Picture2, which spans 4000 to 6016 twips.
        Label2.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 2000), VB6.TwipsToPixelsY(6100), VB6.TwipsToPixelsX(2496), VB6.TwipsToPixelsY(350))
    End Sub

	Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Label1.Text = ""
		Label2.Text = ""
		Picture1.Image = Nothing
		Picture2.Image = Nothing
		Exit Sub
	End Sub
	
	' The next two subs control printing of the RichTextBox contents,
	' which may span several pages.
	
	' checkPrint will keep track of our printing progress.
	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		
		' Start the document printing at the beginning.
		checkPrint = 0
		
	End Sub
	
	' PrintPage fires for each page as the printer starts each new page.
	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		
		' Call custom routine which does the actual printing of a range
		' to a Graphics object.
		checkPrint = Out.Print(checkPrint, Out.TextLength, e)
		
		' Check for more pages
		If checkPrint < Out.TextLength Then
			
			' More pages to print
			e.HasMorePages = True
		Else
			
			' End of print job
			e.HasMorePages = False
		End If
		
	End Sub
	
	' Bring up the print dialog
	Private Sub PrintButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintButton.Click
		
		' Print to the currently selected printer.
		If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
			' Print raises BeginPrint, which resets checkPrint, then PrintPage once per page.
			PrintDocument1.Print()
		End If
		
	End Sub
	Private Sub SaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveButton.Click
		Dim result As DialogResult

		SaveFileDialog1.InitialDirectory = impressMain.ProgramPath

		' Reset each time so the dialog opens on the pattern rather than the last saved name.
		SaveFileDialog1.FileName = "*.rtf"
		SaveFileDialog1.Filter = "Rich Text Files (*.rtf)|*.rtf"
		result = SaveFileDialog1.ShowDialog()

		If result = Windows.Forms.DialogResult.OK Then
            ' Given only a path, RichTextBox.SaveFile writes RTF format.
            Out.SaveFile(SaveFileDialog1.FileName)
        End If
		SaveFileDialog1.InitialDirectory = impressMain.ProgramPath


	End Sub
End Class

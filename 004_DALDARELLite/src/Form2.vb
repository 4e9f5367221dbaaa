' Shows the report.html file from the program folder in an embedded browser and lets the user
' print it or save a copy. The load handler opens the report, and the resize handler keeps the
' browser filling the form below a top strip. Saving copies the file on disk, not the page the
' browser shows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form2
	Inherits System.Windows.Forms.Form

    Dim pgPath As Object
    Dim temp1 As Object
    Dim temp2 As String
    Dim checkPrint As Integer

	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Me.Close()
	End Sub


    Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim fontSize As Integer
        ' report.html must already exist in ProgramPath, because the form reads it from disk each
        ' time it loads.
        WebBrowser1.Navigate(New Uri(DALDARELMain.ProgramPath & "\report.html"))
        Out.SelectionFont = New Font("Arial", 12.0!)
        fontSize = 8640
        PrintDocument1.DocumentName = "DALDAREL Lite"
    End Sub

    Private Sub Form2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' For a 9000-twip-wide client, the width is 8800, leaving 100 twips on each side; the
        ' height loses 700 twips, which is the 600-twip top strip plus a 100-twip bottom margin.
        WebBrowser1.SetBounds(VB6.TwipsToPixelsX(100), VB6.TwipsToPixelsY(600), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - 200), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 700)) 'left, top, width, height
    End Sub

    Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub PrintButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintButton.Click
        ' Printing goes through the browser's own dialog, so PrintDocument1 is not used here.
        WebBrowser1.ShowPrintDialog()
    End Sub

    Private Sub SaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveButton.Click
        SaveFileDialog1.InitialDirectory = DALDARELMain.ProgramPath
        SaveFileDialog1.FileName = "*.html"
        SaveFileDialog1.Filter = "HTML File (*.html)|*.html"
        Dim rpt As String = DALDARELMain.ProgramPath + "\report.html"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim NewFileName As String = SaveFileDialog1.FileName
            ' If the dialog is cancelled, nothing is copied.
            FileCopy(rpt, NewFileName)
        End If
        SaveFileDialog1.InitialDirectory = DALDARELMain.ProgramPath
    End Sub
End Class

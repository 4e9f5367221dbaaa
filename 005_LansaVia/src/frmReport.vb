Option Strict Off
Option Explicit On
''' <summary>
''' The report window: shows the personal report PReport writes to TmpDir and TmpRpt. Save and Print
''' Analysis reach rtbReport through the active MDI child.
''' </summary>
Friend Class frmReport
	Inherits System.Windows.Forms.Form

	Private Sub frmReport_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' The Tag holds this window's report slot, as frmGraph's does for graphs.
		iRFocus = Val(Me.Tag)
	End Sub

	Private Sub frmReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim S As String
		' The writer marks bold, paragraph, tab and line with tags, so "\green0<b>lue0" and "<p>d\plain"
		' read as RTF once <b> is \b and <p> is \par; the HTML font sizes 2 and 3 are 10 and 12 pt.
		S = System.IO.File.ReadAllText(modFileIO.AddSlash(modFileIO.TmpDir) & TmpRpt)
		S = Replace(S, "</b>", "\b0 ")
		S = Replace(S, "<b>", "\b")
		S = Replace(S, "<p>", "\par")
		S = Replace(S, "<t>", "\tab ")
		S = Replace(S, "<br/>", "\line ")
		S = Replace(S, "<font size ='2'>", "\fs20 ")
		S = Replace(S, "<font size ='3'>", "\fs24 ")
		S = Replace(S, "<font size = '3' >", "\fs24 ")
		S = Replace(Replace(S, "</font>", ""), "</font >", "")
		rtbReport.Rtf = S
	End Sub

	Private Sub frmReport_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		iRUsed(CInt(Val(Me.Tag))) = 0
		iRUnSaved(CInt(Val(Me.Tag))) = 0
	End Sub
End Class

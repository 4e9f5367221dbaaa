' Shows a graph in a child window whose layout depends on the global registration record: when
' RegAlloc is -1, two banner labels sit above the graph and take space from it. The form's Tag
' holds a slot number that indexes the shared arrays iGUsed and iGUnSaved and is copied to iGFocus
' on activation. On closing, the user is asked to save if that slot is flagged unsaved, and once
' the form has closed the slot's flags are cleared.
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmGraph
	Inherits System.Windows.Forms.Form
	
	Private Sub frmGraph_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Val reads the Tag as a number, and a Tag that is not numeric gives 0.
        iGFocus = Val(Me.Tag)
    End Sub

    Private Sub frmGraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Width = ClientRectangle.Width
        With gSuperRec
            If .RegAlloc = -1 Then
                ' The graph starts two label heights down to leave room for both banners; a
                ' 20-pixel label puts it at 40 pixels.
                Graph1.Top = TwipsToPixelsY(PixelsToTwipsY(lblUnRegistered(0).Height) * 2)
                lblUnRegistered(0).Visible = True
                lblUnRegistered(1).Visible = True
                Graph1.Height = TwipsToPixelsY(PixelsToTwipsY(ClientRectangle.Height) - (PixelsToTwipsY(lblUnRegistered(0).Height) * 2))
            Else
                Graph1.Top = 0
                lblUnRegistered(0).Visible = False
                lblUnRegistered(1).Visible = False
            End If
        End With
    End Sub

    Private Sub frmGraph_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim response As Short
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If iGUnSaved(CInt(Val(Me.Tag))) Then
            response = MsgBox(Text & " Not Saved" & vbLf & vbLf & "Save File?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "Unsaved Data")
            Select Case response
                Case vbYes
                    ' Cancel keeps its incoming value after the save, so the close goes ahead.
                    Call mdiDALDAREL.mnuSaveAnalysis_Click(Nothing, New System.EventArgs())
                Case vbCancel
                    ' A cancelled close leaves the slot flags untouched, since FormClosed does not
                    ' run.
                    Cancel = True
                Case vbNo
                    Cancel = False
            End Select
        End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmGraph_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Panel1.Top = 0
        Panel1.Left = 0
        Panel1.Width = Me.Width
        Panel1.Height = Me.Height
        Graph1.Width = Me.ClientRectangle.Width
        With gSuperRec
            If .RegAlloc = -1 Then
                ' Repeats the Load layout on every resize, reaching the first label through its
                ' backing field.
                Graph1.Top = TwipsToPixelsY(PixelsToTwipsY(_lblUnRegistered_0.Height) * 2)
                Graph1.Height = TwipsToPixelsY(PixelsToTwipsY(ClientRectangle.Height) - (PixelsToTwipsY(_lblUnRegistered_0.Height) * 2))
            Else
                Graph1.Top = 0
                Graph1.Height = ClientRectangle.Height
            End If
        End With
    End Sub

    Private Sub frmGraph_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Zeroing frees the slot and drops its unsaved flag.
        iGUsed(CInt(Val(Me.Tag))) = 0
        iGUnSaved(CInt(Val(Me.Tag))) = 0
    End Sub
End Class

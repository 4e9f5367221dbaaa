' Shows one 2D plot window whose numeric Tag is its slot in the shared iPUsed and iPUnSaved
' arrays. Check boxes switch four groups of five line shapes on or off, then clrLines and drwLines
' redraw unless the Plotting flag shows a plot is under way. Load and Resize put the plot below
' two warning labels when gSuperRec.RegAlloc is -1, and at the top otherwise. Closing offers to
' save unsaved data, and once the form is closed its slot flags are reset.
Option Strict Off
Option Explicit On
Friend Class frm2DPlot
	Inherits System.Windows.Forms.Form
	
	Protected Sub DisposeShapeContainer(ByVal AShapeContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer)

		Dim X As Microsoft.VisualBasic.PowerPacks.Shape
		Dim LShapes As List(Of Microsoft.VisualBasic.PowerPacks.Shape)

		If (AShapeContainer IsNot Nothing) Then
			If (AShapeContainer.Shapes IsNot Nothing) Then
				' The shapes are copied first because Clear empties the collection, and the copy
				' keeps the references needed to dispose each shape afterwards.
				LShapes = New List(Of Microsoft.VisualBasic.PowerPacks.Shape)
				For Each X In AShapeContainer.Shapes
					LShapes.Add(X)
				Next
				AShapeContainer.Shapes.Clear()
				AShapeContainer.Shapes.Dispose()

				For Each X In LShapes
					X.Dispose()
				Next

			End If

			' This runs even when Shapes is Nothing, so a non-null container is always disposed.
			AShapeContainer.Dispose()
		End If
	End Sub
	
	Private Sub chkShowLine_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShowLine.CheckStateChanged
		' Indexes 0 to 3 pick linP, linHi, linLo or linAv; any other index changes no visibility
		' and only leads to the redraw.
		Dim Index As Short = chkShowLine.GetIndex(eventSender)
		
		Dim CI As Short
		' Each group holds five shapes, indexes 0 to 4, and all five get the same visibility.
		For CI = 0 To 4
			Select Case Index
				Case 0
					If chkShowLine(0).CheckState = System.Windows.Forms.CheckState.Checked Then
						linP(CI).Visible = True
					Else
						linP(CI).Visible = False
					End If
				Case 1
					If chkShowLine(1).CheckState = System.Windows.Forms.CheckState.Checked Then
						linHi(CI).Visible = True
					Else
						linHi(CI).Visible = False
					End If
				Case 2
					If chkShowLine(2).CheckState = System.Windows.Forms.CheckState.Checked Then
						linLo(CI).Visible = True
					Else
						linLo(CI).Visible = False
					End If
				Case 3
					If chkShowLine(3).CheckState = System.Windows.Forms.CheckState.Checked Then
						linAv(CI).Visible = True
					Else
						linAv(CI).Visible = False
					End If
			End Select
		Next CI
		' Pending events run first; if a plot is then in progress, the method returns without
		' clearing or redrawing.
		System.Windows.Forms.Application.DoEvents()
		If Plotting = True Then Exit Sub
		Call clrLines()
		Call drwLines()
	End Sub
	
	Private Sub frm2DPlot_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
	End Sub
	
	Private Sub frm2DPlot_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The form takes the plot's width.
		Me.Width = pic2DPlot.Width
		' RegAlloc of -1 shows both warning labels and moves the plot below the second, e.g. to the
		' designer's 23 + 18 = 41.
		If gSuperRec.RegAlloc = -1 Then
			pic2DPlot.Top = lblUnRegistered(0).Bottom
			picH.Top = lblUnRegistered(0).Bottom
			lblUnRegistered(0).Visible = True
			lblUnRegistered(1).Visible = True
			'end of picturebox offset
			Me.Height = pic2DPlot.Height + lblUnRegistered(0).Height * 2
		Else
			pic2DPlot.Top = 0
			picH.Top = 0
			lblUnRegistered(0).Visible = False
			lblUnRegistered(1).Visible = False
			Me.Height = pic2DPlot.Height
		End If

	End Sub
	
	Private Sub frm2DPlot_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Dim Result As Short
		If iPUnSaved(Val(Me.Tag)) = True Then

			' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the Yes/No/Cancel button set, so
			' Result is Yes, No or Cancel.
			Result = MsgBox(Me.Text & " Not Saved" & vbLf & vbLf & "Save File?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Unsaved Data")
			Select Case Result
				Case MsgBoxResult.Yes : mdiDALDAREL.mnuSaveAnalysis_Click(Nothing, New System.EventArgs())
				Case MsgBoxResult.No : Cancel = False
				Case MsgBoxResult.Cancel : Cancel = True
			End Select
		End If
		' After Yes the save runs and Cancel keeps its incoming value, which is written back here.
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub frm2DPlot_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' The panel is stretched over the whole form on every resize.
		Panel1.Top = 0
		Panel1.Left = 0
		Panel1.Width = Me.Width
		Panel1.Height = Me.Height
		pic2DPlot.Width = Me.ClientRectangle.Width
		
		If gSuperRec.RegAlloc = -1 Then
			pic2DPlot.Top = lblUnRegistered(0).Bottom
			picH.Top = lblUnRegistered(0).Bottom
			lblUnRegistered(0).Visible = True
			lblUnRegistered(1).Visible = True
			' With the labels shown, the plot is two label heights taller than the client area,
			' matching the extra height Load gives the form.
			pic2DPlot.Height = Me.ClientRectangle.Height + lblUnRegistered(0).Height * 2
		Else
			pic2DPlot.Top = 0
			picH.Top = 0
			lblUnRegistered(0).Visible = False
			lblUnRegistered(1).Visible = False
			pic2DPlot.Height = Me.ClientRectangle.Height
		End If
	End Sub
	
	Private Sub frm2DPlot_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Val turns the Tag into the slot number, e.g. "3" gives 3, and both flags for that slot
		' are cleared.
		iPUsed(Val(Me.Tag)) = False
		iPUnSaved(Val(Me.Tag)) = False
	End Sub
End Class

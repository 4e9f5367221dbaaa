' A settings dialog that edits the global user record gUserRec while the user works, with no
' separate working copy. When the form becomes visible it snapshots four fields of gUserRec. The
' option and check box handlers then write each change straight into gUserRec. Cancel writes the
' snapshot back and resets the controls, while OK calls SaveUserRec. Both buttons only hide the
' form, so the same instance and its fields are reused the next time it is shown.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmUserSettings
	Inherits System.Windows.Forms.Form
	
	Dim CompProfileName As String
	Dim CompWithName As String
	Dim PManBackChange As Short
	
	Dim SelPerson As Short
	Dim SelUNorm As Short
	Dim SelTeam As Short
	Dim SelFNorm As Short
	
	''' <summary>
	''' These hold the values gUserRec had when the form was last shown, and are the only way Cancel
	''' can undo changes already written by the control handlers.
	''' </summary>
	Dim OrigQReviewTp As Short
	Dim OrigQShuffle As Short
	Dim OrigShowInstructions As Short
	Dim OrigLanguage As Short
	
	Const clQuestionnaire As Short = 1
	Const clLanguage As Short = 2
	
	''' <summary>
	''' Positions in the cmdUserSettings button array: position 1 is Cancel and position 0 is OK.
	''' </summary>
	Const clCancel As Short = 1
	Const clOk As Short = 0

	'UPGRADE_WARNING: Event chkShowInstructions.CheckStateChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub chkShowInstructions_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShowInstructions.CheckStateChanged
		
		'First, analyse the Value and setup corresponding
		Select Case chkShowInstructions.CheckState
			' A checked box stores -1 and an unchecked box stores 0; the indeterminate state
			' matches neither case and leaves the field as it was.
			Case System.Windows.Forms.CheckState.Checked
				gUserRec.ShowInstructions = -1
			Case System.Windows.Forms.CheckState.Unchecked
				gUserRec.ShowInstructions = 0
		End Select
		
	End Sub
	
	
	'UPGRADE_WARNING: Event chkShuffle.CheckStateChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub chkShuffle_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShuffle.CheckStateChanged
		Select Case chkShuffle.CheckState
			Case System.Windows.Forms.CheckState.Checked
				gUserRec.QShuffle = -1
			Case System.Windows.Forms.CheckState.Unchecked
				gUserRec.QShuffle = 0
		End Select
		
	End Sub
	
	
	
	Private Sub cmdUserSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUserSettings.Click
		' GetIndex turns the clicked button into its array position, which the Select compares
		' with clCancel and clOk.
		Dim Index As Short = cmdUserSettings.GetIndex(eventSender)

		Select Case Index
			Case clCancel
				' gUserRec is restored before the controls are reset, so the change handlers those
				' resets fire write back the restored values.
				gUserRec.QReviewTp = OrigQReviewTp
				gUserRec.QShuffle = OrigQShuffle
				gUserRec.ShowInstructions = OrigShowInstructions
				gUserRec.Language = OrigLanguage
				' The boxes show the kept settings again, for the next showing.
				optReview(gUserRec.QReviewTp).Checked = True
				chkShuffle.Checked = (gUserRec.QShuffle <> 0)
				chkShowInstructions.Checked = (gUserRec.ShowInstructions <> 0)
				optLanguage(gUserRec.Language).Checked = True
				
			Case clOk
				' No copying is needed here, because gUserRec already holds every edit made in the
				' dialog.
				SaveUserRec()
		End Select
		' The form is hidden rather than closed, so the next showing fires VisibleChanged again
		' and takes a fresh snapshot.
		Me.Hide()
		
	End Sub
	
	
	Private Sub frmUserSettings_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		' Hiding the form also raises this event, so the snapshot is taken only on the transition
		' to visible.
		If Me.Visible Then
			OrigQReviewTp = gUserRec.QReviewTp
			OrigQShuffle = gUserRec.QShuffle
			OrigShowInstructions = gUserRec.ShowInstructions
			OrigLanguage = gUserRec.Language
		End If
	End Sub
	
	
	Private Sub frmUserSettings_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Each time the form is activated, the first tab is selected again.
		tbsUserSettings.Tabs.ControlDefault(CShort(1)).Selected = True
		
	End Sub
	
	
	Private Sub optLanguage_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLanguage.CheckedChanged
		
		' This event fires both for the button that loses its check and for the one that gains it,
		' and only the newly checked one writes. For example, checking optLanguage(2) sets
		' Language to 2.
		If eventSender.Checked Then
			Dim Index As Short = optLanguage.GetIndex(eventSender)
			'language change
			gUserRec.Language = Index
		End If
		
	End Sub
	
	
	Private Sub optReview_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReview.CheckedChanged
		
		If eventSender.Checked Then
			Dim Index As Short = optReview.GetIndex(eventSender)
			' The review type is stored as the array position of the checked option button.
			gUserRec.QReviewTp = Index
		End If
		
	End Sub
	
	Private Sub tbsUserSettings_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbsUserSettings.ClickEvent
		
		Dim A1 As String
		Dim A2 As String
		Dim D1 As dao.TableDef
		Dim Tb As Short
		'UPGRADE_WARNING: Couldn't resolve default property of object sTb. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Dim sTb As ComctlLib.Panel
		
		With Me
			'UPGRADE_WARNING: Couldn't resolve default property of object .tbsUserSettings.SelectedItem.Index. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Tb = .tbsUserSettings.SelectedItem.Index
			' Tab indices start at 1 but the panel array starts at 0, so tab 2 brings
			' picUserSettings(1) to the front.
			picUserSettings(Tb - 1).BringToFront()
			
			'direct activation of the selected field
			Select Case Tb - 1
				
				Case 0 'Rev-Shuff-Int
					optReview(gUserRec.QReviewTp).Checked = True
					' Any nonzero value counts as true here, so the box is checked for -1 and for
					' any other nonzero value.
					If gUserRec.QShuffle Then
						chkShuffle.Checked = True
					Else
						chkShuffle.Checked = False
					End If
					If gUserRec.ShowInstructions Then
						chkShowInstructions.Checked = True
					Else
						chkShowInstructions.Checked = False
					End If
					
				Case 1 'Language
					' The option button whose array position equals the stored language code is
					' checked.
					optLanguage(gUserRec.Language).Checked = True
					
			End Select
		End With
		
	End Sub
	
	'UPGRADE_WARNING: Event frmUserSettings.Resize may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub frmUserSettings_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		' Every resize forces the form back to 355 by 286, which keeps it at a fixed size.
		Me.Size = New System.Drawing.Size(355, 286)
	End Sub
End Class

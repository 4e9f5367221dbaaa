' Collects a person's names, sex, age, category and four scores, and enables the OK button from
' per-field flags according to the mode held in PAction. Change handlers set a flag and call
' SetOkStatus, while Leave handlers tidy names and clamp scores. OK in mode 0 copies the fields
' into NewPro, hides the form, and runs frmInstructions (when the user record asks for it) and
' then frmQ as dialogs. Cancel in mode 0 resets via infmNewProfile. ProfileDetailsActive follows
' activation and closing.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmProfileDetails
	Inherits System.Windows.Forms.Form
	' The field flags SexOK ... INormOK are modQ's, which infmNewProfile resets for each new profile.
	Const clCancel As Short = 1
	
	''' <summary>
	''' Mode 0 needs the four identity flags, mode 2 always enables OK, and mode 3 also needs the
	''' four score flags and INormOK. Any other PAction value leaves the button unchanged.
	''' </summary>
	Public Sub SetOkStatus()
		Select Case PAction
			Case 0
				cmdResponse(0).Enabled = CBool(firstNameOK And LastNameOK And SexOK And AgeOK)
			Case 2
				cmdResponse(0).Enabled = True
			Case 3
				cmdResponse(0).Enabled = CBool(firstNameOK And LastNameOK And SexOK And AgeOK And ActScoreOK And PraScoreOK And RefScoreOK And TheScoreOK And INormOK)
		End Select
	End Sub
	
	Private Sub cmdResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResponse.Click
		' Index 0 is OK and index clCancel (1) is Cancel.
		Dim Index As Short = cmdResponse.GetIndex(eventSender)
        Dim pnl As ComctlLib.Panel = sbrIconNorm.Panels.ControlDefault(2) 'Current Panel.
		Select Case Index
			Case 0
				Select Case PAction
					Case 0
						NewPro.PFirstName = ValidateName(txtFirstName.Text)
						NewPro.PLastName = ValidateName(txtLastName.Text)
						' CShort(True) is -1, so a checked optSex(1) stores -1 and otherwise 0.
						NewPro.PMale = CShort(optSex(1).Checked)
						' Val reads only a leading number from the formatted text and gives 0 when
						' there is none.
						NewPro.PAge = Val(VB6.Format(txtAge.Text, "##"))
						NewPro.PCategory = ValidateName(cmbCategory.Text)
						' Execution resumes after ShowDialog only once frmQ has closed, so this
						' form stays hidden throughout the instructions and questionnaire.
						Me.Hide()
                        If gUserRec.ShowInstructions <> 0 Then
                            frmInstructions.ShowDialog()
                        End If
                        frmQ.ShowDialog()
					Case 2
						cmdResponse(0).Enabled = False
						Me.Hide()
					Case 3
						Beep()
						Debug.Print(Err.Description)
				End Select
			Case clCancel
				Select Case PAction
					Case 0
						' Disabling OK here means the form is not shown again with OK already
						' enabled.
						Call infmNewProfile()
						cmdResponse(0).Enabled = False
						Me.Hide()
					Case 2
					Case 3
				End Select
		End Select
	End Sub
	
	Private Sub frmProfileDetails_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Hide does not raise FormClosed, so the flag stays True while the form is merely hidden.
		ProfileDetailsActive = True
		Call updtRem()
	End Sub
	
	Private Sub frmProfileDetails_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		ProfileDetailsActive = False
	End Sub
	
	Private Sub optSex_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSex.CheckedChanged
		' CheckedChanged also fires for the option being cleared. Only the newly checked one sets
		' SexOK, which nothing in this form sets back to False.
		If eventSender.Checked Then
			Dim Index As Short = optSex.GetIndex(eventSender)
			SexOK = True
			Call SetOkStatus()
		End If
	End Sub
	
	Private Sub tbsPDetails_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbsPDetails.ClickEvent
		' Tab indices start at 1 while picPDetails starts at 0, so tab 1 brings picPDetails(0) to
		' the front.
		picPDetails(tbsPDetails.SelectedItem.Index - 1).BringToFront()
	End Sub
	
	Private Sub tbsPDetails_DragOver(ByRef Source As System.Windows.Forms.Control, ByRef X As Single, ByRef Y As Single, ByRef State As Short)
		
	End Sub

	
	Private Sub txtAge_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAge.TextChanged
		' Any non-empty text counts, digits or not.
		AgeOK = (txtAge.Text <> "")
		Call SetOkStatus()
	End Sub
	
	Private Sub txtFirstName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFirstName.TextChanged
		' Each flag follows whether its field holds text, so clearing the field disables OK again.
		firstNameOK = (txtFirstName.Text <> "")
		Call SetOkStatus()
	End Sub
	
	Private Sub txtFirstName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFirstName.Leave
		Dim ThisName As String
		Dim I As Short
		' Trims the name and turns each inner space into an underscore, so " Ann Marie " becomes
		' "Ann_Marie". Writing Text back raises TextChanged, which refreshes firstNameOK.
		ThisName = Trim(txtFirstName.Text())
		I = InStr(1, ThisName, " ", CompareMethod.Binary)
		Do While I > 0
			Mid(ThisName, I, 1) = "_"
			I = InStr(1, ThisName, " ", CompareMethod.Binary)
		Loop 
		txtFirstName.Text() = ThisName
	End Sub
	
	Private Sub txtLastName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLastName.TextChanged
		LastNameOK = (txtLastName.Text <> "")
		Call SetOkStatus()
	End Sub
	
	Private Sub txtLastName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLastName.Leave
		Dim ThisName As String
		Dim I As Short
		' Same trimming and underscore rule as the first name.
		ThisName = Trim(txtLastName.Text())
		I = InStr(1, ThisName, " ", CompareMethod.Binary)
		Do While I > 0
			Mid(ThisName, I, 1) = "_"
			I = InStr(1, ThisName, " ", CompareMethod.Binary)
		Loop 
		txtLastName.Text() = ThisName
	End Sub
	
	
	Private Sub txtScore_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScore.TextChanged
		Dim Index As Short = txtScore.GetIndex(eventSender)
		Select Case Index
			Case 0
				' Any edit sets the flag, even clearing the box, so a score flag never returns to
				' False here.
				ActScoreOK = True
			Case 1
				PraScoreOK = True
			Case 2
				RefScoreOK = True
			Case 3
				TheScoreOK = True
		End Select
		Call SetOkStatus()
		' Rewriting Text re-enters this handler once. For example, "45" becomes "30", which then
		' passes both checks.
		If Val(txtScore(Index).Text) > 30 Then txtScore(Index).Text = "30"
		If Val(txtScore(Index).Text) < 0 Then txtScore(Index).Text = "0"
	End Sub
	
	Private Sub txtScore_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScore.Leave
		Dim Index As Short = txtScore.GetIndex(eventSender)
		' Repeats the 0 to 30 clamp on exit. "-5" becomes "0", while "12abc" reads as 12 and stays
		' unchanged.
		If Val(txtScore(Index).Text) > 30 Then txtScore(Index).Text = "30"
		If Val(txtScore(Index).Text) < 0 Then txtScore(Index).Text = "0"
	End Sub
End Class

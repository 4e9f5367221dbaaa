''' <summary>
''' Edits one user record held in the shared gsUserRec, in a mode chosen by PAction: 1 creates a
''' user, 2 only views one, and 3 changes an existing user's details and password. Showing the form
''' copies the record's privilege flags and text into the controls and sets which of them can be
''' edited. Leaving a text box writes its value back into gsUserRec, and every edit rechecks that no
''' box is blank before OK is enabled. OK checks the password, copies the checkbox states into
''' gsUserRec and saves it; OK and Cancel both hide the form and clear UserInformationActive.
''' PAction and gsUserRec must be set before the form is shown.
''' </summary>
Friend Class frmUserInformation
	
	Const clCancel As Short = 1
	Const clOk As Short = 0
	
	
	
	Private Sub cmdResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResponse.Click
		Dim Index As Integer = cmdResponse.GetIndex(eventSender)
		
		Select Case Index
			' Modes 1 and 3 save. In mode 2 OK is disabled, so the form is only hidden.
			Case 0 'OK HITTED
				Select Case PAction
					Case 1, 3 'new user, change password
						'make sure new password is the same one in new password and confirm password
						If UCase(Trim(txtUserInformation(3).Text)) <> UCase(Trim(gsUserRec.UPassword)) Then
							MsgBox("'New User Password' Does Not Match the 'Confirm Password' Field", MsgBoxStyle.Exclamation, "Password Not Confirmed")
							Exit Sub
						End If
						' The name check runs only for new users, so that an existing user is not
						' rejected for matching their own name.
						If PAction = 1 Then
							If UserExists(Trim(gsUserRec.UName)) = True Then 'make sure profile name doesn't exist already
								MsgBox("User Name '" & Trim(gsUserRec.UName) & "' Already Exists ", MsgBoxStyle.Exclamation, "Cannot Create New User")
								Exit Sub
							Else
								AddToUserTable(gsUserRec)
								Dim SDirs As String = Trim(gsUserRec.UName)
								Call AddHideTable(SDirs)
							End If
						End If
						
						' Checkbox index maps to flag: 0 PrintEnable, 1 PresentQ, 2 PManEnable, 3
						' AutoEnable. This mapping must match the load code in the VisibleChanged
						' handler.
						If chkPrivileges(0).CheckState = System.Windows.Forms.CheckState.Checked Then
							gsUserRec.PrintEnable = True
						Else
							gsUserRec.PrintEnable = False
						End If
						If chkPrivileges(1).CheckState = System.Windows.Forms.CheckState.Checked Then
							gsUserRec.PresentQ = True
						Else
							gsUserRec.PresentQ = False
						End If
						If chkPrivileges(3).CheckState = System.Windows.Forms.CheckState.Checked Then
							gsUserRec.AutoEnable = True
						Else
							gsUserRec.AutoEnable = False
						End If
						If chkPrivileges(2).CheckState = System.Windows.Forms.CheckState.Checked Then
							gsUserRec.PManEnable = True
						Else
							gsUserRec.PManEnable = False
						End If
						' If the edited user has the same UName as gUserRec, the copy in gUserRec
						' is replaced as well, so it holds the new privileges and password.
						If gsUserRec.UName = gUserRec.UName Then
							gUserRec = gsUserRec
						End If
						Call SaveNewUserRec(gsUserRec)
						Call updtRem()
				End Select
			Case 1 'cancel
				' OK is disabled here, and the handler then falls through to hide the form just as
				' OK does.
				cmdResponse(0).Enabled = False
		End Select
		Me.Hide()
		UserInformationActive = False
		
	End Sub
	
	''' <summary>
	''' The handler runs on VisibleChanged, so it fires on both show and hide. The early exit limits
	''' the reloading to the moment the form becomes visible.
	''' </summary>
	Private Sub frmUserInformation_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		If Not Me.Visible Then Exit Sub
		UserInformationActive = True
		If gsUserRec.PrintEnable = True Then
			chkPrivileges(0).CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkPrivileges(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If gsUserRec.PresentQ = True Then
			chkPrivileges(1).CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkPrivileges(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If gsUserRec.PManEnable = True Then
			chkPrivileges(2).CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkPrivileges(2).CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If gsUserRec.AutoEnable = True Then
			chkPrivileges(3).CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkPrivileges(3).CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		System.Windows.Forms.Application.DoEvents()
		Select Case PAction 'PAction tells which XXActive is true
			Case 2 'ViewUserActive
				cmdResponse(1).Text = "Close"
				cmdResponse(0).Enabled = False
				txtUserInformation(0).Text = Trim(gsUserRec.UFirstName)
				txtUserInformation(1).Text = Trim(gsUserRec.ULastName)
				txtUserInformation(2).Text = Trim(gsUserRec.UName)
				txtUserInformation(3).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(4).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(3).ReadOnly = True
				txtUserInformation(4).ReadOnly = True
				txtUserInformation(0).ReadOnly = True
				txtUserInformation(1).ReadOnly = True
				txtUserInformation(2).ReadOnly = True
				For	Each chkPrivileges_loopItem As System.Windows.Forms.CheckBox In chkPrivileges
					chkPrivileges_loopItem.Enabled = False
				Next 
				
			Case 3 'ChangePWDActive
				cmdResponse(1).Text = "Cancel"
				cmdResponse(0).Visible = True
				cmdResponse(0).Enabled = True
				txtUserInformation(0).Text = Trim(gsUserRec.UFirstName)
				txtUserInformation(1).Text = Trim(gsUserRec.ULastName)
				txtUserInformation(2).Text = Trim(gsUserRec.UName)
				txtUserInformation(3).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(4).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(3).ReadOnly = False
				txtUserInformation(4).ReadOnly = False
				txtUserInformation(0).ReadOnly = False
				txtUserInformation(1).ReadOnly = False
				txtUserInformation(2).ReadOnly = True
				For	Each chkPrivileges_loopItem As System.Windows.Forms.CheckBox In chkPrivileges
					chkPrivileges_loopItem.Enabled = True
				Next 
				
			Case 1 'NewUserActive
				' New-user mode replaces gsUserRec with a default record before the fields are
				' filled. Its name and password appear in the boxes, while the first and last
				' names start empty.
				gsUserRec = getDefUserRec("NewUser")
				cmdResponse(1).Text = "Cancel"
				cmdResponse(0).Visible = True
				cmdResponse(0).Enabled = True
				txtUserInformation(0).Text = ""
				txtUserInformation(1).Text = ""
				txtUserInformation(2).Text = Trim(gsUserRec.UName)
				txtUserInformation(3).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(4).Text = Trim(gsUserRec.UPassword)
				txtUserInformation(3).ReadOnly = False
				txtUserInformation(4).ReadOnly = False
				txtUserInformation(0).ReadOnly = False
				txtUserInformation(1).ReadOnly = False
				txtUserInformation(2).ReadOnly = False
				For	Each chkPrivileges_loopItem As System.Windows.Forms.CheckBox In chkPrivileges
					chkPrivileges_loopItem.Enabled = False
				Next 
				
		End Select
		' Tabs are numbered from 1, so this selects the first tab.
		tbsUserInfo.Tabs(CShort(1)).Selected = True
	End Sub
	
	Private Sub frmUserInformation_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		UserInformationActive = False
	End Sub
	
	Private Sub tbsUserInfo_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbsUserInfo.ClickEvent
		Dim Index As Short
		Index = tbsUserInfo.SelectedItem.Index
		' Panels are numbered from 0, so tab 1 brings picUserInfo(0) to the front.
		picUserInfo(Index - 1).BringToFront()
		updtRem()
	End Sub
	
	Private Sub txtUserInformation_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUserInformation.Leave
		Dim Index As Integer = txtUserInformation.GetIndex(eventSender)
		Dim IT As String
		
		' ChgPwdEnableOK is recomputed from scratch by both this handler and TextChanged. OK is
		' therefore enabled only when all five boxes are non-blank at that moment.
		ChgPwdEnableOK = True
		'check if all fields are filled
		For	Each txtUserInformation_loopItem As System.Windows.Forms.TextBox In txtUserInformation
			' A box that is empty after Trim gives "", which sorts below " ", so any blank box
			' clears the flag.
			If Trim(txtUserInformation_loopItem.Text) < " " Then
				ChgPwdEnableOK = False
				Exit For
			End If
		Next 
		cmdResponse(0).Enabled = ChgPwdEnableOK
		IT = txtUserInformation(Index).Text
		' Box 3 has no case, so its text never reaches gsUserRec. Only box 4 sets UPassword.
		Select Case Index
			Case 0 'first name
				gsUserRec.UFirstName = Trim(IT)
			Case 1 'last name
				gsUserRec.ULastName = Trim(IT)
			Case 2
				gsUserRec.UName = Trim(IT)
			Case 4 'user password
				gsUserRec.UPassword = Trim(IT)
		End Select
		
		
	End Sub
	
	Private Sub txtUserInformation_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUserInformation.TextChanged
		Dim Index As Integer = txtUserInformation.GetIndex(eventSender)
		ChgPwdEnableOK = True
		'check if all fields are filled
		For	Each txtUserInformation_loopItem As System.Windows.Forms.TextBox In txtUserInformation
			If Trim(txtUserInformation_loopItem.Text) < " " Then
				ChgPwdEnableOK = False
				Exit For
			End If
		Next 
		cmdResponse(0).Enabled = ChgPwdEnableOK
	End Sub
End Class

Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmLoginPassword
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Per-textbox flags indexed like txtPassword, set True on a field's first edit and read back
    ''' to enable the OK button; this code never resets them to False.
    ''' </summary>
    Private TextChanged_Renamed(6) As Object
    Dim T As Short
	
	''' <summary>
	''' Button indices in the cmdResponse array: 0 is OK and 1 is Cancel.
	''' </summary>
	Const clCancel As Short = 1
	Const clOk As Short = 0
	
	''' <summary>
	''' Keeps the Activated handler idle until Load has finished setting focus.
	''' </summary>
	Private blnIsFormLoaded As Boolean = False
	
	
	''' <summary>
	''' Marks a user active or inactive. Single quotes in the name are doubled, so AB'C becomes
	''' 'AB''C'. The "True/False" format writes True for any nonzero T (the caller's True is -1) and
	''' False for 0.
	''' </summary>
	Public Sub SetUserActive(ByVal U As String, ByVal T As Short)
		
		Dim StrSQL As String
		StrSQL = "UPDATE [UserTable]" & " SET [Active] = " & VB6.Format(T, "True/False") & " WHERE [UserName] ='" & Replace(U, "'", "''") & "';"
		
		LSSDB.Execute(StrSQL)
	End Sub
	
	
	Private Sub cmdResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResponse.Click
		Dim Index As Short = cmdResponse.GetIndex(eventSender)
		Dim FetchPassword As modUserInformation.UserRecord
		Dim NewPassword As String
		Dim CurrentPassword As String
		Dim S As String
		Dim SS As String
		
		Dim i As Short
		' Finds the first visible panel. If none is visible, i ends at 3 and no inner Case runs.
		For i = 0 To 2
			If picLoginPassword(i).Visible = True Then Exit For
		Next 
		Select Case Index
			Case 0
				Select Case i
					Case 0
						
						' Despite the variable's name, this holds the user name, taken from
						' txtPassword(4), trimmed and upper-cased.
						NewPassword = Trim(UCase(txtPassword(4).Text))
						
						If Not UserExists(NewPassword) Then
							LoginPasswordErr = 1
							GoTo Invalid
						End If
						
						gUserRec = getSelUserRec(NewPassword)
						
						' Case-insensitive, trimmed comparison of the stored password against the
						' password field.
						If UCase(Trim(gUserRec.UPassword)) <> UCase(Trim(txtPassword(0).Text)) Then
							LoginPasswordErr = 2
							GoTo Invalid
						End If
						
						' An inactive user is switched to active on successful login.
						If Not UserActive(NewPassword) Then
							SetUserActive(NewPassword, True)
							gUserRec.UName = NewPassword
						End If
						
						LoginPasswordErr = 0
						
						Dim USR As modUserInformation.UserRecord
						' The registration record is built and saved only after both checks have
						' passed.
						USR = MakeRegUserRec()
						
						Call SaveNewUserRec(USR)
						
					Case 1
						
						' This warning appears on every OK press, before the password is checked.
						MsgBox("The Supervisor Password Must NOT be Shared With Anyone" & Chr(13) & Chr(13) & "It provides the opporrtunity to create and edit Users with options to administer questionnaires, see results etc.")
						If UCase(Trim(gSuperRec.SPassword)) <> UCase(Trim(txtPassword(1).Text)) Then
							LoginPasswordErr = 3
							GoTo Invalid
						End If
					Case 2
						If UCase(Trim(txtPassword(2).Text)) <> UCase(Trim(txtPassword(3).Text)) Then
							LoginPasswordErr = 4
							GoTo Invalid
						End If
						' The new supervisor password is stored trimmed and upper-cased, so later
						' comparisons stay case-insensitive.
						gSuperRec.SPassword = UCase(Trim(txtPassword(2).Text))
				End Select
			Case 1
				Select Case i
					Case 0
						End
					Case 1
						' Cancel on panel 1 goes through Invalid with code 5, which closes the
						' form and leaves LoginPasswordOk False.
						LoginPasswordErr = 5
						GoTo Invalid
				End Select
		End Select
		
		' On success the form is hidden and the caller is told through LoginPasswordOk.
		Me.Hide()
		LoginPasswordOk = True
		
		
		Exit Sub
		
		
' For codes 1-4 the form stays open after the message, so the user can retry.
Invalid: 
		LoginPasswordOk = False
		
		Select Case LoginPasswordErr
			Case 1
				MsgBox("User " & NewPassword & " Is Unknown ", MsgBoxStyle.Exclamation, "User Login")
			Case 2
				MsgBox("User " & NewPassword & " Password Invalid", MsgBoxStyle.Exclamation, "User Login")
			Case 3
				MsgBox("Supervisor Password Invalid", MsgBoxStyle.Exclamation, "Supervisor Login")
			Case 4
				MsgBox("'New Supervisor Password' Does Not Match the 'Confirm Password' Field", MsgBoxStyle.Exclamation, "Password Not Confirmed")
				
			Case 5
				Me.Hide()
				Me.Close()
		End Select
	End Sub
	
	Private Sub frmLoginPassword_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		If blnIsFormLoaded = False Then Exit Sub
		
		Dim i As Short
		For i = 0 To 2
			If picLoginPassword(i).Visible = True Then Exit For
		Next 
		Select Case i
			Case 1
				txtPassword(1).Focus()
				txtPassword(1).Focus()
			Case 2
				txtPassword(2).Focus()
			Case 0
				txtPassword(4).Focus()
		End Select
	End Sub
	
	Private Sub frmLoginPassword_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		
		blnIsFormLoaded = False
		
		For i = 0 To 2
			If picLoginPassword(i).Visible = True Then Exit For
		Next 
		Select Case i
			Case 1
				txtPassword(1).Focus()
				' When the supervisor password is still TEMP, it is shown unmasked (Chr(0) turns
				' masking off). Setting Text also fires TextChanged, which enables OK.
				If UCase(Trim(gSuperRec.SPassword)) = "TEMP" Then
					txtPassword(1).PasswordChar = Chr(0)
					txtPassword(1).Text = UCase(Trim(gSuperRec.SPassword))
					ToolTip1.SetToolTip(txtPassword(1), "Displaying Default Password")
				Else
					txtPassword(1).PasswordChar = "*"
					txtPassword(1).Text = ""
					txtPassword(1).Focus()
					ToolTip1.SetToolTip(txtPassword(1), "")
				End If
			Case 2
				txtPassword(2).Focus()
			Case 0
				txtPassword(4).Focus()
		End Select
		
		blnIsFormLoaded = True
	End Sub
	
	Private Sub txtPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPassword.TextChanged
		Dim Index As Short = txtPassword.GetIndex(eventSender)
		TextChanged_Renamed(Index) = True
		Dim i As Short
		For i = 0 To 2
			If picLoginPassword(i).Visible = True Then Exit For
		Next 
		Select Case i
			Case 1
				' Panel 1 needs its one field edited; panels 2 and 0 need both of their fields
				' edited before OK is enabled.
				cmdResponse(clOk).Enabled = TextChanged_Renamed(1)
			Case 2
				cmdResponse(clOk).Enabled = (TextChanged_Renamed(2) And TextChanged_Renamed(3))
			Case 0
				cmdResponse(clOk).Enabled = (TextChanged_Renamed(4) And TextChanged_Renamed(0))
		End Select
	End Sub
End Class

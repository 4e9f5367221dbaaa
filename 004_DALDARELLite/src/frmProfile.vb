' Lets the user view, edit and delete the Users rows that share the current Password value,
' through a combo box whose entries read "FullName; Replyto" with each "=" shown as an apostrophe.
' Loading fills the combo with a leading "none" entry. Choosing an entry copies the matching row
' into the text boxes. Command2 writes the boxes back, Command1 deletes the row, and both then
' rebuild the list. Handlers reuse db, rs, Querie and newitem, which are not local to them, and
' each reopens LSP_Lite.mdb under ProgramPath and closes it when done; closing the form refreshes
' the main form's combo with only the rows not marked hidden.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmProfile
	Inherits System.Windows.Forms.Form
	Private Sub ClientData_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.TextChanged
		
	End Sub
	
	''' <summary>
	''' The list holds only display text, not row keys, so the chosen row is found by rebuilding
	''' every row's text and comparing it with the selection.
	''' </summary>
	Private Sub ClientData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.SelectedIndexChanged
		
		' Clearing every field first leaves the form blank when "none" is picked or no row
		' matches.
		FirstName.Text = ""
		Surname.Text = ""
		txtAge.Text = ""
		txtEMNO.Text = ""
		txtPhone.Text = ""
		txtReply_to.Text = ""
		txtJobType.Text = ""
		CheckHide.CheckState = System.Windows.Forms.CheckState.Unchecked
		Sex.Item(0).Checked = False
		Sex.Item(1).Checked = False
		
		' "none" is the placeholder added as the first entry, so no lookup is done for it.
		If ClientData.Text <> "none" Then
			db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
			' Single quotes in Password are doubled so the SQL literal stays intact, e.g. O'Neil
			' becomes O''Neil.
			Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
			
			' Type 2 opens a dynaset.
			rs = db.OpenRecordset(Querie, 2)
			' MoveFirst runs only when rows exist, because moving on an empty recordset raises an
			' error; the EOF test then ends the loop at once.
			If rs.RecordCount > 0 Then
				rs.MoveFirst()
			End If
			
			Do While Not (rs.EOF)
				If rs.RecordCount = 0 Then
					Exit Do 
				End If
				
				' Rebuilt exactly as the combo shows it, so "Ann=B" with Replyto "a@x" becomes
				' "Ann'B; a@x" and can be compared with ClientData.Text.
				newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
				
				' InStr returns 0 once no "=" remains, which ends the loop; each pass overwrites
				' one character in place through the Mid statement.
				Do While InStr(1, newitem, "=")
					a = InStr(1, newitem, "=")
					
					If CDbl(a) > 0 Then Mid(newitem, CInt(a), 1) = "'"
				Loop 
				
				If newitem = ClientData.Text Then
					' A failing field read jumps to Errorr, which leaves the remaining fields as
					' they are but still exits the loop and closes the recordset.
					On Error GoTo Errorr
					
					If rs.Fields("Hidden").Value = True Then
						CheckHide.CheckState = System.Windows.Forms.CheckState.Checked
					Else
						CheckHide.CheckState = System.Windows.Forms.CheckState.Unchecked
					End If
					
					FirstName.Text = rs.Fields("FirstName").Value & ""
					Surname.Text = rs.Fields("LastName").Value & ""
					txtAge.Text = rs.Fields("Age").Value & ""
					' Any value other than "M", including an empty Sex, selects the second option.
					If rs.Fields("Sex").Value & "" = "M" Then
						Sex.Item(0).Checked = True
					Else
						Sex.Item(1).Checked = True
					End If
					txtEMNO.Text = rs.Fields("EMNO").Value & ""
					txtPhone.Text = rs.Fields("Phone").Value & ""
					txtReply_to.Text = rs.Fields("replyto").Value & ""
					txtJobType.Text = rs.Fields("comp").Value & ""
' Reached after a complete fill or after an error; either way the scan stops at the first matching
' row.
Errorr: 
					Exit Do 
				End If
				rs.MoveNext()
			Loop 
			rs.Close()
			db.Close()
		End If
		
		' Puts the placeholder text back rather than leaving the box empty.
		If ClientData.Text = "" Then ClientData.Text = "none"
	End Sub
	
	Private Sub ClientData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.Leave
		If ClientData.Text = "" Then ClientData.Text = "none"
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim db As DAO.Database
		Dim answer As Integer
		Dim Querie As String
		Dim Profiles As DAO.Recordset
		
		' Deleting is refused when no real profile is selected.
		If ClientData.Text = "none" Or ClientData.Text = "" Then
			answer = MsgBox("Please select a profile", 16, "Error!")
		Else
			
			result = MsgBox("Are you sure you want to delete the selected profile?", VbYesNo, "Delete Profiles?")
			If result = VbNo Then Exit Sub
			db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
			
			If ClientData.Text <> "none" Then
				Client = ClientData.Text
				' Each apostrophe is turned back into "=" so the text matches the stored FullName,
				' reversing the display mapping.
				a = InStr(1, Client, "'")
				If CDbl(a) > 0 Then Client = Replace(Client, "'", "=")
				' FullName is the text before the first ";", so "Ann'B; a@x" becomes "Ann=B; a@x"
				' through the mapping above and then "Ann=B".
				Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' and FullName = '" & Replace(Mid(Client, 1, InStr(1, Client, ";") - 1), "'", "''") & "'"
				Profiles = db.OpenRecordset(Querie)
				' Only the first matching row is deleted, even if several rows share the FullName.
				Profiles.MoveFirst()
				Profiles.Delete()
				Profiles.Close()
			End If
			
			db.Close()
			ClientData.Items.Clear()
			
			db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
			Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
			
			Profiles = db.OpenRecordset(Querie)
			ClientData.Items.Clear()
			If Profiles.RecordCount > 0 Then Profiles.MoveFirst()
			
			' "none" is re-added as entry 0 so the placeholder always heads the list.
			ClientData.Items.Add("none")
			
			Do While Not (Profiles.EOF)
				If Profiles.RecordCount = 0 Then
					Exit Do 
				End If
				
				newitem = Profiles.Fields("FullName").Value & "; " & Profiles.Fields("Replyto").Value
				
				Do While InStr(1, newitem, "=")
					a = InStr(1, newitem, "=")
					
					If CDbl(a) > 0 Then Mid(newitem, CInt(a), 1) = "'"
				Loop 
				ClientData.Items.Add(newitem)
				Profiles.MoveNext()
			Loop 
			
			Profiles.Close()
			ClientData.Text = GetItemString(MainForm.ClientData, 0)
			db.Close()
		End If
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim pos As Object
		Dim OldFullname As String
		
		If ClientData.Text = "none" Or ClientData.Text = "" Then
			pos = MsgBox("Please select a profile", 16, "Error!")
		Else
			db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
			' pos marks the first ";", so the old FullName is the text before it, e.g. "Ann'B;
			' a@x" gives "Ann'B".
			pos = InStr(1, ClientData.Text, ";")
			OldFullname = Mid(ClientData.Text, 1, pos - 1)
			NewFirstname = FirstName.Text
			NewSirname = Surname.Text
			NewFullname = NewFirstname & " " & NewSirname
			' Here apostrophes are mapped back to "=" instead of being doubled, matching how names
			' are stored.
			Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' and fullname = '" & Replace(OldFullname, "'", "=") & "'"
			Profiles = db.OpenRecordset(Querie)
			If Sex.Item(0).Checked = True Then
				NewSex = "M"
			Else
				NewSex = "F"
			End If
			
			NewAge = txtAge.Text
			NewEMNO = txtEMNO.Text
			NewEMNO = txtEMNO.Text
			NewPhone = txtPhone.Text
			NewReply_to = txtReply_to.Text
			NewJobType = txtJobType.Text
			scantext(NewFullname)
			
			Profiles.Edit()
			' The trimmed FullName is cut to 61 characters and LastName to 30, while FirstName is
			' stored as typed.
			Profiles.Fields("FullName").Value = Microsoft.VisualBasic.Left(Trim(NewFullname), 61)
			Profiles.Fields("LastName").Value = Microsoft.VisualBasic.Left(Trim(NewSirname), 30)
			Profiles.Fields("FirstName").Value = NewFirstname
			Profiles.Fields("Sex").Value = NewSex
			' An empty Age or EMNO is stored as placeholder text rather than left blank.
			If NewAge = "" Then
				Profiles.Fields("Age").Value = "Age Not Provided"
			Else
				Profiles.Fields("Age").Value = NewAge
			End If
			
			If NewEMNO = "" Then
				Profiles.Fields("EMNO").Value = "EMNO Not Provided"
			Else
				Profiles.Fields("EMNO").Value = NewEMNO
			End If
			
			If NewEMNO = "" Then
				Profiles.Fields("Phone").Value = "Phone Not Provided"
			Else
				Profiles.Fields("Phone").Value = NewPhone
			End If
			
			If CheckHide.CheckState = System.Windows.Forms.CheckState.Checked Then
				Profiles.Fields("Hidden").Value = True
			Else
				Profiles.Fields("Hidden").Value = False
			End If
			
			Profiles.Fields("Phone").Value = NewPhone
			Profiles.Fields("Replyto").Value = NewReply_to
			Profiles.Fields("Comp").Value = NewJobType
			
			' Type 1 is a regular update that commits the edited fields.
			Profiles.Update(1, False)
			Profiles.Close()
			db.Close()
			
			' The list is rebuilt so that a changed name or Replyto appears in the combo.
			db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
			Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
			rs = db.OpenRecordset(Querie)
			ClientData.Items.Clear()
			If rs.RecordCount > 0 Then rs.MoveFirst()
			
			ClientData.Items.Add("none")
			
			Do While Not (rs.EOF)
				If rs.RecordCount = 0 Then
					Exit Do 
				End If
				
				newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
				
				Do While InStr(1, newitem, "=")
					a = InStr(1, newitem, "=")
					
					If CDbl(a) > 0 Then Mid(newitem, CInt(a), 1) = "'"
				Loop 
				
				ClientData.Items.Add(newitem)
				rs.MoveNext()
			Loop 
			rs.Close()
			ClientData.Text = GetItemString(ClientData, 0)
			db.Close()
		End If
	End Sub
	
	Private Sub frmProfile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		LoginForm.TestAdministrator()
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
		' Unlike the close handler, this query includes hidden rows so they can still be edited.
		Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		ClientData.Items.Clear()
		If rs.RecordCount > 0 Then rs.MoveFirst()
		ClientData.Items.Add("none")
		Do While Not (rs.EOF)
			If rs.RecordCount = 0 Then
				Exit Do 
			End If
			newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
			Do While InStr(1, newitem, "=")
				a = InStr(1, newitem, "=")
				
				If CDbl(a) > 0 Then Mid(newitem, CInt(a), 1) = "'"
			Loop 
			ClientData.Items.Add(newitem)
			rs.MoveNext()
		Loop 
		rs.Close()
		' Entry 0 is the "none" placeholder, so the form opens with no profile selected.
		ClientData.Text = GetItemString(ClientData, 0)
		db.Close()
	End Sub
	Private Sub frmProfile_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase((ProgramPath & "\LSP_Lite.mdb"))
		' The "hidden = false" filter keeps rows saved with CheckHide set out of the main form's
		' list.
		Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' and hidden = false ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		' The main form's combo is rebuilt in the same format, with "none" first, so edits made
		' here show there.
		MainForm.ClientData.Items.Clear()
		If rs.RecordCount > 0 Then rs.MoveFirst()
		MainForm.ClientData.Items.Add("none")
		Do While Not (rs.EOF)
			If rs.RecordCount = 0 Then
				Exit Do 
			End If
			newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
			Do While InStr(1, newitem, "=")
				a = InStr(1, newitem, "=")
				
				If CDbl(a) > 0 Then Mid(newitem, CInt(a), 1) = "'"
			Loop 
			MainForm.ClientData.Items.Add(newitem)
			rs.MoveNext()
		Loop 
		rs.Close()
		MainForm.ClientData.Text = GetItemString(MainForm.ClientData, 0)
		db.Close()
	End Sub
	
	Private Sub txtAge_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress
		
		' Backspace passes through so digits can be erased; Keys.Back is 8, the character code of
		' backspace.
		If Asc(e.KeyChar) = System.Windows.Forms.Keys.Back Then
			Exit Sub
		End If
		
		' Keys.D0 to Keys.D9 are 48 to 57, the character codes of "0" to "9", so only digits pass;
		' any other character, such as "a" (97), is discarded by setting Handled.
		Select Case Asc(e.KeyChar)
			Case System.Windows.Forms.Keys.D0 To System.Windows.Forms.Keys.D9
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub
End Class

Option Strict Off
Option Explicit On
' Deletes a user's password from the password file. The administrator who is logged in is not
' offered.
Friend Class frmDeleteUser
	Inherits System.Windows.Forms.Form
	
	Public Sub LoadMe()
		Dim f As Short
		Dim entry As String
		lstUsers.Items.Clear()
		If Dir(ProgramPath & PasswordFile) <> "" Then
			f = FreeFile()
			FileOpen(f, ProgramPath & PasswordFile, OpenMode.Input)
			Do While Not EOF(f)
				entry = LineInput(f)
				If Trim(entry) <> "" And entry <> Password Then lstUsers.Items.Add(entry)
			Loop
			FileClose(f)
		End If
		Me.Show()
	End Sub
	
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		Dim f, f2 As Short
		Dim entry As String
		If lstUsers.SelectedIndex < 0 Then
			MsgBox("Please select a user")
			Exit Sub
		End If
		f = FreeFile()
		FileOpen(f, ProgramPath & PasswordFile, OpenMode.Input)
		f2 = FreeFile()
		FileOpen(f2, ProgramPath & PasswordFile & "tmp", OpenMode.Output)
		Do While Not EOF(f)
			entry = LineInput(f)
			If entry <> lstUsers.Text Then PrintLine(f2, entry)
		Loop
		FileClose(f)
		FileClose(f2)
		Kill(ProgramPath & PasswordFile)
		Rename(ProgramPath & PasswordFile & "tmp", ProgramPath & PasswordFile)
		lstUsers.Items.RemoveAt(lstUsers.SelectedIndex)
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Form that shows and updates the licence state: an encoded key file holding the remaining
''' profile-credit count, the PIN file, the supplier code and the release codes already used.
''' DALDARELMain holds the shared state (Key, HoldKey, offset, ff), so each routine re-reads and
''' re-parses the key file before relying on it.
''' </summary>
Friend Class KeyDisplay
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Takes one credit off the stored count and rewrites the key file; the demo password skips
	''' this, so demo use never consumes credits.
	''' </summary>
	Public Sub RemoveOneProfileCredit()
		Dim i, ProfilesRemaining As Object
		
		If LCase(DALDARELMain.Password) = "demo" Then
			Exit Sub
		Else
			' Each character of the stored line was shifted up by 80 when written, so subtracting
			' 80 from each character code recovers the plain key.
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
			Input(DALDARELMain.ff, DALDARELMain.HoldKey)
			DALDARELMain.Key = ""
			For i = 1 To Len(DALDARELMain.HoldKey)
				DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
			Next i
			FileClose(DALDARELMain.ff)
			' The decoded key is count digits, then a 10-character key, then one digit giving the
			' count's length. For "25ABCDEFGHIJ2" the offset is 2, the count is "25" and the key
			' is "ABCDEFGHIJ".
			DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
			ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, DALDARELMain.offset)
			DALDARELMain.Key = Mid(DALDARELMain.Key, DALDARELMain.offset + 1, 10)
			' The count is parsed with Val, so a non-numeric prefix reads as 0 and becomes -1
			' after the decrement.
			ProfilesRemaining = CStr(Val(ProfilesRemaining) - 1)
			If ProfilesRemaining = 0 Then
				MainForm.NewProfileButton.Enabled = False
			End If
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Output)
			DALDARELMain.HoldKey = ""
			' The length digit must be recomputed rather than reused: going from "10" to "9"
			' shrinks the count to one digit, so the trailing digit becomes 1 or the next parse
			' would read the wrong prefix.
			DALDARELMain.Key = ProfilesRemaining & DALDARELMain.Key & CStr(Len(ProfilesRemaining))
			For i = 1 To Len(DALDARELMain.Key)
				DALDARELMain.HoldKey = DALDARELMain.HoldKey & Chr(Asc(Mid(DALDARELMain.Key, i, 1)) + 80)
			Next i
			PrintLine(DALDARELMain.ff, DALDARELMain.HoldKey)
			FileClose(DALDARELMain.ff)
		End If
		
	End Sub
	
	''' <summary>
	''' Sets nonauthentic for the caller and ends the program outright on an unknown password. Demo
	''' access is refused once lsskz.dll exists, because that file is only created when a release
	''' code has been registered.
	''' </summary>
	Public Sub Authentication()
		Dim Validate, combo As String
		Dim i As Integer
		'--- This sub is used to validate user entry password ---'
		
		DALDARELMain.nonauthentic = False
		If LCase(DALDARELMain.Password) = "demo" Then
			If Dir(DALDARELMain.ProgramPath & "\lsskz.dll") <> "" Then
				MsgBox("Demo mode is no longer active after the initial program registration - please chose another password")
				DALDARELMain.nonauthentic = True
				Exit Sub
			End If
			
			DALDARELMain.Password = LCase(DALDARELMain.Password)
			MainForm.NewProfileButton.Enabled = True
			Exit Sub
		End If
		
		DALDARELMain.nonauthentic = False
		' From here any failure, including a missing password file or the deliberate error below,
		' jumps to errh, which ends the program.
		On Error GoTo errh
		i = 0
		combo = ""
		Dim match = False
		
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\daldarel.pwd", OpenMode.Input)
		
		' Every stored password is read and compared. Combo collects them comma-separated for the
		' recovery message, so the loop cannot stop at the first match.
		Do Until EOF(DALDARELMain.ff)
			Input(DALDARELMain.ff, Validate)
			i = i + 1
			If i = 1 Then
				combo = Validate
			Else
				combo = combo & ", " & Validate
			End If
			If DALDARELMain.Password = Validate Then match = True
		Loop
		FileClose(DALDARELMain.ff)
		
		If DALDARELMain.resLogin = True Then
			MsgBox("Restricted login!")
		End If
		
		' A fixed recovery password shows every stored password and then terminates the program
		' instead of logging in.
		If DALDARELMain.Password = "BrirolorPassword" Then
			MsgBox("You have entered the password recovery code. Available passwords are: " & combo)
			End
		End If
		
		If Not match Then
			' Raising an error here sends control to errh, so the rejection shares one message and
			' exit with file errors.
			Error (10)
		End If
		
		Exit Sub
		
errh: 
		DALDARELMain.result = MsgBox("This password does not exist - you are not an authorized user of this program.  ", MsgBoxStyle.OkOnly)
		End
	End Sub
	
	''' <summary>
	''' Loads the key, PIN and supplier files, counts the users still on the demo password, and
	''' fills the code display and the remaining-credit label. It leaves DALDARELMain.Key holding
	''' the bare 10-character key, which AddProfsButton_Click relies on.
	''' </summary>
	Public Sub ExtractKeyData()
		Dim tempkey As Object
		Dim ProfilesRemaining As String
		Dim profs As Short
		Dim PinCode As Object
		Dim i As Object
		Dim offset As Short
		Dim RSU As DAO.Recordset, db As DAO.Database
		
		'--- First Read Key from Hidden File

		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
		Input(DALDARELMain.ff, DALDARELMain.HoldKey)
		FileClose(DALDARELMain.ff)

		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\" & "daldarel.pin", OpenMode.Input)
		Input(DALDARELMain.ff, tempkey)
		FileClose(DALDARELMain.ff)

		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\" & "supplier.cod", OpenMode.Input)
		Input(DALDARELMain.ff, DALDARELMain.supplier)
		FileClose()

		DALDARELMain.gosupplier()
		' Opened through the DAO engine; the recordset is used only for its count and is not
		' closed here.
		db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase((DALDARELMain.ProgramPath & "\" & "LSP_Lite.mdb"))
		DALDARELMain.Querie = "SELECT * FROM Users WHERE Password = 'demo'"
		RSU = db.OpenRecordset(DALDARELMain.Querie)
		' A DAO recordset's RecordCount only covers the rows visited so far, so MoveLast is needed
		' before it gives the full number of demo users.
		If RSU.RecordCount > 0 Then
			RSU.MoveLast()
			profs = RSU.RecordCount
		Else
			profs = 0
		End If

		DALDARELMain.Key = ""
		For i = 1 To Len(DALDARELMain.HoldKey)
			DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
		Next i
		PinCode = ""
		For i = 1 To Len(tempkey)
			PinCode = PinCode + Chr(Asc(Mid(tempkey, i, 1)) - 80)
		Next i

		' Same layout as in RemoveOneProfileCredit: a trailing length digit, then that many
		' leading count digits.
		offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
		ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, offset)
		' With no credits left, new profiles are blocked only once the program is registered.
		' Before registration a zero count still allows profile creation in demo mode.
		If ((Val(ProfilesRemaining) = 0) And Dir(DALDARELMain.ProgramPath & "\" & "lsskz.dll") <> "") Then
			MainForm.NewProfileButton.Enabled = False
		ElseIf ((Val(ProfilesRemaining) = 0) And Dir(DALDARELMain.ProgramPath & "\" & "lsskz.dll") = "") Then
			MainForm.NewProfileButton.Enabled = True
			' Purchase more licenses
		ElseIf ((Val(ProfilesRemaining) > 0) And (Val(ProfilesRemaining) < 10)) Then
			DALDARELMain.result = MsgBox("You have fewer than 10 profiles remaining.  Contact Brirolor to purchase additional profile credits.  ")
		End If

		DALDARELMain.Key = Mid(DALDARELMain.Key, offset + 1, 10)
		' For example, supplier S, PIN 1234, 3 demo users and key K give "S - 1234 - 3 - K". This
		' is the text the user quotes when buying credits.
		DALDARELMain.FullCode = DALDARELMain.supplier & " - " & PinCode & " - " & profs & " - " & DALDARELMain.Key

		KeyField.Text = DALDARELMain.FullCode
		ProfilesLabel.Text = ProfilesRemaining
	End Sub
	
	''' <summary>
	''' Applies a profile-release code typed into NewPassword. A code is 6 digits, then the profile
	''' count, then 6 more digits, then one digit giving the count's length. "123456" + "50" +
	''' "654321" + "2" gives count 50 and check digits "123456654321". Unregistered installs take
	''' the first-registration path; registered ones go through the reuse check and then add
	''' credits.
	''' </summary>
	Public Sub AddProfsButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddProfsButton.Click
		Dim pin, oldkey As Object
		Dim role As Object
		Dim AdminPass As String
		Dim strhelp, PassCode As Object
		Dim ProfilesRemaining, i As Object
		Dim j As String
		Dim Flag As Boolean
		
		'--- if the new password textbox is empty, simply exit form ---'
		If NewPassword.Text = "" Then
			Me.Hide()
			Exit Sub
		End If
		
		' The presence of lsskz.dll, which lists the release codes already applied, is what marks
		' the program as registered.
		If Dir(DALDARELMain.ProgramPath & "\lsskz.dll") <> "" Then
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lsskz.dll", OpenMode.Input)
			DALDARELMain.Flag = False
			On Error Resume Next
			' The 12 check digits are the first 6 characters plus the 6 that follow the count,
			' skipping the offset digits of the count in between.
			DALDARELMain.newkey = Microsoft.VisualBasic.Left(NewPassword.Text, 6)
			DALDARELMain.offset = Microsoft.VisualBasic.Right(NewPassword.Text, 1)
			DALDARELMain.newkey = DALDARELMain.newkey & Mid(NewPassword.Text, 7 + DALDARELMain.offset, 6)
			' This special all-nines code writes a zero count back into the key file, logs the
			' code as used, stores a fixed PIN and reopens the form. It relies on DALDARELMain.Key
			' still holding the bare key left by ExtractKeyData.
			If pin = "9999" Or NewPassword.Text = "9999999999999" Then
				MsgBox("STOP AND NOTE: Please quote (1) number of profiles remaining (2) password 'ABSOLUTE ZERO' to Brirolor Pty Ltd (admin@brirolor.com).")
				DALDARELMain.ProfRem1 = "0"
				MsgBox("Profiles remaining have been set to 0 by Brirolor.")
				ProfilesLabel.Text = DALDARELMain.ProfRem1
				MainForm.NewProfileButton.Enabled = False
				DALDARELMain.Key = DALDARELMain.ProfRem1 & DALDARELMain.Key & Len(DALDARELMain.ProfRem1)
				DALDARELMain.ff = FreeFile
				FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Output)
				
				DALDARELMain.HoldKey = ""
				For i = 1 To Len(DALDARELMain.Key)
					DALDARELMain.HoldKey = DALDARELMain.HoldKey & Chr(Asc(Mid(DALDARELMain.Key, i, 1)) + 80)
				Next i
				PrintLine(DALDARELMain.ff, DALDARELMain.HoldKey)
				FileClose(DALDARELMain.ff)
				
				' This reuses the file number freed just above. Append mode keeps the earlier
				' codes in the used-code list.
				FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lsskz.dll", OpenMode.Append)
				DALDARELMain.NewPass = NewPassword.Text
				DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.NewPass, 1)
				DALDARELMain.NewProf = Mid(DALDARELMain.NewPass, 7, DALDARELMain.offset)
				DALDARELMain.NewPass = Microsoft.VisualBasic.Left(DALDARELMain.NewPass, 6) & Mid(DALDARELMain.NewPass, 7 + DALDARELMain.offset, 6)
				For i = 1 To Len(DALDARELMain.NewPass)
					strhelp = strhelp + Chr(Asc(Mid(DALDARELMain.NewPass, i, 1)) + 80)
				Next i
				PrintLine(DALDARELMain.ff, strhelp)
				FileClose(DALDARELMain.ff)
				pin = "9999"
				For i = 1 To Len(pin)
					PassCode = PassCode & Chr(Asc(Mid(pin, i, 1)) + 80)
				Next i
				DALDARELMain.ff = FreeFile
				FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\daldarel.pin", OpenMode.Output)
				PrintLine(DALDARELMain.ff, PassCode)
				FileClose(DALDARELMain.ff)
				Me.Close()
				My.Forms.KeyDisplay.Show()
				Exit Sub
			End If
			' Rejects the code if the length digit is 0 or non-numeric, if fewer than 12 check
			' characters remain, or if any check character is not a digit.
			If (DALDARELMain.offset = 0) Or (Len(DALDARELMain.newkey) < 12) Or (DALDARELMain.newkey Like "*[!0-9]*") Then
				DALDARELMain.result = MsgBox("This is not a valid profile-release code.", MsgBoxStyle.Exclamation, "Invalid Code")
				FileClose(DALDARELMain.ff)
				If MainForm.Visible = False Then
					LoginForm.Show()
				Else
					Exit Sub
				End If
				Exit Sub
			End If
			
			On Error GoTo 0
			' Each stored code is decoded by subtracting 80 and compared with the new one. Any
			' match sets Flag, which later rejects the code as already used.
			Do Until EOF(DALDARELMain.ff)
				Input(DALDARELMain.ff, AdminPass)
				DALDARELMain.oldkey = ""
				For i = 1 To Len(AdminPass)
					DALDARELMain.oldkey = DALDARELMain.oldkey + Chr(Asc(Mid(AdminPass, i, 1)) - 80)
				Next i
				If DALDARELMain.oldkey = DALDARELMain.newkey Then DALDARELMain.Flag = True
			Loop 
			FileClose(DALDARELMain.ff)
		Else
			' First-registration path: nothing has been registered yet, so there are no used codes
			' to check against.
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
			Input(DALDARELMain.ff, DALDARELMain.HoldKey)
			DALDARELMain.Key = ""
			
			For i = 1 To Len(DALDARELMain.HoldKey)
				DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
			Next i
			FileClose(DALDARELMain.ff)
			
			DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
			ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, DALDARELMain.offset)
			DALDARELMain.Key = Mid(DALDARELMain.Key, DALDARELMain.offset + 1, 10)
			
			DALDARELMain.NewPass = NewPassword.Text
			DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.NewPass, 1)
			DALDARELMain.NewProf = Mid(DALDARELMain.NewPass, 7, DALDARELMain.offset)
			DALDARELMain.NewPass = Microsoft.VisualBasic.Left(DALDARELMain.NewPass, 6) & Mid(DALDARELMain.NewPass, 7 + DALDARELMain.offset, 6)
			' This is the same format check as in the registered branch, applied to the parsed
			' code.
			If (DALDARELMain.offset = 0) Or (Len(DALDARELMain.NewPass) < 12) Or (DALDARELMain.NewPass Like "*[!0-9]*") Then
				DALDARELMain.result = MsgBox("This is not a valid profile-release code.", MsgBoxStyle.Exclamation, "Invalid Code")
				FileClose(DALDARELMain.ff)
				If MainForm.Visible = False Then
					LoginForm.Show()
				Else
					Exit Sub
				End If
				Exit Sub
			End If
			
			'---     Verify code ---'
			DALDARELMain.Flag = False
			' The 12 check digits form six pairs: the first digit of a pair is a position in the
			' 10-character key and the second must equal the key's character there. With the pair
			' "3","7", the third key character must be "7". Any mismatch sets Flag.
			DALDARELMain.x = 1
			Do While DALDARELMain.x <= 12
				oldkey = Mid(DALDARELMain.NewPass, DALDARELMain.x, 1)
				pin = Mid(DALDARELMain.NewPass, DALDARELMain.x + 1, 1)
				If Mid(DALDARELMain.Key, Val(oldkey), 1) <> pin Then DALDARELMain.Flag = True
				DALDARELMain.x = DALDARELMain.x + 2
			Loop 
			
			
			If DALDARELMain.Flag Then
				DALDARELMain.result = MsgBox("This is not a valid pass-code.  Please contact Brirolor if you believe you are receiving this message in error.", MsgBoxStyle.Exclamation, "Invalid Code")
				If MainForm.Visible = False Then
					LoginForm.Show()
				Else
					Exit Sub
				End If
				Exit Sub
			End If

			' Add record for new administrator
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
			Input(DALDARELMain.ff, DALDARELMain.HoldKey)
			DALDARELMain.Key = ""
			For i = 1 To Len(DALDARELMain.HoldKey)
				DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
			Next i
			FileClose(DALDARELMain.ff)
			DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
			ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, DALDARELMain.offset)
			DALDARELMain.Key = Mid(DALDARELMain.Key, DALDARELMain.offset + 1, 10)

			' Make sure file supports as many or more profile codes as exist in database.
			DALDARELMain.db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase((DALDARELMain.ProgramPath & "\" & "LSP_Lite.mdb"))
			DALDARELMain.Querie = "SELECT * FROM Users"
			DALDARELMain.rs = DALDARELMain.db.OpenRecordset(DALDARELMain.Querie)
			If DALDARELMain.rs.RecordCount > 0 Then DALDARELMain.rs.MoveLast()
			' The first code must cover every existing user, because all demo profiles are about
			' to become licensed. With 12 users, a 10-profile code is refused and nothing is
			' written.
			If DALDARELMain.rs.RecordCount > CDbl(DALDARELMain.NewProf) Then
				DALDARELMain.result = MsgBox("Your first keycode must release as many or more profiles as currently exist in the database, since all profiles in the database will now generate accurate results.  You currently have " & DALDARELMain.rs.RecordCount & " profiles in the database and your code releases only " & DALDARELMain.NewProf & " profiles.  You may opt to delete superfluous profiles and re-enter this code, or alternately you may contact Brirolor again to obtain a new code.", MsgBoxStyle.Exclamation, "Insufficient Credits Purchased")
				DALDARELMain.rs.Close()
				DALDARELMain.db.Close()
				If MainForm.Visible = False Then
					LoginForm.Show()
				Else
					Exit Sub
				End If
				Exit Sub
			End If

			' Request that user assign credits to a supervisor
			Do
				' A blank answer cancels and leaves the program in demo mode with the code unused.
				' A password starting with "x" is refused with a message, while "demo" just
				' re-prompts.
				j = InputBox("VERY IMPORTANT INFORMATION - PLEASE READ CAREFULLY" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Your demo profiles must now be assigned to the person who is going to be the Administrator of this program." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Enter an Administrator's login password in the space below." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Next time you login, you will need to enter this login password so be sure to remember it." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Only this administrator can create new users and purchase additional profiles" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Please choose a new administrator's login password")
				If Trim(j) = "" Then
					DALDARELMain.result = MsgBox("This transaction has been cancelled and the program will continue to operate in 'DEMO' mode.  The profile release code is still valid and may be used in the future to register your program.", MsgBoxStyle.Information, "Continuing in DEMO mode")
					Exit Sub
				ElseIf Microsoft.VisualBasic.Left(j, 1) = "x" Then
					MsgBox(" Sorry, Administrator login cannot begin with letter """ & "x " & """, Please enter a new password")
				End If
			Loop Until LCase(j) <> "demo" And Microsoft.VisualBasic.Left(j, 1) <> "x"
			Flag = False
			DALDARELMain.ff = FreeFile()
			' The administrator password is appended to the password file only if it is not
			' already there, so repeated registrations don't duplicate entries.
			If (Dir(DALDARELMain.ProgramPath & "\daldarel.pwd") <> "") Then
				FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\daldarel.pwd", OpenMode.Input)
				
				Do 
					Input(DALDARELMain.ff, role)
					If j = role Then
						Flag = True
					End If
				Loop Until EOF(DALDARELMain.ff)
			End If
			FileClose(DALDARELMain.ff)
			
			If Flag = False Then
				DALDARELMain.ff = FreeFile()
				FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\daldarel.pwd", OpenMode.Append)
				PrintLine(DALDARELMain.ff, j)
				FileClose(DALDARELMain.ff)
			End If
			
			' Update db
			DALDARELMain.Password = j
			' Every user record gets the new administrator password, moving all demo profiles to
			' that administrator.
			If DALDARELMain.rs.RecordCount > 0 Then
				DALDARELMain.rs.MoveFirst()
				Do Until DALDARELMain.rs.EOF
					DALDARELMain.rs.Edit()
					DALDARELMain.rs.Fields("password").Value = j
					DALDARELMain.rs.Update()
					DALDARELMain.rs.MoveNext()
				Loop
			End If
			
			' The existing users are charged against the new credits: 50 released with 12 users
			' leaves 38.
			ProfilesRemaining = CStr(Val(DALDARELMain.NewProf) - DALDARELMain.rs.RecordCount)
			If ProfilesRemaining = "0" Then
				MainForm.NewProfileButton.Enabled = False
			Else
				MainForm.NewProfileButton.Enabled = True
			End If
			
			' This writes the key file in the same +80-encoded count, key, length-digit layout
			' that the readers expect.
			DALDARELMain.ff = FreeFile()
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Output)
			
			DALDARELMain.Key = ProfilesRemaining & DALDARELMain.Key & Len(ProfilesRemaining)
			
			DALDARELMain.HoldKey = ""
			For i = 1 To Len(DALDARELMain.Key)
				DALDARELMain.HoldKey = DALDARELMain.HoldKey & Chr(Asc(Mid(DALDARELMain.Key, i, 1)) + 80)
			Next i
			PrintLine(DALDARELMain.ff, DALDARELMain.HoldKey)
			FileClose(DALDARELMain.ff)
			
			' Add new profiles
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lsskz.dll", OpenMode.Append)
			' Appending the code to lsskz.dll both records it as used and creates the file on
			' first registration. This switches later logins and codes to the registered paths.
			DALDARELMain.NewPass = NewPassword.Text
			DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.NewPass, 1)
			DALDARELMain.NewProf = Mid(DALDARELMain.NewPass, 7, DALDARELMain.offset)
			DALDARELMain.NewPass = Microsoft.VisualBasic.Left(DALDARELMain.NewPass, 6) & Mid(DALDARELMain.NewPass, 7 + DALDARELMain.offset, 6)
			For i = 1 To Len(DALDARELMain.NewPass)
				strhelp = strhelp + Chr(Asc(Mid(DALDARELMain.NewPass, i, 1)) + 80)
			Next i
			PrintLine(DALDARELMain.ff, strhelp)
			FileClose(DALDARELMain.ff)

			DALDARELMain.result = MsgBox(DALDARELMain.NewProf & " profiles have been added to your account", MsgBoxStyle.Information, "Profile Credits Added")
			Me.Close()
			DALDARELMain.MainStartup()
			
			Exit Sub
		End If
		
		' In the registered path, Flag set here means the code was found among the used codes.
		If DALDARELMain.Flag Then
			DALDARELMain.result = MsgBox("This is not a valid key.  Please contact Brirolor for a valid key", MsgBoxStyle.Exclamation, "Invalid Key")
			If MainForm.Visible = False Then
				LoginForm.Show()
			Else
				Exit Sub
			End If
			Exit Sub
		End If
		' The key file is re-read so the check below compares against the stored key rather than
		' whatever DALDARELMain.Key holds now.
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
		Input(DALDARELMain.ff, DALDARELMain.HoldKey)
		DALDARELMain.Key = ""
		For i = 1 To Len(DALDARELMain.HoldKey)
			DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
		Next i
		FileClose(DALDARELMain.ff)
		DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
		ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, DALDARELMain.offset)
		DALDARELMain.Key = Mid(DALDARELMain.Key, DALDARELMain.offset + 1, 10)
		DALDARELMain.NewPass = NewPassword.Text
		DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.NewPass, 1)
		DALDARELMain.NewProf = Mid(DALDARELMain.NewPass, 7, DALDARELMain.offset)
		DALDARELMain.NewPass = Microsoft.VisualBasic.Left(DALDARELMain.NewPass, 6) & Mid(DALDARELMain.NewPass, 7 + DALDARELMain.offset, 6)
		'--- Verify Code ---'
		DALDARELMain.Flag = False
		' Same six position/digit pair check as in the first-registration path.
		DALDARELMain.x = 1
		Do While DALDARELMain.x <= 12
			oldkey = Mid(DALDARELMain.NewPass, DALDARELMain.x, 1)
			pin = Mid(DALDARELMain.NewPass, DALDARELMain.x + 1, 1)
			If Mid(DALDARELMain.Key, Val(oldkey), 1) <> pin Then DALDARELMain.Flag = True
			DALDARELMain.x = DALDARELMain.x + 2
		Loop 
		If DALDARELMain.Flag Then
			DALDARELMain.result = MsgBox("This is not a valid key-code.  Please contact Brirolor if you believe you are receiving this message in error.", MsgBoxStyle.Exclamation, "Invalid Code")
			Exit Sub
		End If
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Input)
		Input(DALDARELMain.ff, DALDARELMain.HoldKey)
		DALDARELMain.Key = ""
		For i = 1 To Len(DALDARELMain.HoldKey)
			DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.HoldKey, i, 1)) - 80)
		Next i
		FileClose(DALDARELMain.ff)
		DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.Key, 1)
		ProfilesRemaining = Microsoft.VisualBasic.Left(DALDARELMain.Key, DALDARELMain.offset)
		DALDARELMain.Key = Mid(DALDARELMain.Key, DALDARELMain.offset + 1, 10)
		' The new credits are added to the remaining count, for example 8 remaining plus 50
		' released gives 58.
		ProfilesRemaining = CStr(Val(ProfilesRemaining) + Val(DALDARELMain.NewProf))
		If ProfilesRemaining = "0" Then
			MainForm.NewProfileButton.Enabled = False
		Else
			MainForm.NewProfileButton.Enabled = True
		End If
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lssinsky.dll", OpenMode.Output)
		DALDARELMain.Key = ProfilesRemaining & DALDARELMain.Key & Len(ProfilesRemaining)
		DALDARELMain.HoldKey = ""
		For i = 1 To Len(DALDARELMain.Key)
			DALDARELMain.HoldKey = DALDARELMain.HoldKey & Chr(Asc(Mid(DALDARELMain.Key, i, 1)) + 80)
		Next i
		PrintLine(DALDARELMain.ff, DALDARELMain.HoldKey)
		FileClose(DALDARELMain.ff)
		DALDARELMain.Key = ""
		' The code is logged as used only after the count has been written, so a rejected code is
		' never recorded.
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\lsskz.dll", OpenMode.Append)
		DALDARELMain.NewPass = NewPassword.Text
		DALDARELMain.offset = Microsoft.VisualBasic.Right(DALDARELMain.NewPass, 1)
		DALDARELMain.NewProf = Mid(DALDARELMain.NewPass, 7, DALDARELMain.offset)
		DALDARELMain.NewPass = Microsoft.VisualBasic.Left(DALDARELMain.NewPass, 6) & Mid(DALDARELMain.NewPass, 7 + DALDARELMain.offset, 6)
		For i = 1 To Len(DALDARELMain.NewPass)
			DALDARELMain.Key = DALDARELMain.Key & Chr(Asc(Mid(DALDARELMain.NewPass, i, 1)) + 80)
		Next i
		PrintLine(DALDARELMain.ff, DALDARELMain.Key)
		FileClose(DALDARELMain.ff)
		DALDARELMain.result = MsgBox(DALDARELMain.NewProf & " profiles have been added to your account", MsgBoxStyle.Information, "New Profile Credits Added")
		Me.Close()
		Exit Sub
	End Sub
	
	''' <summary>
	''' Hides rather than closes, so the form instance and its fields stay alive for the next Show.
	''' </summary>
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		Me.Hide()
	End Sub
	
	Private Sub KeyDisplay_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Mono draws only whole lines of a label's text: the count's box holds one line of its font.
		ProfilesLabel.Height = ProfilesLabel.Font.Height
		Me.Refresh()
		' The display is rebuilt from the files on every load, so changes made elsewhere since the
		' last showing appear.
		ExtractKeyData()
	End Sub
	
	''' <summary>
	''' Resetting the text to FullCode undoes any edit, so the field effectively only displays the
	''' code.
	''' </summary>
	Private Sub KeyField_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KeyField.TextChanged
		KeyField.Text = DALDARELMain.FullCode
	End Sub
	
	Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
		Dim retval As Integer
		' Opens the vendor's web site through the shell's open verb. The returned status is not
		' checked.
		retval = DALDARELMain.ShellExecute(Me.Handle.ToInt32, "open", "www.brirolor.com", "", "C:\", 1)
	End Sub
	
	Private Sub Label4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.Click
		InternetOrder.Show()
	End Sub
	
	Private Sub Label7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label7.Click
		Dim retval As Integer
		' Starts a new mail message through the shell's open verb. The returned status is not
		' checked.
		retval = DALDARELMain.ShellExecute(Me.Handle.ToInt32, "open", "mailto:admin@brirolor.com", "", "C:\", 1)
	End Sub
	
	''' <summary>
	''' Stores a new 4-digit PIN in the +80 encoding and refreshes the display.
	''' </summary>
	Public Sub Update_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Update.Click

		Dim pin As String = ""
		Dim tm_str3 As String
		Dim i As Integer

		Do While True
			' A PIN already placed in DALDARELMain.newpin by other code is used without prompting.
			' An empty answer or "****" cancels.
			If DALDARELMain.newpin = "" Then DALDARELMain.newpin = InputBox("Please enter your new PIN number as issued by Brirolor; DO NOT CHANGE THIS NUMBER THEREAFTER as this is your authorization to purchase profile-credits over the web.  ", "Update PIN")
			If DALDARELMain.newpin = "" Then Exit Sub
			If DALDARELMain.newpin = "****" Then Exit Sub
			If Len(DALDARELMain.newpin) <> 4 Or DALDARELMain.newpin Like "*[!0-9]*" Then
				DALDARELMain.result = MsgBox("This is not a valid code!  Please enter a valid 4-digit code, or cancel", MsgBoxStyle.OkCancel)
				' MsgBox returns 1 for OK. Cancel leaves the routine and OK clears the entry so
				' the prompt appears again.
				If DALDARELMain.result <> 1 Then Exit Sub
				DALDARELMain.newpin = ""
			Else
				Exit Do
			End If
		Loop

		tm_str3 = DALDARELMain.newpin
		' The shared PIN is cleared so the next update prompts again instead of reusing this
		' value.
		DALDARELMain.newpin = ""
		For i = 1 To Len(tm_str3)
			pin = pin & Chr(Asc(Mid(tm_str3, i, 1)) + 80)
		Next i
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\" & "daldarel.pin", OpenMode.Output)
		PrintLine(DALDARELMain.ff, pin)
		FileClose(DALDARELMain.ff)
		DALDARELMain.result = MsgBox("PIN number updated!", MsgBoxStyle.OkOnly, "PIN updated")

		'---  Refresh form  ---'
		Me.Refresh()
		'extract key data and update visible form ---'
		ExtractKeyData()
		' ExtractKeyData re-reads the PIN file just written, so the displayed code shows the new
		' PIN.
		Me.Activate()
	End Sub
End Class

Option Strict Off
Option Explicit On
Friend Class LoginForm
	Inherits System.Windows.Forms.Form
	Public Sub TestAdministrator()

		Dim adminpw As Object

		adminpw = ""

		If Dir(ProgramPath & "\epp.pwd") <> "" Then
			ff = FreeFile
			FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Input)
			Input(ff, adminpw)
			If Password <> adminpw Then
				MainForm.MaintenanceMenu.Enabled = False
			Else
				MainForm.MaintenanceMenu.Enabled = True
			End If
			FileClose(ff)
			Reset()
		Else
			MainForm.MaintenanceMenu.Enabled = False
		End If

		If reslogin = True Then
			MainForm.Toolbar1.Enabled = False
			MainForm.MaintenanceMenu.Enabled = False
			MainForm.Options.Enabled = False
			MainForm.Help.Enabled = False
			MainForm.AboutWinEPP.Enabled = False
		End If

	End Sub

	Public Sub Authentication()

		Dim x As String
		Dim starter As Integer
		Dim allpw As String
		Dim goodpass As Boolean


		If Dir(ProgramPath & "\key.epp", FileAttribute.Normal) = "" Then
			result = MsgBox("Because of the sensitive nature of the questionnaire contained in the EPP analysis, this member of the Brirolor Psychometric Suite may only be used by individuals who have obtained a release-key from Brirolor.  You can contact Brirolor by phone, fax, or E-mail (admin@brirolor.com) to remove this access-restriction.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Unauthorized Access")
			End
		End If

		If LCase(Password) = "demo" Then
			If Dir(ProgramPath & "\eppkz.dll") <> "" Then
				MsgBox("Demo mode is no longer active after the initial program registration - please chose another password")
				nonauthentic = True : Exit Sub
			End If
			Password = LCase(Password)
			MainForm.NewProfileButton.Enabled = True
			Exit Sub
		Else
			nonauthentic = False
			On Error GoTo PWReadError
			x = ""
			starter = 0
			allpw = ""
			goodpass = False
			ff = FreeFile
			FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Input)
			Do
				Input(ff, x)
				starter = starter + 1
				If starter = 1 Then
					allpw = x
				Else
					allpw = allpw & ", " & x
				End If
				If Password = x Then goodpass = True
			Loop Until EOF(ff)
			FileClose(ff)
			Reset()

			If goodpass = False Then GoTo PWReadError

			Exit Sub
PWReadError:
			result = MsgBox("This password does not exist - you are not an authorized user of this program.")
			End
		End If

	End Sub
	Public Sub FirstTime(ByRef WinDir As String, ByRef ProgramPath As String)
		If InStr(1, ProgramPath, "//") > 0 Then
			result = MsgBox("YOU MUST RUN THIS PROGRAM ON THE INSTALLED MACHINE THE FIRST TIME!!", MsgBoxStyle.OkOnly, "WARNING!!")
			End
		End If
		ws = DAODBEngine_definst.Workspaces(0)
		db = ws.CreateDatabase(ProgramPath & "\EPP.mdb", DAO.LanguageConstants.dbLangGeneral, DAO.DatabaseTypeEnum.dbVersion40)
		td = db.CreateTableDef("Profiles")
		FNfd = td.CreateField("FirstName", DAO.DataTypeEnum.dbText, 30)
		Dim fullnamefd As Object = td.CreateField("FullName", DAO.DataTypeEnum.dbText, 61)
		Dim lastnamefd As Object = td.CreateField("LastName", DAO.DataTypeEnum.dbText, 30)
		SEXfd = td.CreateField("Sex", DAO.DataTypeEnum.dbText, 1)
		Dim agefd As Object = td.CreateField("Age", DAO.DataTypeEnum.dbText, 3)
		Dim occupationfd As Object = td.CreateField("Occupation", DAO.DataTypeEnum.dbText, 50)
		Dim ethnicityfd As Object = td.CreateField("Ethnicity", DAO.DataTypeEnum.dbText, 50)
		Dim datefd As Object = td.CreateField("Date", DAO.DataTypeEnum.dbDate)
		Dim firstquarterfd As Object = td.CreateField("FirstQuarter", DAO.DataTypeEnum.dbText, 230)
		Dim secondquarterfd As Object = td.CreateField("SecondQuarter", DAO.DataTypeEnum.dbText, 230)
		Dim thirdquarterfd As Object = td.CreateField("ThirdQuarter", DAO.DataTypeEnum.dbText, 230)
		Dim fourthquarterfd As Object = td.CreateField("FourthQuarter", DAO.DataTypeEnum.dbText, 230)
		Nfd = td.CreateField("QType", DAO.DataTypeEnum.dbText, 16)
		Dim passwordfd As Object = td.CreateField("Password", DAO.DataTypeEnum.dbText, 10)
		Dim replytofd As Object = td.CreateField("ReplyTo", DAO.DataTypeEnum.dbText, 50)
		Dim questionsetusedfd As Object = td.CreateField("QuestionSetUsed", DAO.DataTypeEnum.dbText, 250)
		Dim questionSetfd As Object = td.CreateField("QuestionSet", DAO.DataTypeEnum.dbText, 250)
		Dim questionTypefd As Object = td.CreateField("QuestionType", DAO.DataTypeEnum.dbText, 250)
		Dim lastqTypefd As Object = td.CreateField("Last_QType", DAO.DataTypeEnum.dbText, 250)
		Dim lastQuestionSetfd As Object = td.CreateField("Last_QuestionSet", DAO.DataTypeEnum.dbText, 250)
		Dim displayoptionsfd As Object = td.CreateField("Display_Options", DAO.DataTypeEnum.dbBoolean)
		Dim hiddenfd As Object = td.CreateField("Hidden", DAO.DataTypeEnum.dbBoolean)
		td.Fields.Append(FNfd)
		td.Fields.Append(fullnamefd)
		td.Fields.Append(lastnamefd)
		td.Fields.Append(SEXfd)
		td.Fields.Append(agefd)
		td.Fields.Append(occupationfd)
		td.Fields.Append(ethnicityfd)
		td.Fields.Append(datefd)
		td.Fields.Append(firstquarterfd)
		td.Fields.Append(secondquarterfd)
		td.Fields.Append(thirdquarterfd)
		td.Fields.Append(fourthquarterfd)
		td.Fields.Append(Nfd)
		td.Fields.Append(passwordfd)
		td.Fields.Append(replytofd)
		td.Fields.Append(questionsetusedfd)
		td.Fields.Append(questionSetfd)
		td.Fields.Append(questionTypefd)
		td.Fields.Append(lastqTypefd)
		td.Fields.Append(lastQuestionSetfd)
		td.Fields.Append(displayoptionsfd)
		td.Fields.Append(hiddenfd)
		db.TableDefs.Append(td)
		db.Close()
		ws.Close()
		Dim coded As Object
		Dim pinnumber As Object
		Dim startloop As Object
		Dim letterhold As Object
		Dim loop2 As Object
		Dim filpos As Object
		Dim passcode As String


		'-----------------------------------------------------------------------------------------------------------------------
		' Since all supplier info in mainstartup and related programs has been removed, we need to read the supplier code
		'-----------------------------------------------------------------------------------------------------------------------
		ff = FreeFile
		FileOpen(ff, ProgramPath & "\supplier.cod", OpenMode.Input)
		Input(ff, supplier)
		FileClose()
		Reset()
		gosupplier()

		'----------------------------------------------------------------------------
		' Set up PIN number for this installation and write pin.epp file
		'----------------------------------------------------------------------------
		pinnumber = "****"
		ff = FreeFile
		For startloop = 1 To Len(pinnumber) Step 1
			letterhold = Chr(Asc(Mid(pinnumber, CInt(startloop), 1)) + 80)
			coded = coded & letterhold
		Next startloop
		FileOpen(ff, ProgramPath & "\epp.pin", OpenMode.Output)
		PrintLine(ff, coded)
		FileClose(ff)
		Reset()


		'----------------------------------------------------'
		' Now build the random digits of the key
		'----------------------------------------------------'
		Using rng As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
			Dim digitbyte(0) As Byte
			For filpos = 1 To 10 Step 1
				Do
					rng.GetBytes(digitbyte)
				Loop While digitbyte(0) >= 250
				Key = Key & CStr(digitbyte(0) Mod 10)
			Next filpos
		End Using


		'----------------------------------------------------------------------------
		' Set up KEY number for this installation and write eppinsky.dll file
		'----------------------------------------------------------------------------
		Key = "0" & Key & "1"
		HoldKey = ""
		For loop2 = 1 To Len(Key) Step 1
			letterhold = Chr(Asc(Mid(Key, CInt(loop2), 1)) + 80)
			HoldKey = HoldKey & letterhold
		Next loop2
		ff = FreeFile
		FileOpen(ff, ProgramPath & "\eppinsky.dll", OpenMode.Output)
		PrintLine(ff, HoldKey)
		FileClose(ff)
		Reset()


		'----------------------------------------------------'
		' Finally, write path of original program
		'----------------------------------------------------'
		KeyDisplay.Show()
		KeyDisplay.ProfilesLabel.Text = "0"
		passcode = ""
		For loop2 = 1 To Len(ProgramPath) Step 1
			passcode = passcode & Chr(Asc(Mid(ProgramPath, CInt(loop2), 1)) + 40)
		Next loop2
		ff = FreeFile
		FileOpen(ff, WinDir & "\eppinstd.dll", OpenMode.Output)
		PrintLine(ff, passcode)
		Reset()
		FileOpen(ff, ProgramPath & "\eppinstd.dll", OpenMode.Output)
		PrintLine(ff, passcode)
		FileClose(ff)
		Reset()

	End Sub

	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
		End
	End Sub

	Private Sub LoginForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ff As Short
		Dim loop1 As Object
		Dim coded As String
		Dim whichkey As String
		Dim windresult As Short
		Dim win As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(128)
		Dim winlen As Short

		ProgramPath = My.Application.Info.DirectoryPath

		On Error GoTo System_Error
		win.Value = Space(128)
		winlen = 128

		windresult = GetWindowsDirectory(win.Value, winlen)

		WinDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

		If Dir(ProgramPath & "\supplier.cod") = "" Then
			MsgBox("Your supplier code file 'supplier.cod' is not correctly installed.  It should be in the same folder as your program.  Please move it to the correct location and re-start.")
			End
		End If

		If Dir(ProgramPath & "\key.epp") = "" Then
			NoAuthorization.ShowDialog()
			Me.Close()
			Exit Sub
		End If


		'------------------------------------------------------------------------------------------------------------------------------------------------
		' Section Authenticates Program: - If Install Secret File Eppinsky.Dll is not found, then this is the first run of the program, and it will
		'                                  immediately write a new file and copy of the program directory to eppinstd.dll
		'
		'                                  If the file eppinstd.dll exists in the windows directory, it will read it and decode. - If not, then
		'                                  it will read from the application directory. If the original program directory is not found this
		'                                  program will quit.  In this manner the program may be used on several machines, but only in one directory.
		'------------------------------------------------------------------------------------------------------------------------------------------------
		If Dir(ProgramPath & "\eppinsky.dll") = "" Then FirstTime(WinDir, ProgramPath)

		If Dir(WinDir & "\eppinstd.dll") = "" Then
			ff = FreeFile
			FileOpen(ff, ProgramPath & "\eppinstd.dll", OpenMode.Input, , OpenShare.Shared)
			Input(ff, coded)
			FileClose(ff)
			Reset()
			whichkey = ""
			For loop1 = 1 To Len(coded) Step 1
				whichkey = whichkey + Chr(Asc(Mid(coded, CInt(loop1), 1)) - 40)
			Next loop1
			If InStr(1, ProgramPath, Mid(whichkey, 3)) = 0 Then 'checks for moved
				result = MsgBox("This is not the original installation!  If you have moved the EPP_v6 folder you must move it back to it's original location - " & whichkey & ".  If you have re-installed this program you must notify Brirolor.", MsgBoxStyle.OkOnly, "Authentication error")
				End
			End If
		Else
			ff = FreeFile
			FileOpen(ff, WinDir & "\eppinstd.dll", OpenMode.Input, , OpenShare.Shared)
			Input(ff, coded)
			FileClose(ff)
			Reset()
			whichkey = ""
			For loop1 = 1 To Len(coded) Step 1
				whichkey = whichkey + Chr(Asc(Mid(coded, CInt(loop1), 1)) - 40)
			Next loop1
			If ProgramPath <> whichkey Then
				result = MsgBox("This is not the original installation!  If you have moved the EPP folder you must move it back to it's original location - " & whichkey & ".  If you have re-installed this program you must notify Brirolor.", MsgBoxStyle.OkOnly, "Authentication error")
				End
			End If
		End If

		KeyDisplay.ExtractKeyData()
		If Val(KeyDisplay.ProfilesLabel.Text) = 0 And Dir(ProgramPath & "\eppkz.dll") = "" Then
			newpin = InputBox("This program is running in DEMO mode." & vbCrLf & vbCrLf & "You may login on the following screen using the password 'DEMO' to try out all features of the program, however all profiles will have a certain random element built into the output to prevent them from being used for commercial purposes." & vbCrLf & vbCrLf & "You may recover all 'DEMO' profiles by registering the product with Brirolor." & vbCrLf & vbCrLf & "If you have already registered this program, please enter below the PIN number you received from Brirolor." & vbCrLf & vbCrLf & "LEAVE 'DEMO' IN THIS FIELD TO CONTINUE IN DEMO MODE", "Registration Check - Enter PIN number", "DEMO")
			If Val(newpin) <> 0 Then
				If Len(newpin) <> 4 Or Val(newpin) / 1000 < 1 Or newpin = "****" Then
					result = MsgBox("This is not a valid PIN number.  The program will continue to run in DEMO mode.", MsgBoxStyle.OkOnly, "Invalid PIN number")
				Else
					KeyDisplay.Update_Click(Nothing, New System.EventArgs)
					MsgBox("Thank you for registering this program!" & vbCrLf & vbCrLf & "IMPORTANT NEXT STEP" & vbCrLf & vbCrLf & "To release your profile credits just enter the credit key you obtained from Brirolor into the Credit-Key field of the Maintenance Window which has just opened." & vbCrLf & vbCrLf & "Look for the words in yellow: Enter your profile credits code here." & vbCrLf & vbCrLf & "Enter Profile Release Code." & vbCrLf & vbCrLf & "Then click the 'Release Credits' button.")
					KeyDisplay.SendToBack()
					Exit Sub
				End If
			End If
			PasswordText.Text = "DEMO"
		ElseIf Val(KeyDisplay.ProfilesLabel.Text) = 0 And Dir(ProgramPath & "\eppkz.dll") <> "" Then
			MainForm.NewProfileButton.Enabled = False
		End If

		Exit Sub

System_Error:
		result = MsgBox("values are:  windir " & WinDir & "; ProgramPath " & ProgramPath & ":")
		End

	End Sub
	Private Sub LoginButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoginButton.Click
		Dim check As String

		reslogin = False

		Password = Trim(PasswordText.Text)
		If Password = "" Then
			result = MsgBox("You must enter your Administrator's Password")
			Exit Sub
		Else
			check = Password
			If Microsoft.VisualBasic.Left(check, 1) = "x" Then
				reslogin = True
				Password = Mid(Password, 2)
			End If
		End If
		scantext(Password)
		If InStr(1, Password, "?") Or InStr(1, Password, "'") Then
			result = MsgBox("Passwords may only contain letters and numbers.")
			Exit Sub
		End If
		Authentication()
		If nonauthentic = True Then Exit Sub

		Me.Hide()
		Background.Show()
		MainStartup()
	End Sub

	Private Sub PasswordText_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PasswordText.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			LoginButton_Click(LoginButton, New System.EventArgs())
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class

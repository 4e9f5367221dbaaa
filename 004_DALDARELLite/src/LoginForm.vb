Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Security.Cryptography
''' <summary>
''' Login window that sets up a first-time install when needed, checks the recorded install path,
''' offers PIN entry in demo mode, and on login hands the entered password on for authentication.
''' Nearly all state lives in DALDARELMain fields such as ProgramPath, WinDir, Password, Key, ff and
''' result. These methods therefore talk to each other and to MainForm, KeyDisplay and Background
''' through that module, not through parameters. The load handler calls FirstTime only when
''' lssinsky.dll is missing from the program folder, and FirstTime creates that file, so setup runs
''' once per folder.
''' </summary>
Friend Class LoginForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Turns the maintenance menu on only when daldarel.pwd exists and its first value equals
	''' DALDARELMain.Password. The password must already be set (LoginButton_Click does this), and a
	''' missing file leaves the menu off.
	''' </summary>
	Public Sub TestAdministrator()
		Dim x As Object
		If Dir(DALDARELMain.ProgramPath & "\daldarel.pwd") <> "" Then
			DALDARELMain.ff = FreeFile
			FileOpen(DALDARELMain.ff, DALDARELMain.ProgramPath & "\daldarel.pwd", OpenMode.Input)
			' Input reads only the first comma- or line-delimited value, so anything after it in
			' the file is ignored.
			Input(DALDARELMain.ff, x)
			' The compare is done on an Object, so the stored value is converted for the string
			' comparison; an empty file value only matches an empty password.
			If DALDARELMain.Password <> x Then
				MainForm.MaintenanceMenu.Enabled = False
			Else
				MainForm.MaintenanceMenu.Enabled = True
			End If
			FileClose(DALDARELMain.ff)
		Else
			MainForm.MaintenanceMenu.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Builds the install on its first run. It creates the Access database with its two tables,
	''' loads the supplier code, writes the marker files and the generated key, and records the
	''' program path in two places for later checks by LoginForm_Load. WinDir receives the
	''' ApplicationData folder from the load handler, not the Windows folder.
	''' </summary>
	Sub FirstTime(ByRef WinDir As String, ByRef ProgramPath As String)
		' End stops the whole process at once after the message, so nothing below runs for a path
		' containing "//".
		If InStr(1, ProgramPath, "//") > 0 Then DALDARELMain.result = MsgBox("YOU MUST RUN THIS PROGRAM ON THE INSTALLED MACHINE THE FIRST TIME!!", MsgBoxStyle.OkOnly, "WARNING!!") : End
		'Make a new database.
		DALDARELMain.ws = UpgradeSupport.DAODBEngine_definst.Workspaces(0)
		' Creates a Jet 4.0 format database. CreateDatabase fails if LSP_Lite.mdb already exists,
		' so this sub relies on running only when lssinsky.dll is absent.
		DALDARELMain.db = DALDARELMain.ws.CreateDatabase(ProgramPath & "\LSP_Lite.mdb", DAO.LanguageConstants.dbLangGeneral, DAO.DatabaseTypeEnum.dbVersion40)
		
		'set up fields
		DALDARELMain.td = DALDARELMain.db.CreateTableDef("Users")
		DALDARELMain.FNfd = DALDARELMain.td.CreateField("FullName", DAO.DataTypeEnum.dbText, 61)
		DALDARELMain.Nfd = DALDARELMain.td.CreateField("FirstName", DAO.DataTypeEnum.dbText, 30)
		DALDARELMain.SNfd = DALDARELMain.td.CreateField("LastName", DAO.DataTypeEnum.dbText, 30)
		DALDARELMain.SEXfd = DALDARELMain.td.CreateField("Sex", DAO.DataTypeEnum.dbText, 1)
		' Age is stored as text of up to 3 characters, so values such as "100" fit but are not
		' numeric in the database.
		Dim Afd = DALDARELMain.td.CreateField("Age", DAO.DataTypeEnum.dbText, 3)
		Dim RePfd = DALDARELMain.td.CreateField("Replyto", DAO.DataTypeEnum.dbText, 50)
		Dim Compfd = DALDARELMain.td.CreateField("Comp", DAO.DataTypeEnum.dbText, 50)
		Dim EMNOfd = DALDARELMain.td.CreateField("EMNO", DAO.DataTypeEnum.dbText, 50)
		Dim Phfd = DALDARELMain.td.CreateField("Phone", DAO.DataTypeEnum.dbText, 30)
		Dim Dayfd = DALDARELMain.td.CreateField("Date", DAO.DataTypeEnum.dbDate)
		Dim Timefd = DALDARELMain.td.CreateField("Time", DAO.DataTypeEnum.dbDate)
		' Scores is a single text field of up to 161 characters, so all answers for a profile go
		' into one string.
		DALDARELMain.ANSfd = DALDARELMain.td.CreateField("Scores", DAO.DataTypeEnum.dbText, 161)
		DALDARELMain.PWfd = DALDARELMain.td.CreateField("Password", DAO.DataTypeEnum.dbText, 10)
		Dim DOfd = DALDARELMain.td.CreateField("Display_options", DAO.DataTypeEnum.dbBoolean)
		Dim Hidfd = DALDARELMain.td.CreateField("Hidden", DAO.DataTypeEnum.dbBoolean)
		DALDARELMain.td.Fields.Append(DALDARELMain.FNfd)
		DALDARELMain.td.Fields.Append(DALDARELMain.Nfd)
		DALDARELMain.td.Fields.Append(DALDARELMain.SNfd)
		DALDARELMain.td.Fields.Append(DALDARELMain.SEXfd)
		DALDARELMain.td.Fields.Append(Afd)
		DALDARELMain.td.Fields.Append(RePfd)
		DALDARELMain.td.Fields.Append(Compfd)
		DALDARELMain.td.Fields.Append(EMNOfd)
		DALDARELMain.td.Fields.Append(Phfd)
		DALDARELMain.td.Fields.Append(Dayfd)
		DALDARELMain.td.Fields.Append(Timefd)
		DALDARELMain.td.Fields.Append(DALDARELMain.ANSfd)
		DALDARELMain.td.Fields.Append(DALDARELMain.PWfd)
		DALDARELMain.td.Fields.Append(DOfd)
		DALDARELMain.td.Fields.Append(Hidfd)
		DALDARELMain.db.TableDefs.Append(DALDARELMain.td)
		' The same td variable is reused for the second table; this is safe only because the Users
		' TableDef was already appended to the database above.
		DALDARELMain.td = DALDARELMain.db.CreateTableDef("Passwords")
		Dim PasswordField = DALDARELMain.td.CreateField("Password", DAO.DataTypeEnum.dbText, 10)
		Dim Genfd = DALDARELMain.td.CreateField("ProfilesGenerated", DAO.DataTypeEnum.dbInteger)
		Dim Remfd = DALDARELMain.td.CreateField("ProfilesRemaining", DAO.DataTypeEnum.dbInteger)
		' Compfd is reused for the Passwords table's Company field; the Users table's Comp field
		' was already appended, so reassigning the variable does not affect it.
		Compfd = DALDARELMain.td.CreateField("Company", DAO.DataTypeEnum.dbText, 60)
		Dim DateCfd = DALDARELMain.td.CreateField("DateCreated", DAO.DataTypeEnum.dbDate)
		Dim Lastfd = DALDARELMain.td.CreateField("LastUsed", DAO.DataTypeEnum.dbDate)
		Dim Depfd = DALDARELMain.td.CreateField("Department", DAO.DataTypeEnum.dbText, 60)
		Dim LastUfd = DALDARELMain.td.CreateField("LastUser", DAO.DataTypeEnum.dbText, 61)
		Dim ECGfd = DALDARELMain.td.CreateField("EmailToCandidate", DAO.DataTypeEnum.dbBoolean)
		Dim RTypefd = DALDARELMain.td.CreateField("ReportType", DAO.DataTypeEnum.dbText, 1)
		Dim MaxRTypefd = DALDARELMain.td.CreateField("MaxReportType", DAO.DataTypeEnum.dbText, 50)
		
		Dim Rfd = DALDARELMain.td.CreateField("raw_scores", DAO.DataTypeEnum.dbText, 50)
		Dim Pfd = DALDARELMain.td.CreateField("percentiles", DAO.DataTypeEnum.dbText, 50)
		Dim FFont3 = DALDARELMain.td.CreateField("font3", DAO.DataTypeEnum.dbText, 50)
		Dim FFont4 = DALDARELMain.td.CreateField("font4", DAO.DataTypeEnum.dbText, 50)
		Dim FFont5 = DALDARELMain.td.CreateField("font5", DAO.DataTypeEnum.dbText, 50)
		Dim FHeader = DALDARELMain.td.CreateField("header", DAO.DataTypeEnum.dbText, 50)
		Dim FUsed = DALDARELMain.td.CreateField("usedalready", DAO.DataTypeEnum.dbText, 50)
		Dim FExpl_mat = DALDARELMain.td.CreateField("expl_mat", DAO.DataTypeEnum.dbText, 50)
		Dim FC_emails = DALDARELMain.td.CreateField("client_email", DAO.DataTypeEnum.dbText, 50)
		Dim FC_name = DALDARELMain.td.CreateField("client_name", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp1 = DALDARELMain.td.CreateField("xPart1", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp2 = DALDARELMain.td.CreateField("xPart2", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp3 = DALDARELMain.td.CreateField("xPart3", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp4 = DALDARELMain.td.CreateField("xPart4", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp5 = DALDARELMain.td.CreateField("xPart5", DAO.DataTypeEnum.dbText, 50)
		Dim Fxp6 = DALDARELMain.td.CreateField("xPart6", DAO.DataTypeEnum.dbText, 50)
		Dim Fxin = DALDARELMain.td.CreateField("xIntro", DAO.DataTypeEnum.dbText, 50)
		Dim Fxgr = DALDARELMain.td.CreateField("xGraph", DAO.DataTypeEnum.dbText, 50)
		Dim Fxco = DALDARELMain.td.CreateField("xConclusion", DAO.DataTypeEnum.dbText, 50)
		Dim Fxsm = DALDARELMain.td.CreateField("xSummary", DAO.DataTypeEnum.dbText, 50)
		Dim Fxcompetencies = DALDARELMain.td.CreateField("competencies", DAO.DataTypeEnum.dbText, 50)
		Dim Forgran = DALDARELMain.td.CreateField("organization", DAO.DataTypeEnum.dbText, 50)
		Dim Ffont1 = DALDARELMain.td.CreateField("font1", DAO.DataTypeEnum.dbText, 50)
		Dim Ffont2 = DALDARELMain.td.CreateField("font2", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp1 = DALDARELMain.td.CreateField("RxPart1", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp2 = DALDARELMain.td.CreateField("RxPart2", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp3 = DALDARELMain.td.CreateField("RxPart3", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp4 = DALDARELMain.td.CreateField("RxPart4", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp5 = DALDARELMain.td.CreateField("RxPart5", DAO.DataTypeEnum.dbText, 50)
		Dim RFxp6 = DALDARELMain.td.CreateField("RxPart6", DAO.DataTypeEnum.dbText, 50)
		Dim RFxin = DALDARELMain.td.CreateField("RxIntro", DAO.DataTypeEnum.dbText, 50)
		Dim RFxgr = DALDARELMain.td.CreateField("RxGraph", DAO.DataTypeEnum.dbText, 50)
		Dim RFxco = DALDARELMain.td.CreateField("RxConclusion", DAO.DataTypeEnum.dbText, 50)
		Dim RFxsm = DALDARELMain.td.CreateField("RxSummary", DAO.DataTypeEnum.dbText, 50)
		Dim RFxcompetencies = DALDARELMain.td.CreateField("Rcompetencies", DAO.DataTypeEnum.dbText, 50)
		Dim RForgran = DALDARELMain.td.CreateField("Rorganization", DAO.DataTypeEnum.dbText, 50)
		Dim RRfd = DALDARELMain.td.CreateField("Rraw_scores", DAO.DataTypeEnum.dbText, 50)
		Dim RPfd = DALDARELMain.td.CreateField("Rpercentiles", DAO.DataTypeEnum.dbText, 50)

		' Append order decides the column order in the new table, and it differs from the
		' CreateField order here (LastUser comes before Department).
		DALDARELMain.td.Fields.Append(PasswordField)
		DALDARELMain.td.Fields.Append(Genfd)
		DALDARELMain.td.Fields.Append(Remfd)
		DALDARELMain.td.Fields.Append(Compfd)
		DALDARELMain.td.Fields.Append(DateCfd)
		DALDARELMain.td.Fields.Append(Lastfd)
		DALDARELMain.td.Fields.Append(LastUfd)
		DALDARELMain.td.Fields.Append(Depfd)
		DALDARELMain.td.Fields.Append(ECGfd)
		DALDARELMain.td.Fields.Append(RTypefd)
		DALDARELMain.td.Fields.Append(MaxRTypefd)

		DALDARELMain.td.Fields.Append(Rfd)
		DALDARELMain.td.Fields.Append(Pfd)
		DALDARELMain.td.Fields.Append(FFont3)
		DALDARELMain.td.Fields.Append(FFont4)
		DALDARELMain.td.Fields.Append(FFont5)
		DALDARELMain.td.Fields.Append(FHeader)
		DALDARELMain.td.Fields.Append(FUsed)
		DALDARELMain.td.Fields.Append(FExpl_mat)
		DALDARELMain.td.Fields.Append(FC_emails)
		DALDARELMain.td.Fields.Append(FC_name)
		DALDARELMain.td.Fields.Append(Fxp1)
		DALDARELMain.td.Fields.Append(Fxp2)
		DALDARELMain.td.Fields.Append(Fxp3)
		DALDARELMain.td.Fields.Append(Fxp4)
		DALDARELMain.td.Fields.Append(Fxp5)
		DALDARELMain.td.Fields.Append(Fxp6)
		DALDARELMain.td.Fields.Append(Fxin)
		DALDARELMain.td.Fields.Append(Fxgr)
		DALDARELMain.td.Fields.Append(Fxco)
		DALDARELMain.td.Fields.Append(Fxsm)
		DALDARELMain.td.Fields.Append(Fxcompetencies)
		DALDARELMain.td.Fields.Append(Forgran)
		DALDARELMain.td.Fields.Append(Ffont1)
		DALDARELMain.td.Fields.Append(Ffont2)
		DALDARELMain.td.Fields.Append(RFxp1)
		DALDARELMain.td.Fields.Append(RFxp2)
		DALDARELMain.td.Fields.Append(RFxp3)
		DALDARELMain.td.Fields.Append(RFxp4)
		DALDARELMain.td.Fields.Append(RFxp5)
		DALDARELMain.td.Fields.Append(RFxp6)
		DALDARELMain.td.Fields.Append(RFxin)
		DALDARELMain.td.Fields.Append(RFxgr)
		DALDARELMain.td.Fields.Append(RFxco)
		DALDARELMain.td.Fields.Append(RFxsm)
		DALDARELMain.td.Fields.Append(RFxcompetencies)
		DALDARELMain.td.Fields.Append(RForgran)
		DALDARELMain.td.Fields.Append(RRfd)
		DALDARELMain.db.TableDefs.Append(DALDARELMain.td)
		' Closing the database and the workspace releases the file before the marker files below
		' are written.
		DALDARELMain.db.Close()
		DALDARELMain.ws.Close()
		
		DALDARELMain.ff = FreeFile
		' supplier.cod must exist; LoginForm_Load checks for it before calling this sub, otherwise
		' FileOpen raises an error.
		FileOpen(DALDARELMain.ff, ProgramPath & "\supplier.cod", OpenMode.Input)
		Input(DALDARELMain.ff, DALDARELMain.supplier)
		' FileClose with no argument closes every file this program has open through FreeFile
		' numbers, not only the one just read.
		FileClose()
		Call DALDARELMain.gosupplier()
		Dim holdreg As Object
		Dim t, register As Object
		holdreg = "****"
		DALDARELMain.ff = FreeFile
		' Each character of holdreg gets its code raised by 80, so a 4-character value gives a
		' 4-character result written to daldarel.pin.
		For t = 1 To Len(holdreg)
			register = register & Chr(Asc(Mid(holdreg, t, 1)) + 80)
		Next 
		FileOpen(DALDARELMain.ff, ProgramPath & "\daldarel.pin", OpenMode.Output)
		PrintLine(DALDARELMain.ff, register)
		FileClose(DALDARELMain.ff)
		' Builds ten random decimal digits with a cryptographic generator and appends them to
		' whatever DALDARELMain.Key already holds.
		Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
			For j As Integer = 1 To 10
				DALDARELMain.Key = DALDARELMain.Key & CStr(RandomDigit(rng))
			Next
		End Using
		' Wrapping the digits in "0" and "1" gives a 12-character key when Key starts empty, e.g.
		' "0" + "4071938265" + "1".
		DALDARELMain.Key = "0" & DALDARELMain.Key & "1"
		Dim d As Integer
		DALDARELMain.HoldKey = ""
		' Each key character is shifted up by 80 before it is saved, e.g. "0" (code 48) becomes
		' code 128. The file lssinsky.dll is therefore the first-run marker that LoginForm_Load
		' looks for.
		For d = 1 To Len(DALDARELMain.Key)
			DALDARELMain.HoldKey = DALDARELMain.HoldKey & Chr(Asc(Mid(DALDARELMain.Key, d, 1)) + 80)
		 
		Next
		DALDARELMain.ff = FreeFile
		FileOpen(DALDARELMain.ff, ProgramPath & "\lssinsky.dll", OpenMode.Output)
		PrintLine(DALDARELMain.ff, DALDARELMain.HoldKey)
		FileClose(DALDARELMain.ff)
		KeyDisplay.Show()
		' Setting the label to "0" marks no profile credits, which together with a missing
		' lsskz.dll sends LoginForm_Load into the demo-mode prompt.
		KeyDisplay.ProfilesLabel.Text = "0"
		Dim holdstring As String = ""
		' The program path is stored with each character code raised by 40, e.g. "C" (67) becomes
		' "k" (107); LoginForm_Load reverses this by subtracting 40.
		For d = 1 To Len(ProgramPath)
			holdstring = holdstring & Chr(Asc(Mid(ProgramPath, d, 1)) + 40)
		Next d
		DALDARELMain.ff = FreeFile
		' The encoded path is written both to the WinDir folder and to the program folder, so the
		' load check has a fallback copy when the WinDir one is missing.
		FileOpen(DALDARELMain.ff, WinDir & "\lssinstd.dll", OpenMode.Output)
		PrintLine(DALDARELMain.ff, holdstring)
		FileClose(DALDARELMain.ff)
		FileOpen(DALDARELMain.ff, ProgramPath & "\lssinstd.dll", OpenMode.Output)
		PrintLine(DALDARELMain.ff, holdstring)
		FileClose(DALDARELMain.ff)
	End Sub
	''' <summary>
	''' Returns a uniform digit 0–9. Bytes 250–255 are redrawn because 250 is the largest multiple
	''' of 10 that fits in a byte, so each digit comes from exactly 25 byte values; e.g. byte 137
	''' gives 7.
	''' </summary>
	Private Shared Function RandomDigit(ByVal rng As RandomNumberGenerator) As Integer
		Dim b(0) As Byte
		Do
			rng.GetBytes(b)
		Loop While b(0) >= 250
		Return b(0) Mod 10
	End Function
	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
		End
	End Sub
	''' <summary>
	''' Startup sequence: set paths, stop if supplier.cod is missing, run FirstTime when
	''' lssinsky.dll is absent, then compare the stored install path with the current one. When no
	''' credits remain, it finally offers PIN entry or demo mode.
	''' </summary>
	Private Sub LoginForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		DALDARELMain.expl_mat = "Worker"
		Me.Text = "Learning Styles Lite Login Form"
		DALDARELMain.ProgramPath = My.Application.Info.DirectoryPath
		Dim ff, errorvalue As Short
		Dim st As String
		Dim tempname As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(128)
		Dim nSize As Short
		tempname.Value = Space(128)
		nSize = 128
		errorvalue = DALDARELMain.GetWindowsDirectory(tempname.Value, nSize)
		' WinDir is taken from the ApplicationData folder; every later read and write of the
		' WinDir copy of lssinstd.dll uses this value.
		DALDARELMain.WinDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
		If Dir(DALDARELMain.ProgramPath & "\supplier.cod") = "" Then MsgBox("Your supplier code file 'supplier.cod' is not correctly installed.  It should be in the same folder as your program.  Please move it to the correct location and re-start.  ") : End
		st = Dir(DALDARELMain.ProgramPath & "\lssinsky.dll")
		
		If st = "" Then
			Call FirstTime(DALDARELMain.WinDir, DALDARELMain.ProgramPath)
		End If
		' When the WinDir copy exists the check is strict, but when it is missing only the copy in
		' the program folder is read and the check is looser.
		st = Dir(DALDARELMain.WinDir & "\lssinstd.dll")
		If st = "" Then
			
			'added dll because win95 may be set to hide extensions
			ff = FreeFile
			FileOpen(ff, DALDARELMain.ProgramPath & "\lssinstd.dll", OpenMode.Input, ,OpenShare.Shared)
			Input(ff, st)
			FileClose(ff)
			Dim d As Integer
			Dim clearstr As String = ""
			For d = 1 To Len(st)
				clearstr = clearstr & Chr(Asc(Mid(st, d, 1)) - 40)
			Next d
			' Mid(clearstr, 3) drops the first two characters (normally the drive letter and
			' colon) and only needs to appear inside ProgramPath. For example, a stored
			' "C:\Apps\X" passes when the program now runs from "D:\Apps\X".
			If InStr(1, DALDARELMain.ProgramPath, Mid(clearstr, 3)) = 0 Then
				DALDARELMain.result = MsgBox("This is not the original installation!  If you have moved the WinDALDAREL folder you must move it back to it's original location - " & clearstr & ".  If you have re-installed this program you must notify Brirolor.  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Authentication error")
				End
			End If
		Else
			
			ff = FreeFile
			FileOpen(ff, DALDARELMain.WinDir & "\lssinstd.dll", OpenMode.Input, ,OpenShare.Shared)
			Input(ff, st)
			FileClose(ff)
			Dim d As Integer
			Dim clearstr As String = ""
			For d = 1 To Len(st)
				clearstr = clearstr & Chr(Asc(Mid(st, d, 1)) - 40)
			Next d
			' Here the decoded path must equal ProgramPath exactly, including letter case and
			' drive, or the program ends after the message.
			If DALDARELMain.ProgramPath <> clearstr Then
				DALDARELMain.result = MsgBox("This is not the original installation!  If you have moved the WinDALDAREL folder you must move it back to it's original location - " & clearstr & ".  If you have re-installed this program you must notify Brirolor.  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Authentication error")
				End
			End If
		End If
		
		' Demo prompt appears only when the credits label reads zero and lsskz.dll is absent from
		' the program folder.
		If Val(KeyDisplay.ProfilesLabel.Text) = 0 And Dir(DALDARELMain.ProgramPath & "\lsskz.dll") = "" Then
			DALDARELMain.newpin = InputBox("This program is running in DEMO mode." & Chr(13) & Chr(13) & "You may login on the following screen using the password 'DEMO' to try out all features of the program, however all profiles will have a certain random element built into the output to prevent them from being used for commercial purposes." & Chr(13) & Chr(13) & "You may recover all 'DEMO' profiles by registering the product with Brirolor." & Chr(13) & Chr(13) & "If you have already registered this program, please enter below the PIN number you received from Brirolor." & Chr(13) & Chr(13) & "LEAVE 'DEMO' IN THIS FIELD TO CONTINUE IN DEMO MODE", "Registration Check - Enter PIN number", "DEMO")
			' Val("DEMO") is 0, so leaving the default text, or entering anything that does not
			' start with a number, skips PIN handling and falls through to demo setup.
			If Val(DALDARELMain.newpin) <> 0 Then
				' A valid PIN has exactly 4 characters and a value of at least 1000, so "0123"
				' (123/1000 < 1) and "12345" are rejected, as is the literal "****".
				If Len(DALDARELMain.newpin) <> 4 Or Val(DALDARELMain.newpin) / 1000 < 1 Or DALDARELMain.newpin = "****" Then
					DALDARELMain.result = MsgBox("This is not a valid PIN number.  The program will continue to run in DEMO mode.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, "Invalid PIN number")
				Else
					' Calling the KeyDisplay update handler directly records the PIN held in
					' DALDARELMain.newpin; newpin is kept here, unlike the demo path that clears
					' it.
					KeyDisplay.Update_Click(Nothing, New System.EventArgs())
					'write new registration
					MsgBox("Thank you for registering this program!" + Chr(13) + Chr(13) + "IMPORTANT NEXT STEP" + Chr(13) + Chr(13) + "To release your profile credits just enter the credit key you obtained from Brirolor into the Credit-Key field of the Maintenance Window which has just opened." + Chr(13) + Chr(13) + "Look for the words in cream: Enter your new credit release code here." + Chr(13) + Chr(13) + "Enter Profile Release Code." + Chr(13) + Chr(13) + "Then click the 'Release Credits' button.")
					
					KeyDisplay.SendToBack()
					' New profiles stay disabled even after a PIN is accepted, and the password
					' box is prefilled with DEMO; credits still have to be released in the
					' maintenance window.
					MainForm.NewProfileButton.Enabled = False
					Me.PasswordText.Text = "DEMO"
					Exit Sub
				End If
			End If
			' The demo path also applies when an invalid PIN was entered, since the rejected case
			' falls out of the inner If to these lines.
			MainForm.NewProfileButton.Enabled = False
			PasswordText.Text = "DEMO"
			DALDARELMain.newpin = ""
		End If
		Exit Sub
		Resume Next
LoginForm_Load_Error: 
		DALDARELMain.result = MsgBox("values are:  windir " + DALDARELMain.WinDir + "; ProgramPath " + DALDARELMain.ProgramPath + ":")
		End
	End Sub
	''' <summary>
	''' Validates the typed password, then lets KeyDisplay.Authentication decide; only when
	''' DALDARELMain.nonauthentic is false does it hide this form and start the main program.
	''' </summary>
	Private Sub LoginButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoginButton.Click
		DALDARELMain.resLogin = False
		DALDARELMain.Password = Trim(PasswordText.Text)
		If DALDARELMain.Password = "" Then
			DALDARELMain.result = MsgBox("You must enter your Administrator's Password")
			Exit Sub
		End If
		Dim saveit As String = DALDARELMain.Password
		' A leading "x" sets resLogin and is stripped before checking, e.g. "xabc" becomes
		' password "abc" with resLogin True.
		If VB.Left(saveit, 1) = "x" Then DALDARELMain.resLogin = True : DALDARELMain.Password = Mid(DALDARELMain.Password, 2)
		Call CGI4RTN.scantext(DALDARELMain.Password)
		' InStr returns a position, so any non-zero result for "?" or "'" counts as true and
		' rejects the password.
		If InStr(1, DALDARELMain.Password, "?") Or InStr(1, DALDARELMain.Password, "'") Then
			DALDARELMain.result = MsgBox("Passwords may only contain letters and numbers.  ")
			Exit Sub
		End If
		' ProgramPath is reset here because Authentication and MainStartup read it from the shared
		' module.
		DALDARELMain.ProgramPath = My.Application.Info.DirectoryPath
		KeyDisplay.Authentication()
		
		If DALDARELMain.nonauthentic Then Exit Sub
		
		Me.Hide()
		Background.Show()
		DALDARELMain.MainStartup()
	End Sub
	Public Sub Sub_Main()
		
		' In .NET, we can initialized our forms by using the parameterless constructor.  This
		' has been placed here for Compatibility.
	End Sub
	''' <summary>
	''' Enter (code 13) runs the same login as the button. The character is written back unchanged
	''' and only marked handled when its code is 0, so normal typing reaches the text box.
	''' </summary>
	Private Sub PasswordText_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PasswordText.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then LoginButton_Click(LoginButton, New System.EventArgs())
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class

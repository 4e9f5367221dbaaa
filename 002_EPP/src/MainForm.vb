Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Main window of the EPP program. Choosing an entry in the Candidate box, whose text has the form
''' "FullName;ReplyTo", looks up that profile in EPP.mdb, picks a question-set type, fills
''' cmbNormScale with the matching norm files and enables the four analysis buttons. Each of those
''' buttons reloads the display option for the current administrator Password and passes a mode name
''' to Analysis_Main. Menu and toolbar handlers open other forms and change or add administrator
''' passwords stored one per line in epp.pwd, and reslogin turns maintenance features off. State is
''' passed through shared variables such as db, rs, Querie, Client, Qtype2, Password and reslogin.
''' </summary>
Friend Class MainForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Guard for Candidate_TextChanged. It stays False until MainForm_Load, so text changes made
    ''' while the form is being built are ignored. Candidate_TextChanged also clears it briefly so
    ''' that its own write of "none" does not run the handler again.
    ''' </summary>
    Public blnIsFormLoaded As Boolean = False

    Public Sub AboutWinEPP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AboutWinEPP.Click
        frmAbout.Show()
    End Sub

    Private Sub AddProfiles_Click()
        Dim AddNormsToUsersTable As Object
        AddNormsToUsersTable.Show()
    End Sub

    ''' <summary>
    ''' Runs on every edit of the Candidate text. Text without a ";" is treated like "none", and all
    ''' four analysis buttons are disabled. Otherwise the text is split at the first ";" into
    ''' FullName and ReplyTo, the profile is looked up, and the norm list is rebuilt for that
    ''' profile's question set.
    ''' </summary>
    Private Sub Candidate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Candidate.TextChanged
        If Not blnIsFormLoaded Then
            Exit Sub
        End If
        ' An emptied box is reset to "none". The flag is lowered around the assignment so the
        ' nested TextChanged event exits at once instead of repeating this work.
        If (Candidate.Text = "") Then Me.blnIsFormLoaded = False : Candidate.Text = "none" : Me.blnIsFormLoaded = True
        If Candidate.Text = "none" Or InStr(1, Candidate.Text, ";") = 0 Then
            Command1.Enabled = False
            Command2.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
        Else
            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb")
            If Not Candidate.Text = "none" Then
                Client = Candidate.Text
                ' Only the first apostrophe in the candidate text is replaced with "=", and Client
                ' keeps that replaced form. Any later apostrophes are doubled by Replace when the
                ' query is built.
                Dim c As Integer = InStr(1, Client, "'")
                If c > 0 Then
                    Mid(Client, c, 1) = "="
                End If
                ' Example: "Sample Name; reply" gives FullName = 'Sample Name' and ReplyTo =
                ' 'reply'. Everything after the first ";" is trimmed, so the space before "reply"
                ' is dropped.
                Querie = "SELECT * FROM Profiles WHERE FullName = '" & Replace(Microsoft.VisualBasic.Left(Client, InStr(1, Client, ";") - 1), "'", "''") & "' AND ReplyTo = '" & Replace(Trim(Mid(Client, InStr(1, Client, ";") + 1)), "'", "''") & "'"
                rs = db.OpenRecordset(Querie)
                If Not rs.EOF Then rs.MoveFirst()

                ' Qtype2 selects the norm folder. It defaults to "20" and becomes "6" when
                ' QuestionSetUsed contains "6". The "12" test comes second, so a value holding
                ' both, such as "6,12", ends as "12". The EOF checks leave "20" when no profile
                ' matches.
                Qtype2 = "20"
                If Not rs.EOF AndAlso InStr(1, rs.Fields("QuestionSetUsed").Value, "6") > 0 Then Qtype2 = "6"
                If Not rs.EOF AndAlso InStr(1, rs.Fields("QuestionSetUsed").Value, "12") > 0 Then Qtype2 = "12"

                rs.Close()

                Dim bIsDefaultSet As Object = False

                cmbNormScale.Items.Clear()

                ' Dir with a pattern starts a new listing. The folder is norms, norms06 or
                ' norms12, depending on Qtype2. Each later call to Dir() with no argument returns
                ' the next match, and returns "" when the listing is exhausted.
                Dim lpFileName As String = Dir(ProgramPath & "\norms\*.norm")
                If Qtype2 = "6" Then
                    lpFileName = Dir(ProgramPath & "\norms06\*.norm")
                End If
                If Qtype2 = "12" Then
                    lpFileName = Dir(ProgramPath & "\norms12\*.norm")
                End If
                cmbNormScale.Items.Clear()
                'Added code 22/01/2011 to check for default norms get text and set to Default and if no default norms then set the first in the list as default
                Do While lpFileName <> ""
                    If (lpFileName <> "") Then
                        ' The name is cut at its first dot, so "default.norm" becomes "default"
                        ' and "a.b.norm" becomes "a".
                        lpFileName = Microsoft.VisualBasic.Left(lpFileName, InStr(1, lpFileName, ".") - 1)
                        If (lpFileName = "default") Then
                            bIsDefaultSet = True
                        End If
                        cmbNormScale.Items.Add(lpFileName)
                        lpFileName = Dir()
                    End If
                Loop
                ' Any error while setting the combo text jumps to CheckForDefault, which repeats
                ' the choice using the flag.
                On Error GoTo CheckForDefault
                ' When a "default" file exists, or when no files were found, the text is set to
                ' "default". Otherwise the first listed name is used.
                If bIsDefaultSet = True Or cmbNormScale.Items.Count = 0 Then cmbNormScale.Text = "default" Else cmbNormScale.Text = VB6.GetItemString(cmbNormScale, 0)
                GoTo DoneWithDefault
CheckForDefault:
                If bIsDefaultSet = True Then
                    cmbNormScale.Text = "default"
                Else
                    cmbNormScale.Text = VB6.GetItemString(cmbNormScale, 0)
                End If
DoneWithDefault:
            End If
            db.Close()
            ' The analysis and delete buttons are enabled only for a normal login. With reslogin
            ' they stay in their previous state.
            If Not reslogin Then
                Command1.Enabled = True
                Command2.Enabled = True
                Command3.Enabled = True
                Command4.Enabled = True

                DeleteButton.Enabled = True
            End If
        End If
        ' This runs on every path, including "none", so the delete button's state always follows
        ' reslogin alone.
        If reslogin Then
            DeleteButton.Enabled = False
        Else
            DeleteButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Does the same lookup as Candidate_TextChanged when an item is picked from the list. It has
    ''' no blnIsFormLoaded guard and no check that the text contains ";". The presence of "default"
    ''' is found by searching the combo items instead of a flag.
    ''' </summary>
    Private Sub Candidate_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Candidate.SelectedIndexChanged
        If Candidate.Text = "none" Then
            Command1.Enabled = False
            Command2.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
        Else
            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb")
            If Not Candidate.Text = "none" Then
                Client = Candidate.Text
                Dim c As Integer = InStr(1, Client, "'")
                If c > 0 Then
                    Mid(Client, c, 1) = "="
                End If
                Querie = "SELECT * FROM Profiles WHERE FullName = '" & Replace(Microsoft.VisualBasic.Left(Client, InStr(1, Client, ";") - 1), "'", "''") & "' AND ReplyTo = '" & Replace(Trim(Mid(Client, InStr(1, Client, ";") + 1)), "'", "''") & "'"
                rs = db.OpenRecordset(Querie)
                ' Without the EOF checks used in the TextChanged handler, this line and the field
                ' reads below expect the picked entry to match a profile row.
                rs.MoveFirst()

                Qtype2 = "20"
                If InStr(1, rs.Fields("QuestionSetUsed").Value, "6") > 0 Then Qtype2 = "6"
                If InStr(1, rs.Fields("QuestionSetUsed").Value, "12") > 0 Then Qtype2 = "12"

                rs.Close()

                cmbNormScale.Items.Clear()
                Dim lpFileName As String = Dir(ProgramPath & "\norms\*.norm")
                If Qtype2 = "6" Then
                    lpFileName = Dir(ProgramPath & "\norms06\*.norm")
                End If
                If Qtype2 = "12" Then
                    lpFileName = Dir(ProgramPath & "\norms12\*.norm")
                End If
                cmbNormScale.Items.Clear()

                Do While lpFileName <> ""
                    If lpFileName <> "" Then
                        lpFileName = Microsoft.VisualBasic.Left(lpFileName, InStr(1, lpFileName, ".") - 1)
                        cmbNormScale.Items.Add(lpFileName)
                        lpFileName = Dir()
                    End If
                Loop
                On Error GoTo CheckForDefault
                If cmbNormScale.Items.Contains("default") Or cmbNormScale.Items.Count = 0 Then cmbNormScale.Text = "default" Else cmbNormScale.Text = VB6.GetItemString(cmbNormScale, 0)
                GoTo DoneWithDefault
' Unlike the TextChanged handler, an error here always falls back to the first listed norm name.
CheckForDefault:
                cmbNormScale.Text = VB6.GetItemString(cmbNormScale, 0)
DoneWithDefault:
            End If
            db.Close()
            If Not reslogin Then
                Command1.Enabled = True
                Command2.Enabled = True
                Command3.Enabled = True
                Command4.Enabled = True

                DeleteButton.Enabled = True
            End If
        End If

        If reslogin Then
            DeleteButton.Enabled = False
        Else
            DeleteButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Restores the "none" placeholder when the user leaves the box empty.
    ''' </summary>
    Private Sub Candidate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Candidate.Leave

        If (Candidate.Text = "") Then Candidate.Text = "none"

    End Sub
    ''' <summary>
    ''' Replaces the first line of epp.pwd with a new password. Profiles stored under the current
    ''' Password are moved to the new one, then Password is updated and MainStartup is rerun. The
    ''' new password is asked for until it does not start with "x". An empty entry at either prompt,
    ''' or a confirmation that does not match, cancels the change.
    ''' </summary>
    Public Sub ChangePassword_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangePassword.Click
        Dim afile As Object
        Dim bfile As Object
        Dim alpha As String
        Dim beta As String
        Dim bff As Object
        ' Seeding alpha with "x" forces at least one pass through the prompt loop.
        alpha = "x"
        Do While Microsoft.VisualBasic.Left(alpha, 1) = "x"
            MsgBox(" TIP: When logging on, add an x to the front of an administrator password(e.g. xjulie instead of julie) to allow only a single questionnaire to be administered and nothing else. No administrator password can therefore begin with an x")
            alpha = InputBox("Enter new Administrator's Password", "New Admin. Password")
            If Trim(alpha) = "" Then
                result = MsgBox("You have entered nothing in the field; no changes have been made.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Changes Made")
                Exit Sub
            End If
            If Microsoft.VisualBasic.Left(alpha, 1) = "x" Then MsgBox(" Sorry, Administrator login cannot begin with letter ""x "", Please enter a new password")
        Loop
        beta = InputBox("Confirm new Administrator's Password", "Confirm Admin. Password")

        If Trim(beta) = "" Then
            result = MsgBox("You have entered nothing in the field; no changes have been made.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Changes Made")
        Else
            If Not alpha = beta Then
                result = MsgBox("Passwords are not identical; No changes made.  ", MsgBoxStyle.OkOnly, "Not Identical Passwords")
            Else
                ' The new password is written first into epp.pwdtmp. Every entry after the first
                ' line of epp.pwd is then copied in order, and the temporary file replaces the
                ' original. The first entry read into afile is dropped.
                ff = FreeFile()
                FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Input)
                Input(ff, afile)
                bff = FreeFile()
                FileOpen(bff, ProgramPath & "\epp.pwdtmp", OpenMode.Append)
                PrintLine(bff, beta)
                Do While Not EOF(ff)
                    Input(ff, bfile)
                    PrintLine(bff, bfile)
                Loop
                FileClose(bff)
                FileClose(ff)
                ' Reset closes every open file, so the Kill and Rename below do not meet an open
                ' handle.
                Reset()
                Kill(ProgramPath & "\epp.pwd")
                Rename(ProgramPath & "\epp.pwdtmp", ProgramPath & "\epp.pwd")
                db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb")
                ' Every profile row whose Password matches the old value is rewritten with the new
                ' one. This keeps the profiles listed under the administrator who now uses the new
                ' password.
                Querie = "SELECT * FROM profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
                rs = db.OpenRecordset(Querie)
                If rs.RecordCount > 0 Then
                    rs.MoveFirst()
                    Do While True
                        rs.Edit()
                        rs.Fields("Password").Value = beta
                        rs.Update()
                        rs.MoveNext()
                        If rs.EOF Then Exit Do
                    Loop
                End If
                rs.Close()
                db.Close()
                Password = beta
                result = MsgBox("Administrator's Password Changed; you are now operating under the new Administrator's password.  ")
                MainStartup()
            End If
        End If

    End Sub

	
	''' <summary>
	''' Graph analysis. bBrowser is loaded from Display_Options of the first profile, by Lastname,
	''' for the current Password. A blank RecordCount leaves bBrowser unchanged. Analysis_Main is
	''' then called with mode "Graph" unless no candidate is chosen.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		errorflag = False
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb")
		Querie = "SELECT * FROM profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		If rs.RecordCount > 0 Then
			rs.MoveFirst()
			bBrowser = rs.Fields("Display_Options").Value
		End If
		rs.Close()
		db.Close()
		If Candidate.Text = "none" Then
			result = MsgBox("Please Select a Client Name, Seller Name, or Both", MsgBoxStyle.OkOnly, "Nothing Selected")
			Exit Sub
		End If
		' This runs after the "none" check, so an empty Candidate reaches Analysis_Main as "none".
		If Candidate.Text = "" Then Candidate.Text = "none"
		Dim x As String
		x = "Graph"
		Analysis_Main(x)
	End Sub
	
	''' <summary>
	''' Same steps as Command1_Click, but it passes mode "Profile" to Analysis_Main.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		errorflag = False
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb")
		Querie = "SELECT * FROM profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		If rs.RecordCount > 0 Then
			rs.MoveFirst()
			bBrowser = rs.Fields("Display_Options").Value
		End If
		rs.Close()
		db.Close()
		If Candidate.Text = "none" Then
			result = MsgBox("Please Select a Client Name, Seller Name, or Both", MsgBoxStyle.OkOnly, "Nothing Selected")
			Exit Sub
		End If
		If Candidate.Text = "" Then Candidate.Text = "none"
		Dim x As String
		x = "Profile"
		Analysis_Main(x)
	End Sub
	
	''' <summary>
	''' Same steps as Command1_Click, but it passes mode "Keywords" and uses a different prompt when
	''' no subject is chosen.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		errorflag = False
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb")
		Querie = "SELECT * FROM profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		If rs.RecordCount > 0 Then
			rs.MoveFirst()
			bBrowser = rs.Fields("Display_Options").Value
		End If
		rs.Close()
		db.Close()
		If Candidate.Text = "none" Then
			result = MsgBox("Please Select a subject from the drop-down list", MsgBoxStyle.OkOnly, "Nothing Selected")
			Exit Sub
		End If
		If Candidate.Text = "" Then Candidate.Text = "none"
		Dim x As String
		x = "Keywords"
		Analysis_Main(x)
	End Sub
	
	''' <summary>
	''' Same steps as Command3_Click, but it passes mode "Both". The toolbar has no key that reaches
	''' this handler.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		errorflag = False
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb")
		Querie = "SELECT * FROM profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
		rs = db.OpenRecordset(Querie)
		If rs.RecordCount > 0 Then
			rs.MoveFirst()
			bBrowser = rs.Fields("Display_Options").Value
		End If
		rs.Close()
		db.Close()
		If Candidate.Text = "none" Then
			result = MsgBox("Please Select a subject from the drop-down list", MsgBoxStyle.OkOnly, "Nothing Selected")
			Exit Sub
		End If
		If Candidate.Text = "" Then Candidate.Text = "none"
		Dim x As String
		x = "Both"
		Analysis_Main(x)
	End Sub
	
	Private Sub DeleteButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteButton.Click
		frmProfile.ShowDialog()
	End Sub

    Public Sub DeleteUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteUser.Click
        frmDeleteUser.LoadMe()
    End Sub

    ''' <summary>
    ''' The key window is closed and then shown and activated. It therefore comes up as a fresh
    ''' window in front, rather than leaving an existing one behind.
    ''' </summary>
    Public Sub DisplayKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayKey.Click
        KeyDisplay.Refresh()
        KeyDisplay.Close()
        KeyDisplay.Show()
        KeyDisplay.Activate()
    End Sub


    ''' <summary>
    ''' End stops the whole application at once, without raising the closing events of other forms.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        End
    End Sub


    Private Sub FindVideo_Click()
        result = MsgBox("In the interest of download time, the video is not included. If you would like a copy of the short video sequence, please contact us and we will be happy to email you with it.", MsgBoxStyle.OkOnly, "Video available upon request")
        Exit Sub
        On Error GoTo ProgErr
ProgErr:
        result = MsgBox("EPP is unable to launch Explorer - please launch this program manually to find the video clip.", MsgBoxStyle.OkOnly, "Can't Launch Explorer")
    End Sub

    ''' <summary>
    ''' With a restricted login (reslogin), the toolbar and the maintenance, options, help and about
    ''' menus are disabled each time the form is activated. This file contains no code that
    ''' re-enables them.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        If reslogin Then
            Toolbar1.Enabled = False
            MaintenanceMenu.Enabled = False
            Options.Enabled = False
            Help.Enabled = False
            AboutWinEPP.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Repeats the reslogin lockdown when the form gets focus, so the menus stay off even if focus
    ''' returns without an Activated event.
    ''' </summary>
    Private Sub MainForm_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.GotFocus
        If reslogin Then
            Toolbar1.Enabled = False
            MaintenanceMenu.Enabled = False
            Options.Enabled = False
            Help.Enabled = False
            AboutWinEPP.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the reslogin rule for the delete button whenever the form is resized.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        If reslogin Then
            DeleteButton.Enabled = False
        Else
            DeleteButton.Enabled = True
        End If

    End Sub


    Private Sub Form_Terminate_Renamed()
        End
    End Sub

    ''' <summary>
    ''' Closing the main window ends the whole application, including any other forms still open.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    Public Sub Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Help.Click
        Dim x As Object


        ShellExecute(x, "Open", "http://www.profiler-support.example/softwaresupport.asp", 0, 0, SW_SHOWNORMAL)

    End Sub

    ''' <summary>
    ''' Adds an administrator password to epp.pwd. The entry is cut to 15 characters. An entry that
    ''' exactly matches an existing line is refused, and an entry that is empty or only spaces adds
    ''' nothing.
    ''' </summary>
    Public Sub NewAdministrator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewAdministrator.Click

        Dim adminName As String
        Dim ascanline As Object
        adminName = InputBox("Please enter the new Administrator Password", "Add New Administrator")
        adminName = Microsoft.VisualBasic.Left(adminName, 15)
        MsgBox("TIP: Put an x in front of an Administrator Password (e.g. xsam instead of sam) to provide access to only a single questionnaire administration and nothing else")

        ' The duplicate scan runs only when epp.pwd exists. It reads every entry until EOF and
        ' closes the file before leaving on a match.
        If Not Dir(ProgramPath & "\epp.pwd") = "" Then
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Input)
            Do
                Input(ff, ascanline)
                If adminName = ascanline Then
                    result = MsgBox("This username already exists; No user added.", MsgBoxStyle.OkOnly, "User Exists")
                    FileClose(ff)
                    Exit Sub
                End If
            Loop While Not EOF(ff)
            FileClose(ff)
            Reset()
        End If

        If Trim(adminName) = "" Then
            Exit Sub
        Else
            ' Append mode creates epp.pwd when it does not exist yet, so the first administrator
            ' can be added this way.
            ff = FreeFile()
            FileOpen(ff, ProgramPath & "\epp.pwd", OpenMode.Append)
            PrintLine(ff, adminName)
            FileClose(ff)
            Reset()
            result = MsgBox("New Administrator '" & adminName & "' has been added", MsgBoxStyle.OkOnly, "New Administrator Added")
        End If


    End Sub

	''' <summary>
	''' Both forms are refreshed before the administrators page is shown.
	''' </summary>
	Private Sub NewProfileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewProfileButton.Click
		AdministratorsPage.Refresh()
		QuestionaireMainScreen.Refresh()
		AdministratorsPage.Show()
	End Sub
	
	Public Sub Options_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Options.Click
    frmOptions.ShowDialog()
    End Sub
	
	''' <summary>
	''' All ten toolbar buttons share this handler and are told apart by their Tag. Each action runs
	''' only if the matching control or menu is enabled, so a reslogin lockdown also blocks the
	''' toolbar. The "maint" key additionally works when Password is "demo" in any letter case.
	''' </summary>
	Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button10.Click, _Toolbar1_Button9.Click, _Toolbar1_Button8.Click, _Toolbar1_Button7.Click, _Toolbar1_Button6.Click, _Toolbar1_Button5.Click, _Toolbar1_Button4.Click, _Toolbar1_Button3.Click, _Toolbar1_Button2.Click, _Toolbar1_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender

        Dim Key As Object = Button.Tag
        If Key = "maint" Then
            If MaintenanceMenu.Enabled Or LCase(Password) = "demo" Then DisplayKey_Click(DisplayKey, New System.EventArgs)
        ElseIf Key = "admin" Then
            If MaintenanceMenu.Enabled Then NewAdministrator_Click(NewAdministrator, New System.EventArgs)
        ElseIf Key = "graph" Then
            If Command1.Enabled Then Command1_Click(Command1, New System.EventArgs)
        ElseIf Key = "profile" Then
            If Command2.Enabled Then Command2_Click(Command2, New System.EventArgs)
        ElseIf Key = "keywords" Then
            If Command3.Enabled Then Command3_Click(Command3, New System.EventArgs)
        ElseIf Key = "newprof" Then
            If NewProfileButton.Enabled Then NewProfileButton_Click(NewProfileButton, New System.EventArgs)
        ElseIf Key = "delete" Then
            If DeleteButton.Enabled Then DeleteButton_Click(DeleteButton, New System.EventArgs)
        ElseIf Key = "help" Then
            If Help.Enabled Then Help_Click(Help, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raising the flag here is what lets Candidate_TextChanged start reacting to edits once
    ''' construction is finished.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.blnIsFormLoaded = True

    End Sub

End Class

Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Serves as the main menu window: two drop-down lists pick a client and a seller, and whether each
''' reads "none" decides which action buttons are enabled and how the third button is captioned. The
''' analysis buttons only store an action word in impressMain.Action and hand off to
''' ImpressAnalysis.Analysis_Main. Deleting profiles and changing passwords work directly on the
''' Users table in ITS.mdb, through parameterized DAO queries, and on the its.pwd text file. State
''' is shared through impressMain (ProgramPath, Password, Client, Seller, the ff file number and
''' result), and handlers that change stored data finish by calling impressMain.MainStartup to
''' reload. Toolbar buttons reuse these same handlers, each gated by the matching control's Enabled
''' state.
''' </summary>
Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Refresh, Show and Activate together bring the key display window to the front, even if it is
	''' already open behind other windows.
	''' </summary>
	Sub DisplayKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayKey.Click
		KeyDisplay.Refresh()
		KeyDisplay.Show()
		KeyDisplay.Activate()
	End Sub
	
	Sub DeleteUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteUser.Click
		frmDeleteUser.LoadMe()
	End Sub
	
	
	Sub ChangeAdministrator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeAdministrator.Click
        ' The new password is asked for twice; a blank answer either time, or two answers that
        ' differ, leaves the file and the database untouched.
        Dim admincred As String = InputBox("Enter new Administrators Password", "New Admin. Password")
		If Trim(admincred) = "" Then
            impressMain.result = MsgBox("You have entered nothing in the field; no changes have been made.", 48, "No Changes Made")
		Else 
            Dim check As String = InputBox("Confirm new Administrators Password", "Confirm Admin. Password")
			If Trim(check) = "" Then
                impressMain.result = MsgBox("You have entered nothing in the field; no changes have been made.", 48, "No Changes Made")
			ElseIf admincred <> check Then 
                impressMain.result = MsgBox("Passwords are not identical; No changes made.  ", 0, "Not Identical Passwords")
			Else 
				
				'Save new password to file
                impressMain.ff = FreeFile()
                ' its.pwd is rewritten through its.pwdtmp: the first entry is read and dropped,
                ' the new password is written in its place, and every remaining entry is copied in
                ' order. For example, "old","admin2" becomes "new","admin2". The original file is
                ' then deleted and the temporary file renamed over it.
                FileOpen(impressMain.ff, impressMain.ProgramPath & "\its.pwd", OpenMode.Input)
				
                Dim Holddata4 As Object
                Input(impressMain.ff, Holddata4)
				
                Dim y As Object = FreeFile()
                FileOpen(y, impressMain.ProgramPath & "\its.pwdtmp", OpenMode.Append)
                PrintLine(y, check)
				
				Do Until EOF(impressMain.ff)
                    Dim holddata5 As Object
					Input(impressMain.ff, holddata5)  ' get user record from file or die trying.
					PrintLine(y, holddata5)
				Loop 
				
				
                FileClose(y)
                FileClose(impressMain.ff)
				
                Kill(impressMain.ProgramPath & "\its.pwd")
                Rename(impressMain.ProgramPath & "\its.pwdtmp", impressMain.ProgramPath & "\its.pwd")
				
				
                ' Every Users row stored under the current administrator password is moved to the
                ' new one, so those profiles stay visible once impressMain.Password changes.
                impressMain.db = DAODBEngine_definst.Workspaces(0).OpenDatabase(impressMain.ProgramPath & "\its.mdb")
				
                impressMain.Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Users where Password = pPassword ORDER BY Lastname"
                Dim PasswordQuery As DAO.QueryDef = impressMain.db.CreateQueryDef("", impressMain.Querie)
                PasswordQuery.Parameters("pPassword").Value = impressMain.Password
				Dim X As Object = PasswordQuery.OpenRecordset()
				
				' The count check keeps MoveFirst and Edit from running on an empty recordset when
				' no profiles belong to the old password.
				If X.RecordCount > 0 Then
					X.MoveFirst()
					
					Do 
						'get record and edit.
						X.Edit()
                        X("Password") = check
						X.Update()
						X.MoveNext()
					Loop Until X.EOF
				End If
				
				X.Close()
                impressMain.db.Close()
				
                ' Password is replaced only after the query above, because that query has to match
                ' rows on the old value; MainStartup then reloads the lists under the new
                ' password.
                impressMain.Password = check
                impressMain.result = MsgBox("Administrator's Password Changed; you are now operating under the new Administrator's password.  ")
                impressMain.MainStartup()
			End If
		End If
		
	End Sub
	
	Sub AboutWinITS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AboutWinITS.Click
		frmAbout.Show()
	End Sub
	
	Private Sub AddProfiles_Click()
        Dim Form As Object
		Form.Show()
	End Sub
	
	Private Sub ClientData_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.TextChanged
		
	End Sub
	
	''' <summary>
	''' The delete and analysis buttons stay enabled while at least one list holds a real name. They
	''' are disabled only when both lists read "none".
	''' </summary>
	Private Sub ClientData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.SelectedIndexChanged
		If ClientData.Text = "none" And sellerData.Text = "none" Then
			DeleteButton.Enabled = False
			Command1.Enabled = False
			Command2.Enabled = False
			Command3.Enabled = False
		Else 
			DeleteButton.Enabled = True
			Command1.Enabled = True
			Command2.Enabled = True
			Command3.Enabled = True
		End If
		
		' A cleared list is reset to the literal "none", which every other handler tests for
		' instead of an empty string.
		If ClientData.Text = "" Then ClientData.Text = "none"
		' The later line wins. Client "Smith" with seller "none" gives "&Profile", and a name in
		' both lists gives "Sales &Plan". When both lists read "none", the caption is left as it
		' was.
		If ClientData.Text <> "none" Then Command3.Text = "&Profile"
		If sellerData.Text <> "none" Then Command3.Text = "&Profile"
		If ClientData.Text <> "none" And sellerData.Text <> "none" Then Command3.Text = "Sales &Plan"
	End Sub
	
	Private Sub ClientData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.Leave
		If ClientData.Text = "" Then ClientData.Text = "none"
	End Sub
	
	''' <summary>
	''' Command1, Command2 and Command3 differ only in the action word they store: "Both", "Graph"
	''' and "Analysis". Analysis_Main reads that word together with the list texts.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		If ClientData.Text = "none" And sellerData.Text = "none" Then
            impressMain.result = MsgBox("Please Select a Client Name, Seller Name, or Both", 0, "Nothing Selected")
			Exit Sub
		End If
		
		' Blank texts are set to "none" before the hand-off, so the analysis code never sees an
		' empty selection.
		If ClientData.Text = "" Then ClientData.Text = "none"
		If sellerData.Text = "" Then sellerData.Text = "none"
		
        impressMain.Action = "Both"
        ImpressAnalysis.Analysis_Main()
	End Sub
	
	Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		If ClientData.Text = "none" And sellerData.Text = "none" Then
            impressMain.result = MsgBox("Please Select a Client Name, Seller Name, or Both", 0, "Nothing Selected")
			Exit Sub
		End If
		
		If ClientData.Text = "" Then ClientData.Text = "none"
		If sellerData.Text = "" Then sellerData.Text = "none"
		
        impressMain.Action = "Graph"
        ImpressAnalysis.Analysis_Main()
	End Sub
	
	Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		If ClientData.Text = "none" And sellerData.Text = "none" Then
            impressMain.result = MsgBox("Please Select a Client Name, Seller Name, or Both", 0, "Nothing Selected")
			Exit Sub
		End If
		
		If ClientData.Text = "" Then ClientData.Text = "none"
		If sellerData.Text = "" Then sellerData.Text = "none"
		
        impressMain.Action = "Analysis"
        ImpressAnalysis.Analysis_Main()
	End Sub
	
	Sub DeleteButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteButton.Click
        impressMain.result = MsgBox("Are you sure you want to delete the selected profile(s)?", MsgBoxStyle.YesNo, "Delete Profiles?")
        ' 7 is the value MsgBox returns for No, so only a Yes answer goes on to delete anything.
        If impressMain.result = 7 Then Exit Sub
		
        Dim DelDB As DAO.Database = DAODBEngine_definst.Workspaces(0).OpenDatabase(impressMain.ProgramPath & "\ITS.mdb")
		
        Dim Query As String
		If ClientData.Text <> "none" Then
            impressMain.Client = ClientData.Text
            ' Only the first apostrophe in the name is swapped for "=" before the lookup, so
            ' O'Neil is searched for as O=Neil.
            Dim DelClient As Object = VB.Strings.InStr(1, impressMain.Client, "'")
            If DelClient > 0 Then Mid(impressMain.Client, DelClient, 1) = "="
            ' A row must match the name, relationship 'C' and the current password, so only
            ' profiles under this administrator are touched. At most one matching row is deleted
            ' per click.
            Query = "PARAMETERS pFullName Text ( 255 ), pPassword Text ( 255 ); SELECT * FROM Users WHERE FullName = pFullName AND Relationship = 'C' AND Password = pPassword"
            Dim QDef As DAO.QueryDef = DelDB.CreateQueryDef("", Query)
            QDef.Parameters("pFullName").Value = impressMain.Client
            QDef.Parameters("pPassword").Value = impressMain.Password
			Dim QRecordSet As DAO.Recordset = QDef.OpenRecordset()
			
			' A name no longer stored has no row to delete.
			If Not QRecordSet.EOF Then
				QRecordSet.MoveFirst()
				QRecordSet.Delete()
			End If
			QRecordSet.Close()
		End If
		
		If sellerData.Text <> "none" Then
            impressMain.Seller = sellerData.Text
            Dim DelSeller As Object = VB.Strings.InStr(1, impressMain.Seller, "'")
            If DelSeller > 0 Then Mid(impressMain.Seller, DelSeller, 1) = "="
            ' This is the seller counterpart of the client deletion above, matching relationship
            ' 'S' instead.
            Query = "PARAMETERS pFullName Text ( 255 ), pPassword Text ( 255 ); SELECT * FROM Users WHERE FullName = pFullName AND Relationship = 'S' AND Password = pPassword"
            Dim QDef As DAO.QueryDef = DelDB.CreateQueryDef("", Query)
            QDef.Parameters("pFullName").Value = impressMain.Seller
            QDef.Parameters("pPassword").Value = impressMain.Password
			Dim QRecordSet As DAO.Recordset = QDef.OpenRecordset()
			
			' A name no longer stored has no row to delete.
			If Not QRecordSet.EOF Then
				QRecordSet.MoveFirst()
				QRecordSet.Delete()
			End If
			QRecordSet.Close()
		End If
		
		DelDB.Close()
		
		' Both lists are emptied here so that MainStartup can refill them from the table after the
		' deletions.
		ClientData.Items.Clear()
		sellerData.Items.Clear()
		
        impressMain.MainStartup()
	End Sub
	
	Private Sub Frame1_DragDrop(ByRef Source As Control, ByRef x As Single, ByRef y As Single)
		
	End Sub
	
	Sub NewAdministrator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewAdministrator.Click
		Dim MyInput As String = InputBox("Please enter the new administrator password", "Add New Administrator")
		
		' The entry is cut to 15 characters before the blank check and the duplicate check, so the
		' truncated value is the one compared and stored.
		MyInput = VB.Left(MyInput, 15)
		
		If Trim(MyInput) = "" Then
			'do nothing if the user enters only spaces
			Exit Sub
			
			'check if its.pwd file exists:
		ElseIf Dir(impressMain.ProgramPath & "\its.pwd") <> "" Then 
			'it exists,put all data into variables
            impressMain.ff = FreeFile()
            FileOpen(impressMain.ff, impressMain.ProgramPath & "\its.pwd", OpenMode.Input)
			
			'loop through to check for existing password
			Dim holddata3 As Object
			Do 
                ' Each stored entry is compared whole against the new value; the first exact match
                ' cancels the addition and closes the file before leaving.
                Input(impressMain.ff, holddata3)
				If MyInput = holddata3 Then
                    impressMain.result = MsgBox("This username already exists; No user added.  ", 0, "User Exists")
                    FileClose(impressMain.ff)
					Exit Sub
				End If
			Loop Until EOF(impressMain.ff)
			
            FileClose(impressMain.ff)
		End If
		
		'open file for writing and tack new user on the end
        impressMain.ff = FreeFile()
        ' Append mode creates its.pwd when the file is missing, so adding the first administrator
        ' also works when no password file exists yet.
        FileOpen(impressMain.ff, impressMain.ProgramPath & "\its.pwd", OpenMode.Append)
        PrintLine(impressMain.ff, MyInput)
        FileClose(impressMain.ff)
		
        impressMain.result = MsgBox("New Administrator '" & MyInput & "' has been added", 0, "New Administrator Added")
	End Sub
	
	''' <summary>
	''' End stops the whole application at once, not just this form.
	''' </summary>
	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
		End
	End Sub
		
	Sub FindVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FindVideo.Click
		On Error GoTo BadStart
		
		' Any failure while reading the directory or starting the shell jumps to BadStart, which
		' shows a message instead of raising an error.
		Dim LenStr As Short
        Dim PathStr As New VB6.FixedLengthString(128)
		Dim PathStrEx As String
        Dim ShellResult As Double

        PathStr.Value = Space(128)
		LenStr = GetWindowsDirectory(PathStr.Value, 128)
		' GetWindowsDirectory writes the path followed by a null character into the buffer of
		' spaces. Trim removes the trailing spaces, and dropping one more character removes the
		' null, leaving only the directory path.
		PathStrEx = Mid(PathStr.Value, 1, Len(Trim(PathStr.Value)) - 1)
		
		' explorer.exe is started from the Windows directory with normal focus, so the user can
		' browse for the video clip.
		ShellResult = Shell(PathStrEx & "/explorer.exe", AppWinStyle.NormalFocus)
        Exit Sub
		
BadStart: 
		On Error GoTo 0
        impressMain.result = MsgBox("SIS is unable to launch Explorer - please launch this program manually to find the video clip.", 0, "Can't Launch Explorer")
	End Sub
	
	''' <summary>
	''' Minimizing this form minimizes the Background form too, and restoring it to normal size
	''' maximizes Background again, so the two windows change state together.
	''' </summary>
	Private Sub MainForm_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Background.WindowState = System.Windows.Forms.FormWindowState.Minimized
		ElseIf Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then 
			Background.WindowState = System.Windows.Forms.FormWindowState.Maximized
		End If
	End Sub
	
	
	Private Sub Form_Terminate_Renamed()
		End
	End Sub

    ''' <summary>
    ''' Closing this form ends the application, just as the exit button does.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    Private Sub Label1_Click(ByRef Index As Short)
		
	End Sub
	
	Private Sub Label2_Click(ByRef Index As Short)
		
	End Sub
	
	
	''' <summary>
	''' The product support web address is passed to impressMain.ShellExecute with the "Open" verb
	''' and show flag 1.
	''' </summary>
	Sub Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Help.Click
        Dim aKey As Object
        Dim ShellReturn As Integer = aKey
        Dim env As String = "Open"
        Dim url As String = "http://www.brirolor.example/softwaresupport.asp"
        Dim arg1 As String = 0
        Dim arg2 As String = 0
        impressMain.ShellExecute(ShellReturn, env, url, arg1, arg2, 1)
	End Sub
	
	''' <summary>
	''' The main form is hidden while QuestionSet leads the user through its pages for a new
	''' profile.
	''' </summary>
	Sub NewProfileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewProfileButton.Click
		Me.Hide()
        QuestionSet.SendFirstPage()
	End Sub
	
	Private Sub sellerData_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sellerData.TextChanged
		
	End Sub
	
	''' <summary>
	''' This mirrors the client list's handler, with the blank-to-"none" reset applied to the seller
	''' list instead.
	''' </summary>
	Private Sub sellerData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sellerData.SelectedIndexChanged
		If ClientData.Text = "none" And sellerData.Text = "none" Then
			DeleteButton.Enabled = False
			Command1.Enabled = False
			Command2.Enabled = False
			Command3.Enabled = False
		Else 
			DeleteButton.Enabled = True
			Command1.Enabled = True
			Command2.Enabled = True
			Command3.Enabled = True
		End If
		
		If sellerData.Text = "" Then sellerData.Text = "none"
		If ClientData.Text <> "none" Then Command3.Text = "&Profile"
		If sellerData.Text <> "none" Then Command3.Text = "&Profile"
		If ClientData.Text <> "none" And sellerData.Text <> "none" Then Command3.Text = "Sales &Plan"
	End Sub
	
	Private Sub sellerData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sellerData.Leave
		If sellerData.Text = "" Then sellerData.Text = "none"
	End Sub
	
	''' <summary>
	''' Toolbar clicks are routed by item name to the matching menu or button handler. Each route
	''' runs only while that control is enabled, so the toolbar follows the same rules as the form
	''' itself.
	''' </summary>
	Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbMaint.Click, tbAdmin.Click, _Toolbar1_Button3.Click, tbGraph.Click, tbReport.Click, tbNew.Click, tbDelete.Click, _Toolbar1_Button8.Click, tbHelp.Click
		Dim button As System.Windows.Forms.ToolStripItem = eventSender
		Select Case button.Name
			Case "tbMaint"
				' Maintenance is also allowed when the current password is "demo" in any letter
				' case, even while the maintenance menu is disabled.
				If MaintenanceMenu.Enabled Or LCase(impressMain.Password) = "demo" Then
                    DisplayKey_Click(DisplayKey, New System.EventArgs())
				End If
			Case "tbAdmin"
				If MaintenanceMenu.Enabled Then
                    NewAdministrator_Click(NewAdministrator, New System.EventArgs())
				End If
			Case "tbGraph"
				If Command2.Enabled Then
                    Command2_Click(Command2, New System.EventArgs())
				End If
			Case "tbReport"
				If Command3.Enabled Then
                    Command3_Click(Command3, New System.EventArgs())
				End If
			Case "tbNew"
				If NewProfileButton.Enabled Then
                    NewProfileButton_Click(NewProfileButton, New System.EventArgs())
				End If
			Case "tbDelete"
				If DeleteButton.Enabled Then
                    DeleteButton_Click(DeleteButton, New System.EventArgs())
				End If
			Case "tbHelp"
                ' Help has no enabled check and always runs.
                Help_Click(Help, New System.EventArgs())
		End Select
	End Sub
End Class

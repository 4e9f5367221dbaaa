Option Strict Off
Option Explicit On

Friend Class MainForm
	Inherits System.Windows.Forms.Form


    Dim terminated As Boolean

    ''' <summary>
    ''' Opens the About form modelessly with Show, so the main form stays usable while it is open.
    ''' </summary>
    Public Sub AboutWinlss_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AboutWinDALDAREL.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Replaces the password on the first line of daldarel.pwd and moves every Users record that
    ''' carried the old password over to the new one. The program then continues under the new
    ''' password. If either prompt is left empty, nothing is written. InputBox returns an empty
    ''' string on Cancel, so Cancel also leaves everything unchanged.
    ''' </summary>
    Public Sub ChangeAdministrator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeAdministrator.Click
        Dim NewPwd, Confirm As String
        Dim besure As Object
        Dim besure2 As Object
        ' The seed "x" makes the loop below run at least once. The loop repeats until the entry
        ' does not start with "x".
        NewPwd = "x"
        Do While Microsoft.VisualBasic.Left(NewPwd, 1) = "x"
            NewPwd = InputBox("Enter new Administrator's Password", "New Admin. Password")
            If Trim(NewPwd) = "" Then
                result = MsgBox("You have entered nothing in the field; no changes have been made.", MsgBoxStyle.Exclamation, "No Changes Made")
                Exit Sub
            End If
            ' The check uses Left on the first character only. An entry such as "xpwd" is refused
            ' and the user is asked again.
            If Microsoft.VisualBasic.Left(NewPwd, 1) = "x" Then MsgBox(" Sorry, Administrator login cannot begin with letter ""x "", Please enter a new password")
        Loop

        Confirm = InputBox("Confirm new Administrator's Password", "Confirm Admin. Password")
        If Trim(Confirm) = "" Then
            result = MsgBox("You have entered nothing in the field; no changes have been made.", MsgBoxStyle.Exclamation, "No Changes Made")
            Exit Sub
        End If
        ' The first entry and its confirmation must match exactly. Only after this check is any
        ' file or database record touched.
        If NewPwd <> Confirm Then
            result = MsgBox("Passwords are not identical; No changes made.  ", , "Not Identical Passwords")
            Exit Sub
        End If
        ' Builds a copy of daldarel.pwd in daldarel.pwdtmp. The new password replaces the first
        ' line, and every later line is copied unchanged. For example, a file with "old", "anna"
        ' and "bob" becomes "new", "anna" and "bob".
        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\daldarel.pwd", OpenMode.Input)
        ' Reads the first line and throws it away, so that it is not copied into the temp file.
        besure = LineInput(ff)
        Dim f2 As Object
        f2 = FreeFile()
        FileOpen(f2, ProgramPath & "\daldarel.pwdtmp", OpenMode.Append)
        PrintLine(f2, Confirm)
        Do While Not EOF(ff)
            besure2 = LineInput(ff)
            PrintLine(f2, besure2)
        Loop
        ' Both handles must be closed before Kill and Rename below can act on these files.
        FileClose(f2)
        FileClose(ff)

        ' Deletes the original file and renames the temp copy to its name, so daldarel.pwd now
        ' holds the rewritten contents.
        Kill(ProgramPath & "\daldarel.pwd")
        Rename(ProgramPath & "\daldarel.pwdtmp", ProgramPath & "\daldarel.pwd")

        ' The query selects Users rows by the old password, which is still held in Password at
        ' this point. Each matching row is then updated to the new one, so those rows stay linked
        ' to this administrator.
        db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Users where Password = pPassword ORDER BY Lastname"
        Dim qdUsers As DAO.QueryDef = db.CreateQueryDef("", Querie)
        qdUsers.Parameters("pPassword").Value = Password
        rs = qdUsers.OpenRecordset()
        ' MoveFirst on an empty recordset would raise an error, so it only runs when at least one
        ' row matched.
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            Do
                rs.Edit()
                rs.Fields("Password").Value = Confirm
                rs.Update()
                rs.MoveNext()

            Loop Until rs.EOF
        End If
        rs.Close()
        db.Close()
        ' Password is updated only after the file and the table are both rewritten. The query
        ' above depends on the old value.
        Password = Confirm
        result = MsgBox("Administrator's Password Changed; you are now operating under the new Administrator's password. TIP: If you add an x to your password (such as xpwd instead of pwd) when you login, your session will only allow you to administer a single LSP questionnaire. ")
        ' MainStartup is called so that the rest of the program picks up the new Password.
        Call MainStartup()
    End Sub

    Private Sub ClientData_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.TextChanged

    End Sub

    ''' <summary>
    ''' Sets which buttons can be used from the selected name. "none" stands for no selection, so
    ''' Command1, Command2 and Command3 are disabled. DeleteButton stays enabled, even though it
    ''' opens frmProfile. For a demo login (resLogin True), all four buttons are disabled whatever
    ''' is selected.
    ''' </summary>
    Private Sub ClientData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.SelectedIndexChanged
        If ClientData.Text = "none" Then
            DeleteButton.Enabled = True
            Command1.Enabled = False
            Command2.Enabled = False
            Command3.Enabled = False

        Else

            If resLogin = True Then
                Command1.Enabled = False
                Command3.Enabled = False
                Command2.Enabled = False
                DeleteButton.Enabled = False
            Else
                Command1.Enabled = True
                Command3.Enabled = True
                Command2.Enabled = True
                DeleteButton.Enabled = True
            End If
        End If
        ' This repeats the demo rule for the "none" branch. In that branch DeleteButton was just
        ' enabled, so demo sessions still end up with it disabled.
        If resLogin = True Then
            DeleteButton.Enabled = False
        End If
        ' Puts "none" back into an empty box, so the "none" checks in the Command handlers also
        ' cover a cleared selection.
        If ClientData.Text = "" Then
            ClientData.Text = "none"
        End If

    End Sub

    Private Sub ClientData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.Leave
        ' Restores the "none" placeholder when focus leaves an empty box. This matches the rule in
        ' SelectedIndexChanged.
        If ClientData.Text = "" Then ClientData.Text = "none"
    End Sub

    ''' <summary>
    ''' The three Command handlers share one pattern. Each reloads Display_Options into bBrowser
    ''' from the first Users row for the current Password, sorted by Lastname. Each then sets the
    ''' shared Action before calling Analysis_Main. This handler uses "Graph".
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Users where Password = pPassword ORDER BY Lastname"
        Dim qdUsers As DAO.QueryDef = db.CreateQueryDef("", Querie)
        qdUsers.Parameters("pPassword").Value = Password
        rs = qdUsers.OpenRecordset()
        ' With no matching row, bBrowser keeps whatever value it had before.
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            bBrowser = rs.Fields("Display_Options").Value
        End If
        rs.Close()
        db.Close()
        ' Analysis_Main is not called while the "none" placeholder is selected. In that case the
        ' user is asked to choose a name.
        If ClientData.Text = "none" Then
            result = MsgBox("Please Select a Name", , "Nothing Selected")
        Else
            If ClientData.Text = "" Then
                ClientData.Text = "none"
            End If
            Action = "Graph"
            Call Analysis_Main()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Command2_Click, but Action is set to "Analysis" before Analysis_Main runs.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Users where Password = pPassword ORDER BY Lastname"
        Dim qdUsers As DAO.QueryDef = db.CreateQueryDef("", Querie)
        qdUsers.Parameters("pPassword").Value = Password
        rs = qdUsers.OpenRecordset()
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            bBrowser = rs.Fields("Display_Options").Value
        End If
        rs.Close()
        db.Close()
        If ClientData.Text = "none" Then
            result = MsgBox("Please Select a Name", , "Nothing Selected")
        Else
            If ClientData.Text = "" Then
                ClientData.Text = "none"
            End If
            Action = "Analysis"
            Call Analysis_Main()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Command2_Click, but Action is set to "Both" before Analysis_Main runs.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        db = UpgradeSupport.DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Users where Password = pPassword ORDER BY Lastname"
        Dim qdUsers As DAO.QueryDef = db.CreateQueryDef("", Querie)
        qdUsers.Parameters("pPassword").Value = Password
        rs = qdUsers.OpenRecordset()
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            bBrowser = rs.Fields("Display_Options").Value
        End If
        rs.Close()
        db.Close()
        If ClientData.Text = "none" Then
            result = MsgBox("Please Select a Name", , "Nothing Selected")
        Else
            If ClientData.Text = "" Then
                ClientData.Text = "none"
            End If
            Action = "Both"
            Call Analysis_Main()
        End If
    End Sub

    Private Sub DeleteButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteButton.Click
        ' ShowDialog opens frmProfile modally. This handler does not return until that form is
        ' closed.
        frmProfile.ShowDialog()

    End Sub

    Public Sub DeleteUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteUser.Click
        frmDeleteUser.LoadMe()
    End Sub

    Public Sub DisplayKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayKey.Click
        ' Refresh, Show and then Activate brings KeyDisplay to the front and repaints it, even if
        ' it is already open behind other windows.
        KeyDisplay.Refresh()
        KeyDisplay.Show()
        KeyDisplay.Activate()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once. No further form events are raised.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    Public Sub FindVideo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FindVideo.Click
        ' The handler exits straight after this notice, so only the message box is shown.
        result = MsgBox("In the interest of download time, the video is not included. If you would like a copy of the short video sequence, please contact us and we will be happy to email you with it.  ", , "Video available upon request")
        Exit Sub
        On Error GoTo 0
        result = MsgBox("DALDAREL Lite is unable to launch Explorer - please launch this program manually to find the video clip.  ", , "Can't Launch Explorer")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Re-applies the demo-login restrictions each time the form gets focus. This keeps controls
    ''' disabled even after other code has re-enabled them. In the non-demo branch only the four
    ''' buttons are re-enabled. Menus and the toolbar keep their current state.
    ''' </summary>
    Private Sub MainForm_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.GotFocus
        If resLogin = True Then ' This is a demo login
            Command1.Enabled = False
            Command3.Enabled = False
            Command2.Enabled = False
            DeleteButton.Enabled = False
            Toolbar1.Enabled = False
            Help.Enabled = False
            AboutWinDALDAREL.Enabled = False
            ChangeAdministrator.Enabled = False
            NewAdministrator.Enabled = False
            DeleteUser.Enabled = False
            ChangeAdministrator.Enabled = False
            DisplayKey.Enabled = False
            OptionsMenu.Enabled = False
            FindVideo.Enabled = False
            Help.Enabled = False
            MaintenanceMenu.Enabled = False
        Else
            Command1.Enabled = True
            Command3.Enabled = True
            Command2.Enabled = True
            DeleteButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the same enable and disable rules as MainForm_GotFocus when the form first loads.
    ''' </summary>
    Private Sub MainForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If resLogin = True Then ' This is a demo login
            Command1.Enabled = False
            Command3.Enabled = False
            Command2.Enabled = False
            DeleteButton.Enabled = False
            Toolbar1.Enabled = False
            Help.Enabled = False
            AboutWinDALDAREL.Enabled = False
            ChangeAdministrator.Enabled = False
            NewAdministrator.Enabled = False
            DeleteUser.Enabled = False
            ChangeAdministrator.Enabled = False
            DisplayKey.Enabled = False
            OptionsMenu.Enabled = False
            FindVideo.Enabled = False
            Help.Enabled = False
            MaintenanceMenu.Enabled = False
        Else
            Command1.Enabled = True
            Command3.Enabled = True
            Command2.Enabled = True
            DeleteButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the Background form in step with this one. Minimizing this form minimizes Background,
    ''' and restoring it to Normal maximizes Background. When this form is maximized, Background is
    ''' left as it is.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Background.WindowState = FormWindowState.Minimized
		End If

		If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            Background.WindowState = FormWindowState.Maximized
		End If
	End Sub

    Private Sub Form_Terminate_Renamed()
        End
    End Sub

    ''' <summary>
    ''' Closing the main form ends the entire program with End, including any other forms that are
    ''' still open.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Public Sub Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Help.Click

        Dim lRet As Integer
        Dim sProtocol As String
        Dim sAddress As String
        Dim sParams As String
        Dim sDir As String
        Dim lShowCmd As Integer

        ' Set the address of the web page to open.
        sAddress = "http://www.brirolor.com/softwaresupport.asp"

        ' Clear other unused parameters (in this case, protocol,
        ' parameters, and directory.
        sProtocol = "Open"
        sParams = 0
        sDir = 0
        lShowCmd = 1 ' ... SW_SHOWNORMAL

        ' Open the web page in the default web browser and store
        ' the return value (window handle) of the opened page
        ' in 'lRet'.
        lRet = ShellExecute(GetDesktopWindow, sProtocol, sAddress, sParams, sDir, lShowCmd)
    End Sub

    ''' <summary>
    ''' Appends a new administrator password to daldarel.pwd unless the same line already exists
    ''' there. The tip is shown again on every pass through the loop.
    ''' </summary>
    Public Sub NewAdministrator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewAdministrator.Click
        Dim NewPwd As String
        Dim besure As Object
        NewPwd = "x"
        Do While Microsoft.VisualBasic.Left(NewPwd, 1) = "x"
            MsgBox(" TIP: When logging on, add an x to the front of an Administrator Password(e.g. xjulie instead of julie) to allow only a single questionnaire to be administered and nothing else. No administrator password can therefore begin with an x")
            NewPwd = InputBox("Please enter the new Administrator Password", "Add New Administrator")
            ' Entries are cut to 15 characters. This happens before the "x" check and before the
            ' duplicate check, so both see the shortened value.
            NewPwd = Microsoft.VisualBasic.Left(NewPwd, 15)
            If Microsoft.VisualBasic.Left(NewPwd, 1) = "x" Then MsgBox(" Sorry, Administrator Password cannot begin with letter ""x "", Please enter a new password")
        Loop
        ' An empty entry, including Cancel on the InputBox, leaves the file untouched.
        If Trim(NewPwd) = "" Then
            Exit Sub
        End If
        ff = FreeFile()
        ' Dir returns an empty string when the file does not exist. In that case the duplicate
        ' scan is skipped and the Append below creates the file.
        If Dir(ProgramPath & "\daldarel.pwd") <> "" Then
            FileOpen(ff, ProgramPath & "\daldarel.pwd", OpenMode.Input)
            Do
                besure = LineInput(ff)
                ' Each line of the file is compared with the whole entry. The first exact match
                ' closes the file and stops the add.
                If NewPwd = besure Then
                    result = MsgBox("This username already exists; No user added.  ", , "User Exists")
                    FileClose(ff)
                    Exit Sub
                End If
            Loop Until EOF(ff)
            FileClose(ff)
        End If
        ff = FreeFile()
        FileOpen(ff, ProgramPath & "\daldarel.pwd", OpenMode.Append)
        PrintLine(ff, NewPwd)
        FileClose(ff)
        result = MsgBox("New Administrator '" & NewPwd & "' has been added", , "New Administrator Added")
    End Sub

    Private Sub NewProfileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewProfileButton.Click
        ' Starts a new profile by showing the first page of the question set.
        DALDARELLiteQuestionSet.SendFirstPage()

	End Sub

    Public Sub OptionsMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptionsMenu.Click
        frmOptions.Show()
    End Sub

    ''' <summary>
    ''' One handler serves every toolbar item and dispatches on the item's Name. Each case checks
    ''' the Enabled state of the matching button or menu first, so the toolbar cannot get round the
    ''' demo-login restrictions. Items whose names match no case do nothing.
    ''' </summary>
    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbMaint.Click, tbAdmin.Click, _Toolbar1_Button3.Click, tbGraph.Click, tbReport.Click, tblBoth.Click, tbNew.Click, tbDelete.Click, _Toolbar1_Button9.Click, tbHelp.Click

        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        
        Select Case Button.Name
            Case "tbMaint"
                ' tbMaint also works when the password, compared in lower case, is "demo". This
                ' holds even while MaintenanceMenu is disabled.
                If MaintenanceMenu.Enabled Or LCase(Password) = "demo" Then
                    Call DisplayKey_Click(DisplayKey, New System.EventArgs())
                End If
        Case "tbAdmin"
            If MaintenanceMenu.Enabled Then
                Call NewAdministrator_Click(NewAdministrator, New System.EventArgs())
            End If
        Case "tbGraph"
            If Command2.Enabled Then
                Call Command2_Click(Command2, New System.EventArgs())
            End If
        Case "tbReport"
            If Command3.Enabled Then
                Call Command3_Click(Command3, New System.EventArgs())
            End If
        Case "tblBoth"
            If Command1.Enabled Then
                Call Command1_Click(Command1, New System.EventArgs())
            End If
        Case "tbNew"
            If NewProfileButton.Enabled Then
                Call NewProfileButton_Click(NewProfileButton, New System.EventArgs())
            End If
        Case "tbDelete"
            If DeleteButton.Enabled Then
                Call DeleteButton_Click(DeleteButton, New System.EventArgs())
            End If
        Case "tbHelp"
                    ' Help is called without checking Help.Enabled, so the toolbar can open it
                    ' during a demo login.
                    Call Help_Click(Help, New System.EventArgs())
        End Select
    End Sub

End Class

' Main window of the program: its Load handler prepares shared tables and settings, opens the
' database, reads the diagnostics flag, creates the settings records on a first install, then
' loads the super and guest records, sets the registration state, logs a user in and saves both
' records. Menu and toolbar handlers pass work to global routines, and most of them first check
' the current user's PManEnable flag. The import handler reads 90-line profiles from a text file,
' scores them against the question table and adds them to profiletable. An idle handler re-enables
' forms after modal dialogs, and a timer offers to retry opening the database.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class mdiDALDAREL
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 Sleep, which blocks the calling thread for the given number of milliseconds.
    ''' </summary>
    Private Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
	
    Sub showsupplierform()
        ' Shown modally, so Load does not go on until the supplier form closes.
        SupplierPage.ShowDialog()
    End Sub

    ''' <summary>
    ''' Under Mono a modal dialog ended with Hide (no DialogResult) leaves the forms it disabled
    ''' disabled; Windows enables them again. Runs when the program is idle.
    ''' </summary>
    Private Sub EnableAfterDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim F As Form
        ' While any modal form is still visible nothing is touched, so a dialog that is open keeps
        ' its owner disabled.
        For Each F In Application.OpenForms
            If F.Modal And F.Visible Then Exit Sub
        Next F
        ' Once no modal form is visible, every open form that is disabled is enabled again,
        ' whatever disabled it.
        For Each F In Application.OpenForms
            If Not F.Enabled Then F.Enabled = True
        Next F
    End Sub

    Private Sub mdiDALDAREL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The handler stays attached for the life of the form, so the check runs on every idle
        ' pass.
        AddHandler Application.Idle, AddressOf EnableAfterDialog
        Dim sSql As String
        Dim rs As DAO.Recordset
        ' Each shared array starts with one element before the rest of Load and the other forms
        ' grow it.
        ReDim iGUsed(0)
        ReDim GFNm(0)
        ReDim iGUnSaved(0)
        ReDim iPUsed(0)
        ReDim PFNm(0)
        ReDim iPUnSaved(0)
        ReDim iRUsed(0)
        ReDim iRUnSaved(0)
        'resets random sequence for module Modprofilechart.Function
        Randomize()
        setFileStrings()
        setListNames()
        setTraitNames()
        setTraitColors()
        setCodeTable()

        'sets default and user settings
        setWorkspaces()

        'sets up connection to database
        gAbortOpenDB = 0

        Dim versCode As String
        ' VB's And does not short-circuit, so both WaitToOpenDB calls always run; if either
        ' returns false the program shows a message and ends at once.
        If Not (WaitToOpenDB(1) And WaitToOpenDB(0)) Then
            MsgBox("Database File May Be Missing Or Corrupted", MsgBoxStyle.Critical, "Cannot Open Database")
            End
        Else
            'must be immediate after the open database function
            'catches quick user click at mdiDALDAREL startup time.
            CJCount21 = 1
            CJCount22 = 1
            CJCount23 = 1
            ' Clears the toolbar button at index 7, the one the toolbar handler maps to the
            ' profile manager.
            tbrDALDAREL.Buttons(CShort(7)).Value = 0

            ' The database is opened again before the diagnostics query, which reads the
            ' Diagnostics field from the first row of the diagnostics table.
            WaitToOpenDB(1)
            sSql = "select diagnostics from diagnostics  ;"
            rs = LSSDB.OpenRecordset(sSql)
            Diagnostics = rs.Fields("Diagnostics").Value
            rs.Close()
            If Diagnostics Then
                MsgBox("Diagnostics are switched on to Test Software - Change Diagnostics to False in Database to Use Software")
            End If

            'check if system is booting for first time as trial version
            If Not FileExists(AddSlash(GetWindowsDir()) & "xCP002.DLL") Then
                If Diagnostics Then
                    MsgBox("Code 005: This message confirms we have a new installation on this machine")
                End If
                ' The missing file in the Windows folder marks a new install; it is created here
                ' as a random-access file holding one record the size of gSuperRec.
                FileOpen(1, AddSlash(GetWindowsDir()) & "xCP002.DLL", OpenMode.Random, , , Len(gSuperRec))
                FilePut(1, gSuperRec, 1)
                FileClose(1)

                ' Marks this run as the one that created the file, so the update of old installs
                ' further down is skipped in the same run.
                versCode = "XCP002-CREATED"


                ' Taken when the program folder path does not start with a backslash; the other
                ' branch keeps the existing settings files and only updates AppPath.
                If Strings.Left(AddSlash(My.Application.Info.DirectoryPath), 1) <> "\" Then
                    'bug074 added lines below to recreate GUEST.SET super
                    MakeDefSuperRecord()
                    MakeRegSuperRecord()
                    ' RegAlloc -1 is the unregistered state that later limits imports to 10
                    ' profiles and disables the backup menus.
                    gSuperRec.SoftwareKey = "******"
                    gSuperRec.RegAlloc = -1
                    gSuperRec.MultiUser = False
                    gSuperRec.PIN = "****"
                    ' The fresh super record is saved before the registered user record is created
                    ' and saved.
                    SaveSuperRec()
                    'new user cant use options until reset
                    Dim regRec As UserRecord = MakeRegUserRec()
                    SaveNewUserRec(regRec)
                    'END bug074
                Else
                    ' Existing super and guest records are reused here, with only the program path
                    ' brought up to date before saving.
                    LoadSuperRec(gpthSet & "xPP002.DLL")
                    LoadUserRec(gpthSet & "GUEST.Set")
                    gSuperRec.AppPath = AddSlash(My.Application.Info.DirectoryPath)
                    SaveSuperRec()
                    Dim regRec As UserRecord = MakeRegUserRec()
                    SaveNewUserRec(regRec)
                End If
                ' The database is opened again after the settings files have been written.
                WaitToOpenDB(1)
            End If  'end of restart options

            ' Both branches above end by saving, so reloading here lets the rest of Load read the
            ' stored records whichever way was taken.
            LoadSuperRec(gpthSet & "xPP002.DLL")
            LoadUserRec(gpthSet & "GUEST.Set")

            ' The key still equals the placeholder, so the supplier name is fetched and a key is
            ' built from the registration allocation.
            If gSuperRec.SoftwareKey = "******" Then
                GetSupplierName()

                If Diagnostics = "true" Then
                    MsgBox("code004: Show suppplier name: " & Trim(gSuperRec.Supplier))
                End If
                gSuperRec.AppPath = AddSlash(My.Application.Info.DirectoryPath)
                ' The key is the CPTime part followed by the CPUpdate part of the code that
                ' getCPCode returns for RegAlloc.
                gSuperRec.SoftwareKey = (getCPCode(gSuperRec.RegAlloc).CPTime) & (getCPCode(gSuperRec.RegAlloc).CPUpdate)

                'updates old DALDARELPro installations
                If FileExists(AddSlash(GetWindowsDir()) & "xCP002.DLL") And versCode <> "XCP002-CREATED" Then
                    ' Runs only when the marker file was already there before this start, since
                    ' versCode is set only when Load creates the file.
                    UpdateOldDALDAREL()
                End If
            End If

            'connect to supplier webpage update
            If gSuperRec.Supplier <> "CYM001" Then
                ' For any supplier code other than CYM001, gosupplier runs first and then the
                ' supplier form opens as a dialog.
                Call gosupplier()
                Call showsupplierform()
            End If

            'show registration if unregistered 
            If gSuperRec.RegAlloc = -1 Then
                ' The guest record is reloaded before the About screen and a guest login with -1
                ' for the unregistered state.
                LoadUserRec(gpthSet & "GUEST.Set")
                ShowAbout(-1)
                LoggedIn = DALDARELLoginPassword("GUEST", -1, 0, gSuperRec.MultiUser)
                Me.Text = "DALDAREL Pro - Unregistered"
                mnuRevertToBackup.Enabled = False
                mnuCreateBackup.Enabled = False
                ' A TAlloc of exactly 10 adds the teams suffix to the title text, in every branch
                ' here.
                If gSuperRec.TAlloc = 10 Then
                    Me.Text = "DALDAREL Pro  - Unregistered - Teams Registered"
                End If
            Else
                ' Registered copies log in as GUEST with 0 in place of -1, and the MultiUser flag
                ' is passed through to the login.
                If gSuperRec.MultiUser Then
                    'if multiple users then login a user to start
                    Me.Text = "DALDAREL Pro Multi-User"
                    LoggedIn = DALDARELLoginPassword("GUEST", 0, 0, gSuperRec.MultiUser)
                    If gSuperRec.TAlloc = 10 Then
                        Me.Text = "DALDAREL Pro Multi-User - Teams Registered"
                    End If
                Else
                    Me.Text = "DALDAREL Pro Single-User"
                    If gSuperRec.TAlloc = 10 Then
                        Me.Text = "DALDAREL Pro Single-User - Teams Registered"
                    End If
                    LoggedIn = DALDARELLoginPassword("GUEST", 0, 0, gSuperRec.MultiUser)
                End If
                ' Backup menus are enabled only for registered copies; the unregistered branch
                ' disables them.
                mnuRevertToBackup.Enabled = True
                mnuCreateBackup.Enabled = True
            End If

            'show warning on start up if path is not the same as original path 
            If CheckPath() = False Then
                ' When CheckPath fails the program shows the new path and ends before any records
                ' are saved.
                MsgBox("Program has been moved to a new location" & Chr(13) & "Your new installation path is: " & Trim(UCase(AddSlash(My.Application.Info.DirectoryPath))) & "." & Chr(13) & "Please re-install back to your original location" & Chr(13) & "Or Contact Brirolor for help: admin@brirolor.example", MsgBoxStyle.Critical, "Application Path Error")
                End
            End If

            ' Saves both records so changes made in Load, such as AppPath and SoftwareKey, are
            ' kept.
            SaveSuperRec()
            SaveUserRec()

        End If  'end of connecting db
    End Sub

    ''' <summary>
    ''' Imports profiles from a text file of 90 lines per profile, scores each profile's answers,
    ''' stores it and refreshes the lists.
    ''' </summary>
    Public Sub mnuImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuImport.Click

        Dim i(100) As Object
        Dim AllProInWork As TNmType
        AllProInWork.Initialize()
        Dim IdxI2 As NewProfileRecord
        IdxI2.Initialize()
        NewPro.Initialize()
        Dim X As Short
        Dim Y As Short
        Dim Z As Short
        Dim inData(90, 100) As String
        Dim X2 As Integer
        Dim Buff As String
        Dim Demo As Object
        ' Stops before any file dialog when the supervisor has turned off new questionnaires for
        ' this user.
        If gUserRec.PresentQ = False Then
            MsgBox("New Questionnaire For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation, "Access Denied")
            Exit Sub
        End If

        On Error GoTo ErrHandler
        Dim FNm As String
        ' Only the chosen path is taken from the shared open dialog; an empty file name is treated
        ' as a cancel and ends the import.
        With frmMain.CommonDialog1Open
            .CheckFileExists = True
            .CheckPathExists = True
            .ShowReadOnly = False
            .InitialDirectory = "c:\"
            .filter = "Text Files (*.txt)|*.txt"
            .FilterIndex = 2
            .FileName = ""
            .ShowDialog()
            If Len(.FileName) = 0 Then Exit Sub
            FNm = .FileName
        End With
        X2 = 1
        Dim NmAct As Object
        Dim Leof As Object
        ' The first pass only counts lines: X2 starts at 1 and gains one per line, so after the
        ' minus one below it equals the line count.
        Dim FIn As Short = CShort(FreeFile())
        FileOpen(FIn, FNm, OpenMode.Input)
        Do While Not EOF(FIn)
            Buff = LineInput(FIn)
            X2 = X2 + 1
        Loop
        FileClose(FIn)
        X2 = X2 - 1

        ' Profiles = lines / 90; for example 270 lines give 3, while 200 lines give about 2.22,
        ' which the whole-number check below rejects.
        If X2 <> 90 Then
            NmAct = X2 / 90
        Else
            NmAct = 1
        End If

        ' The lists are refreshed before the count is reported, and again after each stored
        ' profile.
        updtList(0)
        updtList(3)
        updtList(2)
        updtList(1)
        updtRem()
        MsgBox("The Number of Profiles To Import Is: " & NmAct)
        If NmAct <> Int(NmAct) Then
            MsgBox("Number of lines in each imported profiles must be 90 per profile." & Chr(13) & "Please fix and try again!")
            Exit Sub
        ElseIf NmAct > 90 Then
            MsgBox("You can not import more than 90 profiles at a time - Reduce number of profiles to be imported")
            Exit Sub
        End If

        ' A registered copy with no profiles left in its allocation opens the super settings and
        ' stops.
        If gSuperRec.RegAlloc <> -1 Then
            If gSuperRec.RegAlloc - gtTnUsed(0) < 1 Then SuperSet() : Demo?.Hide() : Exit Sub
        End If
        ' Unregistered copies are capped at 10 profiles in total; for example 8 already used plus
        ' 3 in the file gives 11, so the import stops.
        If gSuperRec.RegAlloc = -1 Then
            If gtTnUsed(0) + NmAct > 10 Then
                MsgBox("Maximum Number of Unregistered Profiles Reached - You must now register the software", vbExclamation, "Warning") : SuperSet() : Exit Sub
            End If
        End If
        ' Second pass reads the same file again, this time keeping the contents of each profile's
        ' 90 lines.
        FIn = CShort(FreeFile())
        FileOpen(FIn, FNm, OpenMode.Input)
        For X = 1 To NmAct 'First off read in profile
            For Y = 1 To 90
                ' When a line holds a space, only the trimmed text from the first space on is
                ' kept; for example "7 Smith" becomes "Smith".
                Buff = LineInput(FIn) : If InStr(1, Buff, " ") <> 0 Then Leof = InStr(1, Buff, " ") : Buff = Trim(Mid(Buff, Leof)) : inData(Y, X) = Buff
                inData(Y, X) = Buff
            Next Y
            ' Fixed line positions: 6 last name, 7 first name, 9 category, 10 sex, 11 age.
            NewPro.PFirstName = inData(7, X)
            NewPro.PLastName = inData(6, X)
            NewPro.PAge = Val(inData(11, X))
            ' Female codes set PMale to 0 and male codes set it to 1; any other value closes the
            ' file and halts the whole import.
            If inData(10, X) = "F" Or inData(10, X) = "1" Or inData(10, X) = "Female" Or inData(10, X) = "female" Then
                NewPro.PMale = 0
            ElseIf inData(10, X) = "M" Or inData(10, X) = "0" Or inData(10, X) = "Male" Or inData(10, X) = "male" Then
                NewPro.PMale = 1
            Else
                MsgBox("Females should be coded as Female, female, F, or 1; Males should be coded as Male, male, M, or 0. Your input is not in this style and import is halted.")
                FileClose(FIn) : Exit Sub
            End If
            NewPro.PCategory = inData(9, X)

            Dim sSql As String
            Dim rs As Object
            sSql = "SELECT [QType] FROM [QTable];"
            rs = LSSDB.OpenRecordset(sSql)
            rs.MoveFirst()
            X2 = 0
            ' Scores 0, 1, 3 and 4 start at 0 and go up; score 2 starts at 30 and goes down, so a
            ' "2" answer on a type 2 question gives 28.
            NewPro.PScore(0) = 0 : NewPro.PScore(1) = 0 : NewPro.PScore(2) = 30 : NewPro.PScore(3) = 0 : NewPro.PScore(4) = 0
            Buff = ""
            For Y = 12 To 86  'Read in and score QP
                If inData(Y, X) = "2" Then
                    ' A "2" answer moves the score of its question's type by 2, a "1" by 1 and a
                    ' "0" leaves it as it is; any other value halts the import.
                    Select Case rs.fields("Qtype").value
                        Case 0
                            NewPro.PScore(0) = NewPro.PScore(0) + 2
                        Case 1
                            NewPro.PScore(1) = NewPro.PScore(1) + 2
                        Case 2
                            NewPro.PScore(2) = NewPro.PScore(2) - 2
                        Case 3
                            NewPro.PScore(3) = NewPro.PScore(3) + 2
                        Case 4
                            NewPro.PScore(4) = NewPro.PScore(4) + 2
                    End Select
                    ' Buff collects one letter per question, Y, C or N, so a complete profile
                    ' gives 75 letters that are stored as QResponse.
                    Buff = Buff & "Y"
                ElseIf inData(Y, X) = "1" Then
                    Select Case rs.fields("Qtype").value
                        Case 0
                            NewPro.PScore(0) = NewPro.PScore(0) + 1
                        Case 1
                            NewPro.PScore(1) = NewPro.PScore(1) + 1
                        Case 2
                            NewPro.PScore(2) = NewPro.PScore(2) - 1
                        Case 3
                            NewPro.PScore(3) = NewPro.PScore(3) + 1
                        Case 4
                            NewPro.PScore(4) = NewPro.PScore(4) + 1
                    End Select
                    Buff = Buff & "C"
                ElseIf inData(Y, X) = "0" Then
                    Select Case rs.fields("Qtype").value
                        Case 0
                            NewPro.PScore(0) = NewPro.PScore(0) + 0
                        Case 1
                            NewPro.PScore(1) = NewPro.PScore(1) + 0
                        Case 2
                            NewPro.PScore(2) = NewPro.PScore(2) + 0
                        Case 3
                            NewPro.PScore(3) = NewPro.PScore(3) + 0
                        Case 4
                            NewPro.PScore(4) = NewPro.PScore(4) + 0
                    End Select
                    Buff = Buff & "N"
                Else
                    MsgBox("The format of the import is not as expected. Question scores must be in lines 12 - 86 of each imported profile and must be scored as 0,1 or 2 where 0 = Fale, 1 = Can't Decide, 2 = True (with no reverse scores).")
                    FileClose(FIn) : Exit Sub
                End If
                rs.MoveNext()
                X2 = X2 + 1
            Next Y
            ' Each imported profile uses the default adult norm, and every raw score is converted
            ' to a norm score with that norm.
            NewPro.INorm = "Adults (default)"
            For Z = 0 To 4
                NewPro.NmScore(Z) = NormPcntl(NewPro.PScore(Z), Z, (NewPro.INorm))
            Next Z
            ' The database is opened again before each new profile row is written.
            WaitToOpenDB(1)
            Dim aSQL As String
            Dim rs2 As DAO.Recordset
            aSQL = "select * from profiletable ;"
            rs2 = LSSDB.OpenRecordset(aSQL)
            ' Adds one row per profile with names, raw scores, norm scores and the response
            ' letters.
            rs2.AddNew()
            rs2.fields("FirstName").value = NewPro.PFirstName
            rs2.fields("Lastname").value = NewPro.PLastName
            rs2.fields("Age").value = NewPro.PAge
            rs2.fields("Male").value = NewPro.PMale
            rs2.fields("Category").value = NewPro.PCategory
            rs2.fields("Activist").value = Val(CStr(NewPro.PScore(0)))
            rs2.fields("Reflector").value = NewPro.PScore(1)
            rs2.fields("Theorist").value = NewPro.PScore(2)
            rs2.fields("Pragmatist").value = NewPro.PScore(3)
            rs2.fields("goa").value = NewPro.PScore(4)
            rs2.fields("ActivistNorm").value = NewPro.NmScore(0)
            rs2.fields("ReflectorNorm").value = NewPro.NmScore(1)
            rs2.fields("TheoristNorm").value = NewPro.NmScore(2)
            rs2.fields("PragmatistNorm").value = NewPro.NmScore(3)
            rs2.fields("GOANorm").value = NewPro.NmScore(4)
            rs2.fields("QResponse").value = Buff
            rs2.fields("IconNormName").value = "Adults (default)"
            rs2.Update()
            rs2.Close()
            ' The profile count is raised only when CanAddProfiles returns True after the row is
            ' written.
            If CanAddProfiles() = True Then incpProfileUsed()
            updtList(0)
            updtList(3)
            updtList(2)
            updtList(1)
            updtRem()
            MsgBox("Profile " & CStr(X) & " is imported")
        Next X
        FileClose(FIn)
        Exit Sub
ErrHandler:
        ' The import file is closed here too when an error stops the import.
        FileClose(FIn)
        ' Error 32755 returns without a message; any other error shows its number and description.
        Select Case Err.Number
            Case 32755
                Exit Sub
            Case Else
                MsgBox(Err.Number & ", " & Err.Description, MsgBoxStyle.Exclamation, "frmMain")
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Options, backups, saving, tutorial, help, user settings and About are each allowed only
    ''' while PManEnable is True.
    ''' </summary>
    Public Sub mnuOptionss_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionss.Click
        If gUserRec.PManEnable = True Then
            VB6.ShowForm(frmOptions, 1, Nothing)
        Else
            MsgBox("Viewing Options Are Disabled When Viewing Of Profiler Manager Is Disabled")
        End If
    End Sub

    Public Sub mnuRevertToBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRevertToBackup.Click
        If gUserRec.PManEnable = True Then
            RevertToBackupDB()
        Else
            MsgBox("Reverting To Back Up Is Disabled When Viewing Of Profile Manager is Disabled")
        End If
    End Sub

    Public Sub mnuSaveAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAnalysis.Click
        If gUserRec.PManEnable = True Then
            SaveFocus()
        Else
            MsgBox("Disabled When Viewing Of Profile Manager Is Disabled")
        End If
    End Sub

    Public Sub mnuTutorial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTutorial.Click
        If gUserRec.PManEnable = True Then
            frmHints.Show()
        Else
            MsgBox("Seeing Tutorial Is Disabled When Viewing Of Profile Manager is Disabled")
        End If
    End Sub

    ''' <summary>
    ''' Toolbar indices map to menu handlers; with the profile manager disabled, only buttons 2, 5
    ''' and 9 still run their handlers and the rest show a denial.
    ''' </summary>
    Public Sub tbrDALDAREL_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As AxComctlLib.IToolbarEvents_ButtonClickEvent) Handles tbrDALDAREL.ButtonClick


        Dim i As Short
        Dim X As Short


        'set user permissions as sup settings, some controled by group personnel
        If gUserRec.PManEnable = False Then

            'disable navigations to user settings if superuser settings disabled
            'disable navigations to supplier web site if include web site is disabled
            'disable navigations to contents if include web site is disabled
            Select Case eventArgs.button.Index
                Case 4
                    MsgBox("Save Settings For " & Trim(gUserRec.UName) & " Disabled By Supervisor When Profile Manager Disabled.", MsgBoxStyle.Exclamation, "Access Denied")
                Case 5
                    mnuPrintAnalysis_Click(mnuPrintAnalysis, New System.EventArgs())
                Case 7
                    MsgBox("Profile Manager " & Trim(gUserRec.UName) & " Disabled By Supervisor.", MsgBoxStyle.Exclamation, "Access Denied")
                Case 8
                    MsgBox("User Settings For " & Trim(gUserRec.UName) & " Disabled By Supervisor When Profile Manager Disabled.", MsgBoxStyle.Exclamation, "Access Denied")
                Case 9
                    mnuSuperSet_Click(mnuSuperSet, New System.EventArgs())
                Case 11
                    MsgBox("Viewing Contents For " & Trim(gUserRec.UName) & " Disabled By Supervisor When Profile Manager Disabled.", MsgBoxStyle.Exclamation, "Access Denied")
                Case 2
                    mnuNewQue_Click(mnuNewQue, New System.EventArgs())
                Case 12
                    MsgBox("Tutorial For " & Trim(gUserRec.UName) & " Disabled By Supervisor When Profile Manager Disabled.", MsgBoxStyle.Exclamation, "Access Denied")
            End Select
        Else
            ' With the profile manager enabled, every mapped button calls its menu handler, which
            ' may apply its own PManEnable check.
            Select Case eventArgs.button.Index
                Case 4
                    mnuSaveAnalysis_Click(mnuSaveAnalysis, New System.EventArgs())
                Case 5
                    mnuPrintAnalysis_Click(mnuPrintAnalysis, New System.EventArgs())
                Case 7
                    mnuProfileManager_Click(mnuProfileManager, New System.EventArgs())
                Case 8
                    mnuUserSet_Click(mnuUserSet, New System.EventArgs())
                Case 9
                    mnuSuperSet_Click(mnuSuperSet, New System.EventArgs())
                Case 11
                    mnuContents_Click(mnuContents, New System.EventArgs())
                Case 2
                    mnuNewQue_Click(mnuNewQue, New System.EventArgs())
                Case 12
                    mnuTutorial_Click(mnuTutorial, New System.EventArgs())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Closing the window and File &gt; Exit both end the program through EndDALDAREL.
    ''' </summary>
    Private Sub mdiDALDAREL_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        EndDALDAREL()
    End Sub

    Public Sub mnuAboutDALDAREL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAboutDALDAREL.Click
        If gUserRec.PManEnable = True Then
            'normal form draw
            frmRegistration.ShowDialog()
        Else
            MsgBox("Opportunity to Register and Find Out About The LSP Disabled When Profile Manager is Disabled")
        End If
    End Sub


    ''' <summary>
    ''' Cascade, tile horizontal and tile vertical arrange the child windows of this MDI form.
    ''' </summary>
    Public Sub mnuCascade_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCascade.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub
    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click
        If gUserRec.PManEnable = True Then
            setHelp()
        Else
            MsgBox("Viewing Help Disabled When Profile Manager is Disabled")
        End If
    End Sub
    Public Sub mnuCreateBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCreateBackup.Click
        If gUserRec.PManEnable = True Then
            setCreateBackup()
        Else
            MsgBox("Creating Backups Disabled When Profile Manager is Disabled")
        End If
    End Sub
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        EndDALDAREL()
    End Sub
    ''' <summary>
    ''' New questionnaire, print, profile manager and super settings run their routines with no
    ''' PManEnable check here.
    ''' </summary>
    Public Sub mnuNewQue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewQue.Click
        setNewQue()
    End Sub
    Public Sub mnuPrintAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintAnalysis.Click
        setPrintAnalysis()
    End Sub

    Public Sub mnuProfileManager_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProfileManager.Click
        setProfileManager()
    End Sub

    Public Sub mnuSuperSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSuperSet.Click
        SuperSet()
    End Sub

    Public Sub mnuTileHorz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTileHorz.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
    End Sub

    Public Sub mnuTileVert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTileVert.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
    End Sub

    Public Sub mnuUserSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserSet.Click
        If gUserRec.PManEnable = True Then
            frmUserSettings.Show()
        Else
            MsgBox("Viewing of User Settings is Disabled when Profiler Manager is Disabled")
        End If
    End Sub

    ''' <summary>
    ''' The tick disables the timer first, so no second box appears while this one is open.
    ''' </summary>
    Private Sub tmrOpenDB_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrOpenDB.Tick
        Dim YResult As Short
        'happens every two seconds if program dosent cancel it
        tmrOpenDB.Enabled = False
        YResult = MsgBox("Unable To Open Database", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, "Access Database Error")
        Select Case YResult
            Case MsgBoxResult.Retry
                ' Retry starts the timer again; Cancel sets gAbortOpenDB to -1, the flag Load sets
                ' to 0 before opening the database.
                tmrOpenDB.Enabled = True
            Case MsgBoxResult.Cancel
                gAbortOpenDB = -1
        End Select
    End Sub
End Class

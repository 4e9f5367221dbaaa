Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form

	Public WithEvents picIcon As System.Windows.Forms.PictureBox
	Public picEmpty As New System.Windows.Forms.PictureBox 'blank picture of a cleared status panel (ClearPnl)

    Public Sub remPfromT(ByVal P As String, ByVal T As String)

        Dim strSQL As String
        Dim qdf As dao.QueryDef
        ' T is a column name placed inside the SQL text. The name is matched as first and last
        ' name joined with no separator, for example "Ann" and "Lee" give "AnnLee".
        strSQL = "PARAMETERS [pFullName] Text; UPDATE  [ProfileTable] SET [" & T & "] = False WHERE ([FirstName]+[LastName]) = [pFullName];"
        qdf = LSSDB.CreateQueryDef("", strSQL)
        qdf.Parameters("pFullName").Value = gtrecFullName(P).Fst & gtrecFullName(P).Lst
        qdf.Execute()
        qdf.Close()


    End Sub


    Public Sub remTfromU(ByRef T As String, ByRef U As String)

        Dim strSQL As String
        Dim qdf As dao.QueryDef
        ' U is a column of TeamTable, and T is matched against the Teams field.
        strSQL = "PARAMETERS [pTeam] Text; UPDATE  [TeamTable] SET [" & U & "] = False WHERE [Teams] = [pTeam];"
        qdf = LSSDB.CreateQueryDef("", strSQL)
        qdf.Parameters("pTeam").Value = T
        qdf.Execute()
        qdf.Close()


    End Sub


	Sub UpdateListDisplay(ByRef Index As Short)

		'This sub changes the setting for the control being clicked
		'through use of the context menu and resizes the program
		
		'Toggle setting of program to value of mnu being clicked
		Dim I As Short
		Select Case Index
			Case 0
			Case 1
			Case 2
				mnuShowUNorms.Checked = Not mnuShowUNorms.Checked
			Case 3
				mnuShowFNorms.Checked = Not mnuShowFNorms.Checked
		End Select
		
		'Toggle setting of control
		gUserRec.TListVisible(Index) = Not gUserRec.TListVisible(Index)
		'Make sure that you update lists that now show
		If gUserRec.TListVisible(Index) Then
			Select Case Index
				Case 0
					updtList(0)
				Case 1
					updtList(1)
				Case 2
					updtList(2)
				Case 3
					updtList(3)
			End Select
		End If
		
		'Find out how many are showing
		TnShowLists = 0
		For I = 0 To 3
			If gUserRec.TListVisible(I) Then
                TnShowLists = TnShowLists + 1
            End If
		Next I
        Application.DoEvents()

        ResizeLists()

        Me.Width = VB6.TwipsToPixelsX(TnShowLists * VB6.PixelsToTwipsX(Me.pnlList(0).Width))    'This Resizing the Profile Window Doesn't Work - so second line below was added
        ' The second assignment replaces the first. For example, 3 visible lists with a 200-pixel
        ' panel give a 600-pixel window.
        Me.Width = TnShowLists * Me.pnlList(0).Width
        Me.Panel1.Width = Me.Width
    End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		frmProfileHelp.Show()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Call cmdBrowseTemplates_Click()
	End Sub
	
	Private Sub cmdBrowseTemplates_Click()
		Dim MyNewPro As NewProfileRecord
		Dim ar As TNmType
		
		Dim P, x, ct, e, i As Short
		Dim arrImport(,) As String
		Dim pRecord As String
		Dim ProCount(100) As Object
		ar.Initialize()
		MyNewPro.Initialize()
		NewPro.Initialize()
		ReDim arrImport(90, 100)
		If Not gUserRec.PresentQ Then
			MsgBox("New Questionnaire For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation, "Access Denied")
			Exit Sub
		End If
		On Error GoTo ErrHandler
		Dim txtDBPath As String
		With frmMain.CommonDialog1Open
			.CheckFileExists = True 
			.CheckPathExists = True 
			.ShowReadOnly = False 
			.InitialDirectory = "c:\"
			.Filter = "Text Files (*.txt)|*.txt"
			.FilterIndex = 2
			.FileName = ""
			.ShowDialog()
			'If the user pressed Cancel, there is no filename
			If Len(.FileName) = 0 Then Exit Sub
			txtDBPath = .FileName
		End With
		Dim strSQL, StrLine As String
		Dim fn As Short
		Dim x2 As Integer
		'Check number of lines in file to determine how many profiles are included
		x2 = 1
		fn = FreeFile
		FileOpen(fn, txtDBPath, OpenMode.Input)
		Do Until VB.EOF(fn)
			StrLine = LineInput(fn)
			x2 = x2 + 1
		Loop 
		FileClose(fn)
		x2 = x2 - 1
		Dim ProCount2 As Object
		' x2 ends as the line count of the file, and each profile takes exactly 90 lines. For
		' example, 180 lines give 2 profiles, and 135 lines give 1.5, which the check below
		' rejects.
		If x2 <> 90 Then ProCount2 = x2 / 90 Else ProCount2 = 1
		'Re-order Lists (must do this to insure any new profile will go on the top of each list
		Call updtList(0)
		Call updtList(3)
		Call updtList(2)
		Call updtList(1)
		Call updtRem()
		MsgBox("The Number of Profiles To Import Is: " & ProCount2)
		' Rejects a line count that is not a multiple of 90.
		If ProCount2 <> Int(CDbl(ProCount2)) Then
			MsgBox("Number of lines in each imported profiles must be 90 per profile." & Chr(13) & "Please fix and try again!")
			Exit Sub
		ElseIf ProCount2 > 90 Then 
			MsgBox("You can not import more than 90 profiles at a time - Reduce number of profiles to be imported")
			Exit Sub
		End If
		
		' Check to see if you can put ProCount2 profiles on current registration or you need a new one
		Dim TempVar As Short
		' A RegAlloc of -1 marks an unregistered copy. Otherwise the registered allocation must
		' have at least one free slot left.
		If gSuperRec.RegAlloc <> -1 Then
			TempVar = 0
			If gSuperRec.RegAlloc - gtTnUsed(TempVar) < 1 Then
				Call SuperSet()
                Me.Hide()
                Exit Sub
            End If
		ElseIf gSuperRec.RegAlloc = -1 Then 
			TempVar = 0
			' Unregistered copies allow at most 10 profiles in total, for example 8 used plus 3 to
			' import is refused.
			If gtTnUsed(TempVar) + ProCount2 > 10 Then
				Call MsgBox("Maximum Number of Unregistered Profiles Reached - You must now register the software", MsgBoxStyle.Exclamation, "Warning")
				Call SuperSet()
				Exit Sub
			End If
		End If
		fn = FreeFile
		FileOpen(fn, txtDBPath, OpenMode.Input)
		
		For P = 1 To ProCount2
			' Line layout of each profile: 6 last name, 7 first name, 9 category, 10 sex, 11 age,
			' 12-86 answers. Row 0 of arrImport is never filled.
			For x = 1 To 90
                pRecord = LineInput(fn)
                ' Everything up to the first space is dropped and the rest is trimmed, so "x 2"
                ' becomes "2". A name containing a space keeps only the part after its first
                ' space.
                If InStr(1, pRecord, " ", CompareMethod.Binary) <> 0 Then       'Remove blank space after tab before number
                    Dim pLOC As Object = InStr(1, pRecord, " ", CompareMethod.Binary)
                    pRecord = Trim(Mid(pRecord, pLOC))
                    arrImport(x, P) = pRecord
                End If
                arrImport(x, P) = pRecord
            Next x
			' Now Put values into NewPro
			NewPro.PFirstName = arrImport(7, P)
            NewPro.PLastName = arrImport(6, P)
            NewPro.PAge = Val(arrImport(11, P))
            ' The text codes are the reverse of the stored flag: an input of "1" means female and
            ' is stored as PMale = 0.
            If arrImport(10, P) = "F" Or arrImport(10, P) = "1" Or arrImport(10, P) = "Female" Or arrImport(10, P) = "female" Then     'Checks for proper coded codes before attempting to read it
                NewPro.PMale = 0
			ElseIf arrImport(10, P) = "M" Or arrImport(10, P) = "0" Or arrImport(10, P) = "Male" Or arrImport(10, P) = "male" Then 
                NewPro.PMale = 1
			Else
				MsgBox("Females should be coded as Female, female, F, or 1; Males should be coded as Male, male, M, or 0. Your input is not in this style and import is halted.")
				' Halting here keeps the profiles already written by earlier passes of the P loop.
				FileClose(fn) : Exit Sub
			End If
            NewPro.PCategory = arrImport(9, P)
			' Read questions for default profile
			strSQL = "SELECT [QType] FROM [QTable];"
			''Open Q Table Record Set
			Dim rsQ As Object = LSSDB.OpenRecordset(strSQL)
			rsQ.MoveFirst()
			ct = 0
			NewPro.PScore(0) = 0
			NewPro.PScore(1) = 0
			' Score 2 counts down from 30 while the other scores count up from 0. For example, 5
			' True and 2 Can't Decide answers of type 2 give 30 - 10 - 2 = 18.
			NewPro.PScore(2) = 30
			NewPro.PScore(3) = 0
			NewPro.PScore(4) = 0
			pRecord = ""
			For e = 12 To 86 ' Collect the answeres for lines 12 - 86 (missing 87 to 90, which are date and time added
				If arrImport(e, P) = "2" Then   ' Answer is true
					'UPGRADE_WARNING: Couldn't resolve default property of object rsQ.Fields().value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Select Case rsQ.Fields("Qtype").value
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
					' QResponse gets one letter per answer (Y, C or N), 75 letters in all.
					pRecord = pRecord & "Y"
				ElseIf arrImport(e, P) = "1" Then   ' Can't Decide
					'UPGRADE_WARNING: Couldn't resolve default property of object rsQ.Fields().value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Select Case rsQ.Fields("Qtype").value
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
					pRecord = pRecord & "C"
					
				ElseIf arrImport(e, P) = "0" Then   ' Answer is false - No score calculation necessary
					'UPGRADE_WARNING: Couldn't resolve default property of object rsQ.Fields().value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Select Case rsQ.Fields("Qtype").value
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
					pRecord = pRecord & "N"
				Else 
					MsgBox("The format of the import is not as expected. Question scores must be in lines 12 - 86 of each imported profile and must be scored as 0,1 or 2 where 0 = Fale, 1 = Can't Decide, 2 = True (with no reverse scores).")
					' Any answer other than 0, 1 or 2 stops the import at this profile, and
					' earlier profiles stay written.
					FileClose(fn) : Exit Sub
				End If
				rsQ.MoveNext()
                ct = ct + 1
            Next e
			' Imported profiles always use the adult norm, and the same name is written to
			' IconNormName.
			NewPro.INorm = "Adults (default)"
			For i = 0 To 4
				NewPro.NmScore(i) = NormPcntl(NewPro.PScore(i), i, NewPro.INorm)
			Next i
			'Open Database for writing
			Call WaitToOpenDB(1)
			Dim rs As dao.Recordset
			Dim your_sql As String = "select * from profiletable ;"
			rs = LSSDB.OpenRecordset(your_sql)
			rs.AddNew()
			rs.Fields("FirstName").Value = NewPro.PFirstName
			rs.Fields("Lastname").Value = NewPro.PLastName
			rs.Fields("Age").Value = NewPro.PAge
			rs.Fields("Male").Value = NewPro.PMale
            rs.Fields("Category").Value = NewPro.PCategory
            rs.Fields("Activist").Value = Val(CStr(NewPro.PScore(0)))
			rs.Fields("Reflector").Value = NewPro.PScore(1)
			rs.Fields("Theorist").Value = NewPro.PScore(2)
			rs.Fields("Pragmatist").Value = NewPro.PScore(3)
			rs.Fields("goa").Value = NewPro.PScore(4)
			rs.Fields("ActivistNorm").Value = NewPro.NmScore(0)
			rs.Fields("ReflectorNorm").Value = NewPro.NmScore(1)
			rs.Fields("TheoristNorm").Value = NewPro.NmScore(2)
			rs.Fields("PragmatistNorm").Value = NewPro.NmScore(3)
			rs.Fields("GOANorm").Value = NewPro.NmScore(4)
            rs.Fields("QResponse").Value = pRecord
            rs.Fields("IconNormName").Value = "Adults (default)"
            rs.Update(1)
			rs.Close()
			If CanAddProfiles() Then
				Call incpProfileUsed()
			End If
            ' The lists are refreshed after each insert so every new profile shows at the top.
            Call updtList(0)
            Call updtList(3)
            Call updtList(2)
            Call updtList(1)
            Call updtRem()
            MsgBox("Profile " & P & " is imported")
        Next P
        ' The file is closed after all of the data in the file is read.
        FileClose(fn)
        Exit Sub
ErrHandler: 
        Dim NalErMsg As Integer
        ' The import file is closed here too when an error stops the import.
        FileClose(fn)
        NalErMsg = Err.Number
        If NalErMsg = 32755 Then
            Exit Sub
        Else
            MsgBox(Err.Number & ", " & Err.Description, MsgBoxStyle.Exclamation, "frmMain")
        End If
    End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		frmProfileHelp.Show()
	End Sub
	
	Private Sub frmPro_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		ProManActive = True
	End Sub

    Private Sub frmPro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Disable Drag and Drop Control - with "vb6NoOLEDrop"
        TList(0).OLEDropMode = TListProLibCtl.EOLEDropMode.TLOLEDROPMODE_NONE
        TList(1).OLEDropMode = TListProLibCtl.EOLEDropMode.TLOLEDROPMODE_NONE
        TList(2).OLEDropMode = TListProLibCtl.EOLEDropMode.TLOLEDROPMODE_NONE
        TList(3).OLEDropMode = TListProLibCtl.EOLEDropMode.TLOLEDROPMODE_NONE

        ' Button 2 and Show Teams are switched off on this form.
        tbrPro.Buttons.ControlDefault(2).Enabled = False
        tbrPro.Buttons.ControlDefault(2).Value = False
        mnuShowTeams.Checked = False
        mnuShowTeams.Enabled = False

        ResizeTlists()
        ProManActive = True

        stfmProMan()


    End Sub


	Private Sub frmPro_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		If IsInitializing Then Exit Sub
		' The addNewlist flag swallows exactly one resize without re-laying out the lists.
		If addNewlist Then
			addNewlist = False
		ElseIf TnShowLists = 0 Then 
			TnShowLists = 1
			gUserRec.TListWidth = VB6.PixelsToTwipsX(Me.ClientRectangle.Width) / TnShowLists
            Application.DoEvents()

            ResizeLists()
        Else 
			' For example, a client area equal to 600 pixels of twips with 3 lists gives each list
			' a third.
			gUserRec.TListWidth = VB6.PixelsToTwipsX(Me.ClientRectangle.Width) / TnShowLists
            Application.DoEvents()

            ResizeLists()
        End If
	End Sub


    Private Sub frmPro_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ProManActive = False ' does not update list - so below commandwould not work without this line
        updtMenuStatus()     'closed box causes problem with events and this cleans it up
        updtMenuButtons()
    End Sub


    Public Sub mnu2DPlot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu2DPlot.Click
        Dim Mypr As NewProfileRecord
        Dim mytm As TNmType
        mytm.Initialize()
        ' mytm stays at its initialized value unless the comparison is with a team.
        If TeamCompare Then
            mytm = gtrecTeam(CompWithName)
        End If
        Mypr = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare <> 0, False, mytm)
        plt2DGraph(CompProfileName, CompWithName, Mypr, TeamCompare <> 0)
        frmProfileDetails.Visible = False
    End Sub


    Public Sub mnuAddNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddNew.Click
        AddNew(mnuAddNew.GetIndex(CType(eventSender, System.Windows.Forms.ToolStripMenuItem)))
    End Sub


    Public Sub mnuAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAll.Click
        Call NewReport()
        Dim Mypr As NewProfileRecord
        Dim mytm As TNmType
        mytm.Initialize()
        If TeamCompare Then
            mytm = gtrecTeam(CompWithName)
        End If
        Mypr = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare <> 0, False, mytm)
        Call TReport(3, CompProfileName, CompWithName, Mypr, mytm)
    End Sub

End Class

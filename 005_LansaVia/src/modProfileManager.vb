' Holds the shared state and helpers behind the profile manager window. That state covers the open
' DAO databases, the list-type constants, per-list show-hidden flags, the menu status array and
' scratch records. updtList reads the database and the hidden-item records, draws score bar icons
' through MakeBMP, and refills one of the four tree lists (profiles, teams, user norms, fixed
' norms); cjrefresh and DelEntry call it for several lists in turn. slctMenu decides a status code
' for every context-menu item from the list type and selection state, then hands the miStatus
' array to updtMenu, which maps each code onto a menu item's Visible and Enabled. Usage against
' the ordered allocation is computed by getStatus and gtTnUsed and reported by updtRem. Routines
' that query LSSDB expect it to be open already, and several call WaitToOpenDB(1) first.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module modProfileManager

	Public Const cpTbrTeams As Short = 1
	Public Const cpTbrUNorms As Short = 2
	Public Const cpTbrFNorms As Short = 3
	''' <summary>
	''' Status bar panel indices used by ClearPnl when a deleted entry was the one being shown or
	''' compared.
	''' </summary>
	Public Const cpnProfilePanel As Short = 2
	Public Const cpnComparePanel As Short = 4
	Public Const cpnDefaultPanel As Short = 2
	Public Const cpnDropOK As Short = 103
	Public Const cpnDragOK As Short = 102
	Public Const cpnNoDrop As Short = 104
	Public Const cpnPicpProfilecores As Short = 1
	Public Const cpnPicpProfileDetails As Short = 2
	
	Public ProfileDetailsActive As Boolean
	
	''' <summary>
	''' Number of tree lists, indexed 0 to 3 by the cpProfile to cpFNorm constants; ResizeTlists
	''' loops over exactly this range.
	''' </summary>
	Public Const TnLists As Short = 4
	Public XCheck As Object
	Public YCheck As Object
	Public TnShowLists As Short
	Public IgnoreMove As Short
	
	Public ExpNotCol As Short
	
	Public addNewlist As Short
	Public RegColor As Short
	Public Activist, Pragmatist, Reflector, Theorist As Short
	
	Public NoBackBar As Short
	
	Public nItems As Short
	
	''' <summary>
	''' Five bar colours as Win32 colour values, read by MakeBMP with indices 0 to 4, one per score.
	''' </summary>
	Public colBar(4) As Integer
	''' <summary>
	''' Indexed by list type; when a list's entry is zero, updtList looks up the hidden records and
	''' leaves those names out of the list.
	''' </summary>
	Public ShowHid(4) As Short
	''' <summary>
	''' One status code per menu constant (0 to 28), filled by slctMenu and passed to updtMenu,
	''' which walks indices 0 to UBound-1.
	''' </summary>
	Public miStatus(29) As Short
	Public strList(4) As Object
	
	'Profile Manager Menu Definitions
	Public Const cpmAddNewProfile As Short = 0
	''' <summary>
	''' The cpm values are positions both in miStatus and in the item table updtMenu builds, so they
	''' must stay contiguous from 0 to 28 and each must map to the same menu in both places.
	''' </summary>
	Public Const cpmAddNewTeam As Short = 1
	Public Const cpmAddNewUNorm As Short = 2
	Public Const cpmNewQ As Short = 3
	Public Const cpmRenameProfile As Short = 4
	Public Const cpmRenameTeam As Short = 5
	Public Const cpmRenameUNorm As Short = 6
	Public Const cpmRemoveProfile As Short = 7
	Public Const cpmRemoveTeam As Short = 8
	Public Const cpmRemoveUNorm As Short = 9
	Public Const cpmDeleteProfile As Short = 10
	Public Const cpmDeleteTeam As Short = 11
	Public Const cpmDeleteUNorm As Short = 12
	Public Const cpmHideProfile As Short = 13
	Public Const cpmHideTeam As Short = 14
	Public Const cpmHideUNorm As Short = 15
	Public Const cpmHideFNorm As Short = 16
	Public Const cpmPropertiesProfile As Short = 17
	Public Const cpmPropertiesUNorm As Short = 18
	Public Const cpmPropertiesFNorm As Short = 19
	Public Const cpmSep As Short = 20
	Public Const cpmShowHiddenProfile As Short = 21
	Public Const cpmShowHiddenTeam As Short = 22
	Public Const cpmShowHiddenUNorm As Short = 23
	Public Const cpmShowHiddenFNorm As Short = 24
	Public Const cpmCompareProfile As Short = 25
	Public Const cpmCompareTeam As Short = 26
	Public Const cpmCompareUNorm As Short = 27
	Public Const cpmCompareFNorm As Short = 28
	
	''' <summary>
	''' Menu status codes read by updtMenu: cpEmpty hides and disables, cpEnab shows and enables,
	''' cpNulSelect shows but disables, cpInvi only hides, cpVisi only shows. cpSelected shares the
	''' value 2 with cpEnab, so an item set to cpSelected is shown enabled.
	''' </summary>
	Public Const cpEmpty As Short = 0
	Public Const cpNulSelect As Short = 1
	Public Const cpSelected As Short = 2
	Public Const cpHide As Short = 0
	Public Const cpShow As Short = 1
	Public Const cpEnab As Short = 2
	Public Const cpVisi As Short = 3
	Public Const cpInvi As Short = 4
	''' <summary>
	''' PAction values that pick the branch in upfmNewPRec; cpNewPQues is also used as a button
	''' index on the details form.
	''' </summary>
	Public Const cpNewPQues As Short = 0
	Public Const cpPropNoEdit As Short = 2
	Public Const cpPropEdit As Short = 3
	Public Const cpPropUNormNoEdit As Short = 5
	Public Const cpPropFNormNoEdit As Short = 6
	Public Const cpSetNewUserPass As Short = 7
	
	Public CompProfileName As String
	Public CompWithName As String
	
	
	Public ErrorFactor(5) As Single
	
	Public RawTrait(5) As Short
	
	''' <summary>
	''' Trait column indices; GetPCArray starts its trait loop at cpA.
	''' </summary>
	Public Const cpA As Short = 0
	Public Const cpR As Short = 1
	Public Const cpT As Short = 2
	Public Const cpP As Short = 3
	Public Const cptActivist As Short = 0
	Public Const cptReflector As Short = 1
	Public Const cptTheorist As Short = 2
	Public Const cptPragmatist As Short = 3
	
	''' <summary>
	''' GetPCArray lays out cpTnPcnt rows of cpTnTraits values, so 31 × 5 = 155 entries fill indices
	''' 0 to 154 of PCArray.P.
	''' </summary>
	Public Const cpTnPcnt As Short = 31
	Public Const cpNewUser As Short = 1
	Public Const cpTnTraits As Short = 5
	Public Const cpOrder As Short = 1
	''' <summary>
	''' Unregistered profile checks compare usage with cpUnregLimit + 7, which is 10 profiles.
	''' </summary>
	Public Const cpUnregLimit As Short = 3
	Public Const cpRegDBError As Short = 4
	Public Const cpMnUnregProfiles As Short = 10
	''' <summary>
	''' Upper bound of the default-name search in gtnmNew.
	''' </summary>
	Public Const cpMnNames As Short = 999
	Public Const cpTnPsetNorms As Short = 15
	Public Const cpTnQ As Short = 75
	Public Const cpTnPNorms As Short = 20
	
	''' <summary>
	''' First and last name pair filled by gtrecFullName; both fields are marked as fixed
	''' 20-character strings.
	''' </summary>
	Public Structure FullName
		<VBFixedString(20)> Public Fst As String
		<VBFixedString(20)> Public Lst As String
	End Structure
	
	''' <summary>
	''' Percentile table of one norm; Pcntl spans 0 to 15 by 0 to 5 and is only allocated once
	''' Initialize is called.
	''' </summary>
	Public Structure NormRecord
		<VBFixedString(20)> Public Title As String
		<VBFixedArray(15, 5)> Public Pcntl(,) As Short
		Public Sub Initialize()
			ReDim Pcntl(15, 5)
		End Sub
	End Structure
	Public UNorm() As NormRecord
	Public FNorm() As NormRecord
	
	''' <summary>
	''' Flat percentile array with 156 slots (0 to 155); upfmNewPRec and GetPCArray store five trait
	''' values per percentile row.
	''' </summary>
	Public Structure PCArray
		<VBFixedArray(155)> Public P() As Short
		Public Sub Initialize()
			ReDim P(155)
		End Sub
	End Structure
	Public PA As PCArray
	
	''' <summary>
	''' Scratch record for one profile; the score arrays exist only after Initialize, so upfmNewPRec
	''' initialises its local copy before use.
	''' </summary>
	Public Structure NewProfileRecord
		<VBFixedString(20)> Public PFirstName As String
		<VBFixedString(20)> Public PLastName As String
		Public PMale As Short
		Public PAge As Short
		<VBFixedString(20)> Public PCategory As String
		<VBFixedArray(5)> Public PScore() As Short
		<VBFixedArray(5)> Public NmScore() As Short
		<VBFixedString(75)> Public PQR As String
		<VBFixedString(50)> Public INorm As String
		Public ImpOK As Short
		Public Sub Initialize()
			ReDim PScore(5)
			ReDim NmScore(5)
		End Sub
	End Structure
	Public NewPro As NewProfileRecord
	
	Public PropName As String
	''' <summary>
	''' DAO handles used by every query in this module; CloseDatabase closes HideDB first and then
	''' LSSDB.
	''' </summary>
	Public LSSWS As dao.Workspace
	Public LSSDB As dao.Database
	Public HideWS As dao.Workspace
	Public HideDB As dao.Database
	
	''' <summary>
	''' Set before upfmNewPRec is called to choose which details or norm form to prepare.
	''' </summary>
	Public PAction As Short
	Public bMouseDownOnSelected As Short
	
	''' <summary>
	''' List-type indices used for TList, ShowHid, TListVisible and the per-list menu arrays.
	''' </summary>
	Public Const cpProfile As Short = 0
	Public Const cpTeam As Short = 1
	Public Const cpUNorm As Short = 2
	Public Const cpFNorm As Short = 3
	Public Const cpTable As Short = 4
	
	Public Const cpstrList0 As String = "Profile"
	Public Const cpstrList1 As String = "Team"
	Public Const cpstrList2 As String = "UNorm"
	Public Const cpstrList3 As String = "FNorm"
	
	''' <summary>
	''' Returns the file name of the first matching database found in folder P and sets
	''' gUserRec.Language to match. P is concatenated directly, so it must end with a path
	''' separator. The US check runs second, so if both files exist the US name and language 1 win.
	''' When neither exists the result is an empty string and the language is left unchanged.
	''' </summary>
	Public Function gfnmOldDB(ByVal P As String) As String
		gfnmOldDB = ""
		If FileExists(P & "DALDAREL (UK).Mdb") Then
			gfnmOldDB = "DALDAREL (UK).Mdb"
			gUserRec.Language = 0
		End If
		If FileExists(P & "DALDAREL (US).Mdb") Then
			gfnmOldDB = "DALDAREL (US).Mdb"
			gUserRec.Language = 1
		End If
	End Function

	''' <summary>
	''' ShellExecute reports failure with a return value of 32 or less. That case is turned into a
	''' Win32Exception so the same catch block shows the message for it and for any other exception.
	''' </summary>
	Public Sub setHelp()
		Try
			If ShellExecute(0, "open", "http://www.support.example/softwaresupport.asp", vbNullString, vbNullString, 1) <= 32 Then Throw New ComponentModel.Win32Exception(2)
		Catch ex As Exception
			MessageBox.Show(ex.Message & vbCrLf & ex.ToString())
		End Try
	End Sub

	''' <summary>
	''' Returns False when the trimmed, upper-cased name is one of the listed system or core table
	''' names, and True otherwise. The empty Case branches skip Case Else and fall through to Return
	''' False. For example, " teamtable " becomes "TEAMTABLE" and is rejected.
	''' </summary>
	Public Function NameOK(ByRef T As String) As Boolean
		Select Case UCase(Trim(T))
			Case "MSYSACES"
			Case "MSYSCOLUMNS"
			Case "MSYSINDEXES"
			Case "MSYSOBJECTS"
			Case "MSYSQUERIES"
			Case "MSYSRELATIONSHIPS"
			Case "MSYSMACROS"
			Case "PROFILETABLE"
			Case "TEAMTABLE"
			Case Else
				Return True
		End Select
		Return False
	End Function
	
	''' <summary>
	''' Prepares the profile manager form after it is opened. A zero enable flag stops it with a
	''' message before anything is touched. Only lists marked visible for the user are reloaded; the
	''' user and fixed norm toolbar buttons and menu checks are set pressed to match. The cursor
	''' shows busy only while the lists load.
	''' </summary>
	Public Sub stfmProMan()
		If Not gUserRec.PManEnable Then
			MsgBox("Profile Manager For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation, "Access Denied")
			Exit Sub
		End If
		
		frmPro.Text = "Profile Manager (" & Trim(gUserRec.UName) & ")"
		
		frmPro.tbrPro.Buttons(3).Enabled = True
		frmPro.mnuShowUNorms.Enabled = False
		
		frmPro.Cursor = System.Windows.Forms.Cursors.AppStarting
		'****** Reset Lists
		If gUserRec.TListVisible(cpProfile) Then updtList(cpProfile)
		If gUserRec.TListVisible(cpTeam) Then updtList(cpTeam)
		If gUserRec.TListVisible(cpUNorm) Then
			updtList(cpUNorm)
			frmPro.tbrPro.Buttons(3).Value = ComctlLib.ValueConstants.tbrPressed
			frmPro.mnuShowUNorms.Checked = True
		End If
		If gUserRec.TListVisible(cpFNorm) Then
			updtList(cpFNorm)
			frmPro.tbrPro.Buttons(4).Value = ComctlLib.ValueConstants.tbrPressed
			frmPro.mnuShowFNorms.Checked = True
		End If
		updtRem()
		frmPro.Cursor = System.Windows.Forms.Cursors.Default
		' Copies the main form's menu check so both menus show the same open state.
		frmPro.mnuProfileManager.Checked = mdiDALDAREL.mnuProfileManager.Checked
		' A RegAlloc of -1 is the unregistered case (as getStatus notes); there the backup menu
		' entries are disabled.
		If gSuperRec.RegAlloc = -1 Then
			frmPro.mnuCreateBackup.Enabled = False
			frmPro.mnuRevertToBackup.Enabled = False
		Else
			frmPro.mnuCreateBackup.Enabled = True
			frmPro.mnuRevertToBackup.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Callers pass -1 to allow editing and 0 for read-only. Not on a Short is bitwise: Not -1 = 0
	''' (False) and Not 0 = -1 (True). The text boxes therefore turn read-only exactly when the
	''' other controls are disabled.
	''' </summary>
	Public Sub EditFields(ByRef E As Short)
		frmProfileDetails.txtFirstName.ReadOnly = Not E
		frmProfileDetails.txtLastName.ReadOnly = Not E
		frmProfileDetails.txtAge.ReadOnly = Not E
		frmProfileDetails.cmbCategory.Enabled = E
		frmProfileDetails.sbrIconNorm.Enabled = E
		frmProfileDetails.optSex(0).Enabled = E
		frmProfileDetails.optSex(1).Enabled = E
	End Sub
	
	''' <summary>
	''' Clears the details form for a new profile and fills the category combo from the categories
	''' already stored in ProfileTable.
	''' </summary>
	Public Sub infmNewProfile()
		Dim nRec As dao.Recordset
		Dim ssp As String
		Dim nC As Object
		
		' nC starts at 1 and rises once per category row, so nC > 1 means at least one category
		' was found. Otherwise "Staff" is added as the only choice, which ensures index 0 always
		' exists.
		nC = 1
		
		frmProfileDetails.txtLastName.Text = ""
		frmProfileDetails.txtFirstName.Text = ""
		frmProfileDetails.txtAge.Text = ""
		
		frmProfileDetails.optSex(0).Checked = False
		frmProfileDetails.optSex(1).Checked = False
		
		ssp = "SELECT DISTINCT [Category] FROM [ProfileTable] ;"
		WaitToOpenDB(1)
		nRec = LSSDB.OpenRecordset(ssp)
		frmProfileDetails.cmbCategory.Items.Clear()
		Do While Not nRec.EOF
			frmProfileDetails.cmbCategory.Items.Add(nRec.Fields("Category").Value)
			nC = nC + 1
			nRec.MoveNext()
		Loop 
		nRec.Close()
		If nC > 1 Then
			frmProfileDetails.cmbCategory.SelectedIndex = 0
		Else 
			frmProfileDetails.cmbCategory.Items.Add("Staff")
			frmProfileDetails.cmbCategory.SelectedIndex = 0
		End If
		
		' The first response button starts disabled, and the module-level field flags are all
		' zeroed for the new entry.
		frmProfileDetails.cmdResponse(cpNewPQues).Enabled = False
		SexOK = 0
		LastNameOK = 0
		firstNameOK = 0
		AgeOK = 0
		CategoryOK = 0
		ActScoreOK = 0
		PraScoreOK = 0
		RefScoreOK = 0
		TheScoreOK = 0
		INormOK = 0
	End Sub
	
	''' <summary>
	''' Builds the usage line and pushes it to every open form that has a status label, plus panel 6
	''' of the profile manager status bar. "s" is added unless the count is exactly 1. For example,
	''' 1 used with 5 ordered gives "Total Usage: 1 Profile Used / 5 Profiles Ordered". For an
	''' unregistered user (RegAlloc -1) the ordered part is left out.
	''' </summary>
	Public Sub updtRem()
		Dim nPanel As ComctlLib.Panel
		Dim nSStr, nRstr, nStatus As String
		If gtTnUsed(cpProfile) = 1 Then
			nSStr = ""
		Else 
			nSStr = "s"
		End If
		If gSuperRec.RegAlloc = 1 Then
			nRstr = ""
		Else 
			nRstr = "s"
		End If
		If gSuperRec.RegAlloc = -1 Then
			nStatus = "Name: " & Trim(gUserRec.UName) & " Total Usage: " & VB6.Format(gtTnUsed(cpProfile), "") & " Profile" & nSStr & " Used"
		Else 
			nStatus = "Name: " & Trim(gUserRec.UName) & " Total Usage: " & VB6.Format(gtTnUsed(cpProfile), "") & " Profile" & nSStr & " Used / " & VB6.Format(gSuperRec.RegAlloc, "") & " Profile" & nRstr & " Ordered"
		End If
		
		' Each form is only written while its active flag is set, so closed forms are never
		' touched.
		If ManagementActive Then frmManagement.lblPStatus.Text = nStatus
		If ProfileDetailsActive Then frmProfileDetails.lblPStatus.Text = nStatus
		If UserInformationActive Then frmUserInformation.lblPStatus.Text = nStatus
		
		If ProManActive Then
			nPanel = frmPro.sbrPro.Panels(6)
			nPanel.Text = nStatus
		End If
	End Sub
	
	''' <summary>
	''' Cleans a name with ValidateName, turns every space into an underscore, then turns only the
	''' last underscore back into a space. For example, "Jo Ann Smith" becomes "Jo_Ann_Smith" and
	''' then "Jo_Ann Smith". gtrecFullName splits that at its single space into "Jo_Ann" and
	''' "Smith".
	''' </summary>
	Public Function getReName(ByVal N As String) As String
		Dim i As Short
		Dim T As String
		Dim c As Short
		N = ValidateName(N)
		T = Trim(N)
		c = Len(T)
		For i = 0 To c - 1 Step 1
			If Mid(T, i + 1, 1) = " " Then Mid(T, i + 1, 1) = "_"
		Next 
		For i = c - 1 To 0 Step - 1
			If Mid(T, i + 1, 1) = "_" Then
				Mid(T, i + 1, 1) = " "
				Exit For
			End If
		Next 
		getReName = Trim(T)
	End Function
	
	''' <summary>
	''' For teams and user norms this returns the allocation itself, not a state code. For profiles
	''' it returns 3 when an unregistered user has 10 or more profiles, and 4 when a registered user
	''' has used at least RegAlloc. When a registered user is still below RegAlloc no branch
	''' assigns, so the function returns its default of 0. For example, RegAlloc 20 with 20 used
	''' gives 4.
	''' </summary>
	Public Function getStatus(ByRef T As Short) As Short
		If T = cpTeam Then
			getStatus = gSuperRec.TAlloc
		ElseIf T = cpUNorm Then 
			getStatus = gSuperRec.UNAlloc
		ElseIf T = cpProfile Then 
			If gSuperRec.RegAlloc = -1 Then 'Unregistered User
				If gtTnUsed(cpProfile) >= cpUnregLimit + 7 Then
					getStatus = 3
				Else
					getStatus = cpEmpty
				End If
			Else 
				If gtTnUsed(cpProfile) >= gSuperRec.RegAlloc Then
					getStatus = 4
				Else
					If gSuperRec.RegAlloc < gtTnUsed(cpProfile) Then
						getStatus = cpNulSelect
					End If
				End If
			End If
		End If
	End Function
	
	''' <summary>
	''' Prepares the details or norm properties form according to PAction. The local records are
	''' initialised first because their arrays are unallocated until then.
	''' </summary>
	Public Sub upfmNewPRec()
		Dim nPcnt, i As Short
		Dim nRd As NewProfileRecord
		Dim nuR As UserRecord
		Dim nT As TNmType
		Dim nRec As dao.Recordset
		Dim ss As String

		nRd.Initialize()
		nuR.Initialize()
		nT.Initialize()
		PA.Initialize()
		' Held as Object so members such as cmdResponse, tbsPDetails and SetFocus are bound at run
		' time.
		Dim nForm As Object = frmProfileDetails
		
		Select Case PAction
			Case cpPropUNormNoEdit
				' User norms read their percentiles through GetPCArray, using PropName as the norm
				' name.
				PA = GetPCArray()
				frmNormProp.Show()
			Case cpPropFNormNoEdit
				' Fixed norms are tables named after the norm. Each row's five trait columns go to
				' PA.P(5r) to PA.P(5r+4), so row 0 fills 0–4 and row 30 fills 150–154. The table
				' must not have more rows than PA.P can hold.
				ss = "SELECT [Percentile],[Ap],[Rp],[Tp],[Pp],[Gp],[IconNormName] FROM [" & PropName & "] ;"
				nRec = LSSDB.OpenRecordset(ss)
				i = 0
				Do Until nRec.EOF
					PA.P(i) = nRec.Fields("Ap").Value
					PA.P(i + 1) = nRec.Fields("Rp").Value
					PA.P(i + 2) = nRec.Fields("Tp").Value
					PA.P(i + 3) = nRec.Fields("pp").Value
					PA.P(i + 4) = nRec.Fields("Gp").Value
					nRec.MoveNext()
					i = i + 5
				Loop 
				frmNormProp.Show()
			' New profile: the second tab is removed when present, so only the first tab is shown
			' and the fields are editable.
			Case cpNewPQues
				With nForm
					.cmdResponse(1).Text = "Cancel"
					.cmdResponse(0).Visible = True
					If .tbsPDetails.Tabs.count = 2 Then
						.tbsPDetails.Tabs.Remove(2)
					End If
					.tbsPDetails.Tabs(1).Selected = True
					EditFields(-1)
				End With
			' View only: the OK button is hidden and fields are locked. The scores tab is added
			' back if a previous new-profile pass removed it.
			Case cpPropNoEdit
				With nForm
					.cmdResponse(1).Text = "Close"
					.cmdResponse(0).Visible = False
					EditFields(0)
					TeamCompare = False
					nPcnt = -1
					' nPcnt = -1 turns into True through CBool. The first read uses an empty norm
					' name, and the second read repeats it with the norm stored on the record.
					nRd = gtrecProfile(PropName, "", CBool(TeamCompare), CBool(nPcnt), nT)
					If .tbsPDetails.Tabs.count = 1 Then
						.tbsPDetails.Tabs.Add(2,  , "Scores and Analysis")
					End If
					upfmProperties(nRd)
					nRd = gtrecProfile(PropName, nRd.INorm, CBool(TeamCompare), CBool(nPcnt), nT)
					.Show()
				End With
			' Edit mode loads the same record as view mode but leaves the fields editable and puts
			' focus on the first name box.
			Case cpPropEdit
				With nForm
					.cmdResponse(1).Text = "Cancel"
					.cmdResponse(0).Visible = True
					EditFields(-1)
					TeamCompare = False
					nPcnt = -1
					nRd = gtrecProfile(PropName, "", CBool(TeamCompare), CBool(nPcnt), nT)
					If .tbsPDetails.Tabs.count = 1 Then
						.tbsPDetails.Tabs.Add(2,  , "Scores and Analysis")
					End If
					upfmProperties(nRd)
					.txtFirstName.SetFocus()
				End With
		End Select
	End Sub
	
	''' <summary>
	''' Draws five score bars onto a new Bitmap copied from picBack, so the source picture is not
	''' changed, then assigns it to picGraph.Image. Each call creates a new bitmap, so earlier
	''' images handed to list rows keep their own drawing.
	''' </summary>
	Public Sub MakeBMP(ByRef NmSc() As Short, ByRef picGraph As System.Windows.Forms.PictureBox, ByRef picBack As stdole.IPictureDisp, ByVal N As String)
		Dim cnt, ht2, cnt2, cweight As Short
		Dim l(5) As Integer
		Dim t(5) As Integer
		Dim w(5) As Integer
		Dim h(5) As Integer
		Dim l1, t1, w1, h1 As Integer
		Dim pic2 As System.Drawing.Image
		Dim g2 As System.Drawing.Graphics
		Dim bmp2 As System.Drawing.Bitmap
		Dim Brush As System.Drawing.SolidBrush
		Dim Bval, Rval, Lval, Z As Short
		
		
		pic2 = VB6.IPictureDispToImage(picBack)
		
		bmp2 = New System.Drawing.Bitmap(pic2)
		
		' Z and Rval are 10 twips of margin converted to pixels. cweight is the pixel step per
		' percent of the height, truncated when stored in a Short.
		Z = VB6.TwipsToPixelsY(10)
		Rval = picGraph.Height + VB6.TwipsToPixelsY(10)
		cweight = (Rval - Z) / 100
		
		Bval = VB6.TwipsToPixelsX(10)
		Lval = picGraph.Width - Bval
		ht2 = (Lval - Bval) / 100
		
		g2 = System.Drawing.Graphics.FromImage(bmp2)
		cnt2 = (picGraph.Width - VB6.TwipsToPixelsX(60)) / VB6.TwipsToPixelsX(5)
		
		For cnt = 0 To 4 Step 1
			h(cnt) = (VB6.TwipsToPixelsX(10) * VB6.TwipsToPixelsX(cnt + 1)) + ((cnt2) * cnt)
			w(cnt) = Rval
			t(cnt) = h(cnt) + cnt2
			' The score is scaled so that 36 maps to 100 steps of cweight. For example, with Rval
			' 101 and cweight 1, a score of 18 gives 18 × 100 / 36 = 50, and l = 101 − 50 = 51.
			l(cnt) = Rval - (NmSc(cnt) * 100 / 36 * cweight)
			l1 = VB6.TwipsToPixelsX(h(cnt))
			t1 = VB6.TwipsToPixelsY(w(cnt))
			w1 = VB6.TwipsToPixelsX(t(cnt))
			h1 = l(cnt)
			' Each brush is released on every pass, and the Graphics object is released before the
			' bitmap is handed to the picture box.
			Brush = New System.Drawing.SolidBrush(ColorTranslator.FromWin32(colBar(cnt)))
			g2.FillRectangle(Brush, l1, t1, w1, h1)
			Brush.Dispose()
		Next 
			
		g2.Dispose()
		picGraph.Image = bmp2
	End Sub
	
	''' <summary>
	''' Returns True only when getStatus gives 10 and False otherwise. For teams that means only
	''' when the team allocation is exactly 10, because getStatus returns the allocation itself.
	''' </summary>
	Public Function AddEnable(ByRef S As Short) As Boolean
		Select Case getStatus(S)
			Case cpEmpty
				AddEnable = False
			Case 10
				AddEnable = True
		End Select
	End Function
	
	''' <summary>
	''' Splits a name at its first space into first and last parts. For example, "Jo_Ann Smith" has
	''' the space at position 7, giving "Jo_Ann" and Right(12 − 7) = "Smith". A name with no space
	''' goes wholly into Fst with an empty Lst.
	''' </summary>
	Public Function gtrecFullName(ByVal FN As String) As FullName
		Dim T As Short
		Dim tFN As String
		Dim nPos As Short
		tFN = Trim(FN)
		T = Len(tFN)
		nPos = InStr(tFN, " ")
		If nPos = 0 Then
			gtrecFullName.Fst = tFN
			gtrecFullName.Lst = ""
		Else
			gtrecFullName.Fst = Trim(Left(tFN, nPos))
			gtrecFullName.Lst = Trim(Right(tFN, T - nPos))
		End If
	End Function
	
	''' <summary>
	''' Tries "New" + the list word + "(i)" for i from 1 up to 999 and stops at the first name
	''' NameReserved does not reject. The candidate has no space, so gtrecFullName puts it all in
	''' Fst. If every candidate is reserved, the last one tried is still returned.
	''' </summary>
	Public Function gtnmNew(ByRef T As Short) As String
		Dim nFN As FullName
		Dim i As Short
		For i = 1 To cpMnNames
			gtnmNew = "New" + strList(T) + "(" + VB6.Format(i, "") + ")"
			nFN = gtrecFullName(gtnmNew)
			If Not NameReserved(nFN, T) Then Exit For
		Next 
		If i = cpMnNames Then MsgBox("Too Many Default Names", MsgBoxStyle.Exclamation, "Name Error")
	End Function
	
	''' <summary>
	''' Computes the context-menu state for list T with selection state L (cpEmpty or cpNulSelect
	''' when nothing is selected, cpSelected otherwise), stores it in miStatus and applies it
	''' through updtMenu. Within a branch, later assignments override earlier ones, so the value set
	''' last for an item is the one applied.
	''' </summary>
	Public Sub slctMenu(ByRef T As Short, ByRef L As Short)
		Dim nIndent As Short
		' The check mark mirrors ShowHid for this list; the caption is set per list type below.
		If ShowHid(T) Then
			frmPro.mnuShowHidden(T).Checked = True
		Else
			frmPro.mnuShowHidden(T).Checked = False
		End If
		
		Select Case T
			Case cpProfile
				frmPro.mnuShowHidden(T).Text = "Show Hidden Profiles"
				miStatus(cpmShowHiddenProfile) = cpEnab
				miStatus(cpmShowHiddenTeam) = cpEmpty
				miStatus(cpmShowHiddenUNorm) = cpEmpty
				miStatus(cpmShowHiddenFNorm) = cpEmpty
				
				Select Case L
					Case cpEmpty, cpNulSelect
						miStatus(cpmCompareProfile) = cpNulSelect
						miStatus(cpmCompareTeam) = cpEmpty
						miStatus(cpmCompareUNorm) = cpEmpty
						miStatus(cpmCompareFNorm) = cpEmpty
						
						miStatus(cpmAddNewProfile) = cpEmpty
						miStatus(cpmAddNewTeam) = cpEmpty
						miStatus(cpmAddNewUNorm) = cpEmpty
						miStatus(cpmNewQ) = cpEnab
						
						miStatus(cpmRenameProfile) = cpNulSelect
						miStatus(cpmRenameTeam) = cpEmpty
						miStatus(cpmRenameUNorm) = cpEmpty
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpEmpty
						miStatus(cpmRemoveUNorm) = cpEmpty
						miStatus(cpmDeleteProfile) = cpEmpty
						miStatus(cpmDeleteTeam) = cpEmpty
						miStatus(cpmDeleteUNorm) = cpEmpty
						miStatus(cpmHideProfile) = cpNulSelect
						miStatus(cpmHideTeam) = cpEmpty
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpNulSelect
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpEmpty
						miStatus(cpmSep) = cpVisi
					Case cpSelected
						miStatus(cpmCompareProfile) = cpSelected
						miStatus(cpmCompareTeam) = cpEmpty
						miStatus(cpmCompareUNorm) = cpEmpty
						miStatus(cpmCompareFNorm) = cpEmpty
						
						miStatus(cpmAddNewProfile) = cpEmpty
						miStatus(cpmAddNewTeam) = cpEmpty
						miStatus(cpmAddNewUNorm) = cpEmpty
						miStatus(cpmNewQ) = cpEnab
						miStatus(cpmRenameProfile) = cpEnab
						miStatus(cpmRenameTeam) = cpEmpty
						miStatus(cpmRenameUNorm) = cpEmpty
						' Delete Profile on a selected profile is offered only to unregistered
						' users; the final row count check below can still change it.
						If gSuperRec.RegAlloc = -1 Then
							miStatus(cpmDeleteProfile) = cpEnab
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpEmpty
						Else
							miStatus(cpmDeleteProfile) = cpEmpty
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpEmpty
						End If
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpEmpty
						miStatus(cpmRemoveUNorm) = cpEmpty
						miStatus(cpmHideProfile) = cpEnab
						miStatus(cpmHideTeam) = cpEmpty
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpEnab
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpEmpty
						miStatus(cpmSep) = cpVisi
				End Select
				
			Case cpTeam 'Team Select
				frmPro.mnuShowHidden(T).Text = "Show Hidden Teams"
				miStatus(cpmShowHiddenProfile) = cpEmpty
				miStatus(cpmShowHiddenTeam) = cpEnab
				miStatus(cpmShowHiddenUNorm) = cpEmpty
				miStatus(cpmShowHiddenFNorm) = cpEmpty
				' Adding teams and user norms shows disabled for unregistered users and enabled
				' for registered ones.
				If gSuperRec.RegAlloc = -1 Then
					miStatus(cpmAddNewProfile) = cpEmpty
					miStatus(cpmAddNewTeam) = cpNulSelect
					miStatus(cpmAddNewUNorm) = cpEmpty
				Else
					miStatus(cpmAddNewProfile) = cpEmpty
					miStatus(cpmAddNewTeam) = cpEnab
					miStatus(cpmAddNewUNorm) = cpEmpty
				End If
				Select Case L
					Case cpEmpty, cpNulSelect
						miStatus(cpmCompareProfile) = cpEmpty
						miStatus(cpmCompareTeam) = cpNulSelect
						miStatus(cpmCompareUNorm) = cpEmpty
						miStatus(cpmCompareFNorm) = cpEmpty
						
						miStatus(cpmNewQ) = cpEnab
						miStatus(cpmRenameProfile) = cpEmpty
						miStatus(cpmRenameTeam) = cpNulSelect
						miStatus(cpmRenameUNorm) = cpEmpty
						
						miStatus(cpmDeleteProfile) = cpEmpty
						miStatus(cpmDeleteTeam) = cpNulSelect
						miStatus(cpmDeleteUNorm) = cpEmpty
						
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpNulSelect
						miStatus(cpmRemoveUNorm) = cpEmpty
						
						miStatus(cpmHideProfile) = cpEmpty
						miStatus(cpmHideTeam) = cpNulSelect
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpEmpty
						
						miStatus(cpmPropertiesProfile) = cpEmpty
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpEmpty
						miStatus(cpmSep) = cpVisi
						
					Case cpSelected
						' Indent 0 rows are team or norm headers and indent 1 rows are their
						' members, as updtList adds them. nIndent tells which kind of row is
						' selected.
						nIndent = frmPro.TList(cpTeam).get_Indent(frmPro.TList(cpTeam).ListIndex)
						miStatus(cpmNewQ) = cpEnab
						miStatus(cpmRenameProfile) = cpEmpty
						miStatus(cpmRenameTeam) = cpEnab
						miStatus(cpmRenameUNorm) = cpEmpty
						If nIndent = 1 Then
							miStatus(cpmCompareProfile) = cpEmpty
							miStatus(cpmCompareTeam) = cpSelected
							miStatus(cpmCompareUNorm) = cpEmpty
							miStatus(cpmCompareFNorm) = cpEmpty
							
							If AddEnable(cpTeam) Then
								miStatus(cpmRemoveProfile) = cpEmpty
								miStatus(cpmRemoveTeam) = cpEnab
								miStatus(cpmRemoveUNorm) = cpEmpty
							Else
								miStatus(cpmRemoveProfile) = cpEmpty
								miStatus(cpmRemoveTeam) = cpNulSelect
								miStatus(cpmRemoveUNorm) = cpEmpty
							End If
							miStatus(cpmAddNewProfile) = cpEmpty
							miStatus(cpmAddNewTeam) = cpEmpty
							miStatus(cpmAddNewUNorm) = cpEmpty
							
							miStatus(cpmRemoveProfile) = cpEnab
							miStatus(cpmRemoveTeam) = cpEmpty
							miStatus(cpmRemoveUNorm) = cpEmpty
							miStatus(cpmDeleteProfile) = cpEmpty
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpEmpty
							
							miStatus(cpmRenameProfile) = cpEmpty
							miStatus(cpmRenameTeam) = cpEnab
							miStatus(cpmRenameUNorm) = cpEmpty
						Else
							miStatus(cpmCompareProfile) = cpEmpty
							miStatus(cpmCompareTeam) = cpSelected
							miStatus(cpmCompareUNorm) = cpEmpty
							miStatus(cpmCompareFNorm) = cpEmpty
							
							miStatus(cpmRemoveProfile) = cpEmpty
							miStatus(cpmRemoveTeam) = cpEmpty
							miStatus(cpmRemoveUNorm) = cpEmpty
							If AddEnable(cpTeam) Then
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpEnab
								miStatus(cpmDeleteUNorm) = cpEmpty
							Else
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpNulSelect
								miStatus(cpmDeleteUNorm) = cpEmpty
							End If
						End If
						miStatus(cpmHideProfile) = cpEmpty
						miStatus(cpmHideTeam) = cpEnab
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpEmpty
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpEmpty
						miStatus(cpmSep) = cpVisi
				End Select
			Case cpUNorm 'UNorm Select
				frmPro.mnuShowHidden(T).Text = "Show Hidden User Norms"
				miStatus(cpmShowHiddenProfile) = cpEmpty
				miStatus(cpmShowHiddenTeam) = cpEmpty
				miStatus(cpmShowHiddenUNorm) = cpEnab
				miStatus(cpmShowHiddenFNorm) = cpEmpty
				
				Select Case L
					Case cpEmpty, cpNulSelect
						miStatus(cpmCompareProfile) = cpEmpty
						miStatus(cpmCompareTeam) = cpEmpty
						miStatus(cpmCompareUNorm) = cpNulSelect
						miStatus(cpmCompareFNorm) = cpEmpty
						
						miStatus(cpmSep) = cpVisi
						miStatus(cpmNewQ) = cpEnab
						If gSuperRec.RegAlloc = -1 Then
							miStatus(cpmAddNewProfile) = cpEmpty
							miStatus(cpmAddNewTeam) = cpEmpty
							miStatus(cpmAddNewUNorm) = cpNulSelect
							miStatus(cpmDeleteProfile) = cpEmpty
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpNulSelect
						Else
							miStatus(cpmAddNewProfile) = cpEmpty
							miStatus(cpmAddNewTeam) = cpEmpty
							miStatus(cpmAddNewUNorm) = cpEnab
							miStatus(cpmDeleteProfile) = cpEmpty
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpNulSelect
						End If
						miStatus(cpmRenameProfile) = cpEmpty
						miStatus(cpmRenameTeam) = cpEmpty
						miStatus(cpmRenameUNorm) = cpNulSelect
						
						miStatus(cpmHideProfile) = cpEmpty
						miStatus(cpmHideTeam) = cpEmpty
						miStatus(cpmHideUNorm) = cpNulSelect
						miStatus(cpmHideFNorm) = cpEmpty
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpEmpty
						miStatus(cpmRemoveUNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpEmpty
						miStatus(cpmPropertiesUNorm) = cpNulSelect
						miStatus(cpmPropertiesFNorm) = cpEmpty
						miStatus(cpmSep) = cpVisi
						
					Case Else
						' Any L other than cpEmpty or cpNulSelect counts as a selection here and
						' for fixed norms.
						nIndent = frmPro.TList(cpUNorm).get_Indent(frmPro.TList(cpUNorm).ListIndex)
						If nIndent = 1 Then
							miStatus(cpmCompareProfile) = cpEmpty
							miStatus(cpmCompareTeam) = cpEmpty
							miStatus(cpmCompareUNorm) = cpSelected
							miStatus(cpmCompareFNorm) = cpEmpty
							
							If AddEnable(cpUNorm) Then
								miStatus(cpmRemoveProfile) = cpEmpty
								miStatus(cpmRemoveTeam) = cpEnab
								miStatus(cpmRemoveUNorm) = cpEmpty
							Else
								miStatus(cpmRemoveProfile) = cpEmpty
								miStatus(cpmRemoveTeam) = cpEmpty
								miStatus(cpmRemoveUNorm) = cpEnab
							End If
							miStatus(cpmAddNewProfile) = cpEmpty
							miStatus(cpmAddNewTeam) = cpEmpty
							miStatus(cpmAddNewUNorm) = cpEmpty
							miStatus(cpmDeleteProfile) = cpEmpty
							miStatus(cpmDeleteTeam) = cpEmpty
							miStatus(cpmDeleteUNorm) = cpEmpty
							miStatus(cpmPropertiesProfile) = cpEmpty
							miStatus(cpmPropertiesUNorm) = cpEmpty
							miStatus(cpmPropertiesFNorm) = cpEmpty
							miStatus(cpmRenameProfile) = cpEmpty
							miStatus(cpmRenameTeam) = cpEmpty
							miStatus(cpmRenameUNorm) = cpEnab
						Else
							miStatus(cpmCompareProfile) = cpEmpty
							miStatus(cpmCompareTeam) = cpEmpty
							miStatus(cpmCompareUNorm) = cpSelected
							miStatus(cpmCompareFNorm) = cpEmpty
							miStatus(cpmHideProfile) = cpEmpty
							miStatus(cpmHideTeam) = cpEmpty
							miStatus(cpmHideUNorm) = cpEnab
							miStatus(cpmHideFNorm) = cpEmpty
							miStatus(cpmRenameProfile) = cpEmpty
							miStatus(cpmRenameTeam) = cpEmpty
							miStatus(cpmRenameUNorm) = cpEnab
							
							miStatus(cpmPropertiesProfile) = cpEmpty
							miStatus(cpmPropertiesUNorm) = cpEnab
							miStatus(cpmPropertiesFNorm) = cpEmpty
							
							If gSuperRec.RegAlloc = -1 Then
								miStatus(cpmAddNewProfile) = cpEmpty
								miStatus(cpmAddNewTeam) = cpEmpty
								miStatus(cpmAddNewUNorm) = cpNulSelect
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpEmpty
								miStatus(cpmDeleteUNorm) = cpNulSelect
								miStatus(cpmRemoveProfile) = cpEmpty
								miStatus(cpmRemoveTeam) = cpEmpty
								miStatus(cpmRemoveUNorm) = cpNulSelect
							Else
								miStatus(cpmAddNewProfile) = cpEmpty
								miStatus(cpmAddNewTeam) = cpEmpty
								miStatus(cpmAddNewUNorm) = cpEnab
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpEmpty
								miStatus(cpmDeleteUNorm) = cpEnab
								
								If AddEnable(cpUNorm) Then
									miStatus(cpmRemoveProfile) = cpEmpty
									miStatus(cpmRemoveTeam) = cpEmpty
									miStatus(cpmRemoveUNorm) = cpEnab
								Else
									miStatus(cpmRemoveProfile) = cpEmpty
									miStatus(cpmRemoveTeam) = cpEmpty
									miStatus(cpmRemoveUNorm) = cpNulSelect
								End If
							End If
							' The final Delete User Norm state depends only on whether the user
							' norm allocation equals 10, replacing the earlier registration-based
							' choice.
							If getStatus(cpUNorm) = 10 Then
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpEmpty
								miStatus(cpmDeleteUNorm) = cpEnab
							Else
								miStatus(cpmDeleteProfile) = cpEmpty
								miStatus(cpmDeleteTeam) = cpEmpty
								miStatus(cpmDeleteUNorm) = cpNulSelect
							End If
						End If
				End Select
			Case cpFNorm 'FNorm Select
				frmPro.mnuShowHidden(T).Text = "Show Hidden Fixed Norms"
				miStatus(cpmShowHiddenProfile) = cpEmpty
				miStatus(cpmShowHiddenTeam) = cpEmpty
				miStatus(cpmShowHiddenUNorm) = cpEmpty
				miStatus(cpmShowHiddenFNorm) = cpEnab
				Select Case L
					Case cpEmpty, cpNulSelect
						miStatus(cpmCompareProfile) = cpEmpty
						miStatus(cpmCompareTeam) = cpEmpty
						miStatus(cpmCompareUNorm) = cpEmpty
						miStatus(cpmCompareFNorm) = cpNulSelect
						
						miStatus(cpmAddNewProfile) = cpEmpty
						miStatus(cpmAddNewTeam) = cpEmpty
						miStatus(cpmAddNewUNorm) = cpEmpty
						miStatus(cpmNewQ) = cpEnab
						miStatus(cpmRenameProfile) = cpEmpty
						miStatus(cpmRenameTeam) = cpEmpty
						miStatus(cpmRenameUNorm) = cpEmpty
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpEmpty
						miStatus(cpmRemoveUNorm) = cpEmpty
						miStatus(cpmHideProfile) = cpEmpty
						miStatus(cpmHideTeam) = cpEmpty
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpNulSelect
						miStatus(cpmDeleteProfile) = cpEmpty
						miStatus(cpmDeleteTeam) = cpEmpty
						miStatus(cpmDeleteUNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpEmpty
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpNulSelect
						miStatus(cpmSep) = cpVisi
					Case Else
						miStatus(cpmCompareProfile) = cpEmpty
						miStatus(cpmCompareTeam) = cpEmpty
						miStatus(cpmCompareUNorm) = cpEmpty
						miStatus(cpmCompareFNorm) = cpSelected
						miStatus(cpmAddNewProfile) = cpEmpty
						miStatus(cpmAddNewTeam) = cpEmpty
						miStatus(cpmAddNewUNorm) = cpEmpty
						miStatus(cpmRenameProfile) = cpEmpty
						miStatus(cpmRenameTeam) = cpEmpty
						miStatus(cpmRenameUNorm) = cpEmpty
						miStatus(cpmHideProfile) = cpEmpty
						miStatus(cpmHideTeam) = cpEmpty
						miStatus(cpmHideUNorm) = cpEmpty
						miStatus(cpmHideFNorm) = cpSelected
						miStatus(cpmRemoveProfile) = cpEmpty
						miStatus(cpmRemoveTeam) = cpEmpty
						miStatus(cpmRemoveUNorm) = cpEmpty
						miStatus(cpmDeleteProfile) = cpEmpty
						miStatus(cpmDeleteTeam) = cpEmpty
						miStatus(cpmDeleteUNorm) = cpEmpty
						miStatus(cpmPropertiesProfile) = cpEmpty
						miStatus(cpmPropertiesUNorm) = cpEmpty
						miStatus(cpmPropertiesFNorm) = cpSelected
						miStatus(cpmSep) = cpVisi
				End Select
		End Select
		' Profiles are counted by stepping through every row. With exactly one profile, delete is
		' hidden and a message explains why, so that message appears each time this menu is built
		' in that state. With more rows, a registered user's delete is hidden and an unregistered
		' user's is enabled.
		If T = cpProfile Then
			Dim nCount As Object
			Call WaitToOpenDB(1)
			Dim ss As String
			Dim nRec As dao.Recordset
			ss = "select FirstName from ProfileTable ;"
			nRec = LSSDB.OpenRecordset(ss)
			nCount = 0
			Do Until nRec.EOF
				nCount = nCount + 1
				nRec.MoveNext()
			Loop 
			If nCount = 1 Then
				miStatus(cpmDeleteProfile) = cpEmpty
				If gSuperRec.RegAlloc = -1 Then
					MsgBox("You must always have one profile in the database so you can not delete the last profile." & Chr(13) & "As a result, your first purchase will have one free profile")
				Else
					MsgBox("You must always have one profile in the database so you can not delete the last profile.")
				End If
			Else
				miStatus(cpmDeleteProfile) = cpEnab
				If gSuperRec.RegAlloc = -1 Then
					miStatus(cpmDeleteProfile) = cpEnab
					miStatus(cpmDeleteTeam) = cpEmpty
					miStatus(cpmDeleteUNorm) = cpNulSelect
				Else
					miStatus(cpmDeleteProfile) = cpEmpty
					miStatus(cpmDeleteTeam) = cpEmpty
					miStatus(cpmDeleteUNorm) = cpNulSelect
				End If
			End If
			nRec.Close()
		End If
		
		' Same last-row rule for teams: one row in TeamTable hides Delete Team and shows a
		' message; more rows enable it.
		If T = cpTeam Then
			Dim nCount As Object
			Call WaitToOpenDB(1)
			Dim ss As String
			Dim nRec As dao.Recordset
			ss = "select Teams from TeamTable ;"
			nRec = LSSDB.OpenRecordset(ss)
			nCount = 0
			Do Until nRec.EOF
				nCount = nCount + 1
				nRec.MoveNext()
			Loop 
			If nCount = 1 Then
				miStatus(cpmDeleteTeam) = cpEmpty
				MsgBox("You must always have one team in the database so you can not delete the last team")
			Else
				miStatus(cpmDeleteTeam) = cpEnab
			End If
			nRec.Close()
		End If
		updtMenu(miStatus)
	End Sub
	
	''' <summary>
	''' Indexing TableDefs with an unknown name raises an error, which jumps to NoExist and returns
	''' 0. A found table returns -1, so callers can write Not TableExists(...) with VB's bitwise
	''' Not.
	''' </summary>
	Public Function TableExists(ByRef T As String) As Short
		On Error GoTo NoExist
		Dim TDef As dao.TableDef
		
		TDef = LSSDB.TableDefs(Trim(T))
		Return -1
NoExist: 
		Return 0
	End Function
	
	''' <summary>
	''' Reloads all four lists with the usage line refreshed before and after. DoEvents between
	''' lists lets the window repaint and process pending events, so handlers can run while the
	''' refresh is only partly done.
	''' </summary>
	Public Sub cjrefresh()
		updtRem()
		updtList(cpProfile)
		System.Windows.Forms.Application.DoEvents()
		updtList(cpTeam)
		System.Windows.Forms.Application.DoEvents()
		updtList(cpUNorm)
		System.Windows.Forms.Application.DoEvents()
		updtList(cpFNorm)
		System.Windows.Forms.Application.DoEvents()
		updtRem()
	End Sub
	
	''' <summary>
	''' Clears list T and refills it from the database, leaving out hidden entries unless ShowHid(T)
	''' is set. Teams and user norms are two-level lists: a header row at indent 0 followed by
	''' member rows at indent 1.
	''' </summary>
	Public Sub updtList(ByVal T As Short)
		Dim nPRec As NewProfileRecord
		Dim nIString As String
		Dim nIC, nItem, nx As Integer
		Dim nRec, nHRec As dao.Recordset
		Dim ssp As String
		Dim i, aSum, nIx, nHCount, nTCount, p, nC As Short
		Dim nTableRec As dao.TableDef
		Dim nRx As Short
		Dim nTable As String
		Dim nTD As dao.TableDef
		Dim nFdx As Short
		Dim nFDCount As Short
		Dim nName As String
		
		With frmPro
			
			' A zero enable flag leaves without a message. Both checks run before Redraw is turned
			' off, so each later path must reach one of the Redraw = True lines at the end.
			If gUserRec.PManEnable = 0 Then
				Exit Sub
			Else
				If Not gUserRec.PManEnable Then
					MsgBox("Profile Manager For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation, "Access Denied")
					Exit Sub
				End If
			End If
			
			.TList(T).Clear()
			.TList(T).Redraw = False
			
			' Over-limit warnings show only while their counter equals 1 and bump it afterwards,
			' so each shows once until the counter is set back elsewhere. Registered users also
			' get a hint within 10 of their allocation. For example, with RegAlloc 50, usage of 41
			' to 50 shows the hint and 51 or more shows the stronger warning.
			If gSuperRec.RegAlloc = -1 Then
				If gtTnUsed(cpProfile) > (cpUnregLimit + 7) Then
					If CJCount23 = 1 Then
						MsgBox("Maximum Number of Unregistered Profiles Reached - You must now register the software", MsgBoxStyle.Exclamation, "Warning")
						SuperSet()
						CJCount23 = CJCount23 + 1
					End If
				End If
			Else
				If gtTnUsed(cpProfile) > gSuperRec.RegAlloc Then
					If CJCount22 = 1 Then
						MsgBox("You Need To Order Some More Profiles. Maximum Number Of Profiles Reached", MsgBoxStyle.Information, "Warning")
						CJCount22 = CJCount22 + 1
					End If
				ElseIf gtTnUsed(cpProfile) > (gSuperRec.RegAlloc - 10) Then 
					If CJCount21 = 1 Then
						MsgBox("Perhaps You Should Order More Profiles?" & vbCr & vbCr & "Less Than 10 Profiles Left To Use.", MsgBoxStyle.Information, "Warning")
						CJCount21 = CJCount21 + 1
					End If
				End If
			End If
			
			' The hidden records are only read when hidden items must be left out. MoveLast is
			' needed before RecordCount because DAO counts only the rows visited so far. nHCount
			' stays 0 otherwise, so the hidden-name loops below do nothing.
			If Not ShowHid(T) Then
				nHRec = gtrstHidden(T)
				If Not nHRec.EOF Then
					nHRec.MoveLast()
					nHCount = nHRec.RecordCount
				End If
			End If
			
			' The sorted flag is cleared for all items (index -1) while filling and set for all
			' again once the list is built.
			.TList(T).set_ItemSorted(-1, CShort(0))
			
			'Set Lists
			Select Case T
				Case cpTeam
					' Team names are the ProfileTable columns whose ValidationText is "TEAM". A
					' profile belongs to a team when that column is True.
					nTableRec = LSSDB.TableDefs("ProfileTable")
					'Get first place Pta table for team name
					For i = 0 To nTableRec.Fields.Count - 1 Step 1
						If nTableRec.Fields(i).ValidationText = "TEAM" Then
							nName = nTableRec.Fields(i).Name
							nFDCount = 0
							
							If Not ShowHid(cpTeam) Then
								For nIx = 0 To nHCount - 1 Step 1
									If nIx = 0 Then nHRec.MoveFirst()
									' Hidden teams are matched on the hidden record's Lastname,
									' compared trimmed and ignoring case.
									If Trim(UCase(nHRec.Fields("Lastname").Value)) = Trim(UCase(nName)) Then
										nFDCount = -1
										Exit For
									Else
										nHRec.MoveNext()
									End If
								Next 
							End If
							If Not nFDCount Then
								.TList(cpTeam).AddItem(nName)
								.TList(cpTeam).set_ItemSorted(.TList(cpTeam).ListCount - 1, CShort(1))
								.TList(cpTeam).set_Indent(.TList(cpTeam).ListCount - 1, CShort(0))
								ssp = "SELECT  [FirstName],[LastName],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[IconNormName]  FROM [ProfileTable] WHERE [" & nName & "] = TRUE ;"
								nRec = LSSDB.OpenRecordset(ssp)
								' An empty team gets image 10 and a team with members gets image
								' 2. Each member row then gets its own bar icon drawn from its
								' scores.
								If nRec.EOF Then
									.TList(cpTeam).set_Image(.TList(cpTeam).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(10).Picture))
								Else
									.TList(cpTeam).set_Image(.TList(cpTeam).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(2).Picture))
								End If
								Do Until nRec.EOF
									nPRec = gtNPR(nRec)
									MakeBMP(nPRec.PScore, .picIcon, mdiDALDAREL.imlListImage.ListImages(14).Picture, nRec.Fields("IconNormName").Value)
									nIString = Trim(nRec.Fields("FirstName").Value) & " " & Trim(nRec.Fields("Lastname").Value)
									.TList(cpTeam).AddItem(nIString)
									.TList(cpTeam).set_Image(.TList(cpTeam).ListCount - 1, .picIcon.Image)
									.TList(cpTeam).set_Indent(.TList(cpTeam).ListCount - 1, CShort(1))
									nRec.MoveNext()
								Loop 
								nRec.Close()
							End If
						End If
					Next 
				Case cpUNorm
					'Get first place Pta table for Norm name
					If Not TableExists("TeamTable") Then GoTo NoList
					' User norm names are the TeamTable columns marked "UNORM", and the teams in a
					' norm are the rows where that column is True.
					nTD = LSSDB.TableDefs("TeamTable")
					For nRx = 0 To nTD.Fields.Count - 1 Step 1
						If nTD.Fields(nRx).ValidationText = "UNORM" Then
							nName = nTD.Fields(nRx).Name
							nFdx = 0
							
							If Not ShowHid(cpUNorm) Then
								If nHCount > 0 Then nHRec.MoveFirst()
								For nIx = 0 To nHCount - 1 Step 1
									' This hidden-name match only trims, so case must match
									' exactly, unlike the team and profile lists.
									If Trim(nHRec.Fields("Lastname").Value) = Trim(nName) Then
										nFdx = -1
										Exit For
									Else
										nHRec.MoveNext()
									End If
								Next 
							End If
							If Not nFdx Then
								.TList(cpUNorm).AddItem(nName)
								nItem = .TList(cpUNorm).ListCount - 1
								.TList(cpUNorm).set_Indent(nItem, CShort(0))
								' nIC decides both the header image and how many team rows are
								' read. The recordset is opened and closed only when nIC is not
								' zero, and the loop reads exactly nIC rows from it.
								nIC = gtnTeamsInNorm(nName)
								If nIC = 0 Then
									.TList(cpUNorm).set_Image(nItem, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(1).Picture))
								Else
									.TList(cpUNorm).set_Image(nItem, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(4).Picture))
									ssp = "SELECT [Teams] FROM [TeamTable] WHERE [" & nName & "] = TRUE ;"
									nRec = LSSDB.OpenRecordset(ssp)
								End If
								
								For nx = 0 To nIC - 1 Step 1
									nIString = Trim(nRec.Fields("Teams").Value)
									.TList(cpUNorm).AddItem(nIString)
									.TList(cpUNorm).set_Indent(.TList(cpUNorm).ListCount - 1, CShort(1))
									.TList(cpUNorm).set_Image(.TList(cpUNorm).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(2).Picture))
									nRec.MoveNext()
								Next 
								If nIC <> 0 Then nRec.Close()
								.TList(cpUNorm).set_ItemSorted(nItem, CShort(1))
							End If
						End If
					Next 
				Case cpProfile
					' Reads every profile with its scores. MoveLast then MoveFirst forces a full
					' RecordCount before the walk starts.
					ssp = "SELECT [FirstName],[LastName],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[ActivistNorm],[ReflectorNorm],[TheoristNorm],[PragmatistNorm],[GOANorm],[IconNormName] FROM [ProfileTable] ;"
					nRec = LSSDB.OpenRecordset(ssp)
					If Not nRec.EOF Then nRec.MoveLast()
					nTCount = nRec.RecordCount
					If Not nRec.EOF Then nRec.MoveFirst()
					
					Do Until nRec.EOF
						nFDCount = 0
						If Not ShowHid(cpProfile) Then
							If nHCount > 0 Then nHRec.MoveFirst()
							For nIx = 0 To nHCount - 1 Step 1
								' A profile is hidden only when both first and last names match a
								' hidden record, compared trimmed and ignoring case.
								If Trim(UCase(nRec.Fields("FirstName").Value)) = Trim(UCase(nHRec.Fields("FirstName").Value)) And Trim(UCase(nRec.Fields("Lastname").Value)) = Trim(UCase(nHRec.Fields("Lastname").Value)) Then
									nFDCount = -1
									Exit For
								Else
									nHRec.MoveNext()
								End If
							Next 
						End If
						If Not nFDCount Then
							' A zero total of the five scores marks a profile with no results,
							' which gets image 8 instead of the drawn bar icon.
							aSum = 0
							nPRec = gtNPR(nRec)
							aSum = 0
							For p = 0 To 4 Step 1
								aSum = aSum + nPRec.PScore(p)
							Next 
							MakeBMP(nPRec.PScore, .picIcon, mdiDALDAREL.imlListImage.ListImages(14).Picture, nPRec.INorm)
							.TList(cpProfile).AddItem(Trim(nPRec.PFirstName) & " " & Trim(nPRec.PLastName))
							If aSum = 0 Then
								.TList(cpProfile).set_Image(.TList(cpProfile).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(8).Picture))
							Else
								.TList(cpProfile).set_Image(.TList(cpProfile).ListCount - 1, .picIcon.Image)
							End If
						End If
						nRec.MoveNext()
					Loop 
					nRec.Close()
				Case cpFNorm
					' Fixed norms are whole tables. Each table name is checked against the hidden
					' list first, and only tables whose ValidationText is "FNORM" are listed.
					' "Adults (default)" gets image 15 and the others get image 6.
					nC = LSSDB.TableDefs.Count
					For p = 0 To nC - 1 Step 1
						nTable = Trim(LSSDB.TableDefs(p).Name)
						'Get first place Pta table for Norm name
						nFDCount = 0
						If nHCount > 0 Then nHRec.MoveFirst()
						For nIx = 0 To nHCount - 1 Step 1
							If Trim(nHRec.Fields("Lastname").Value) = Trim(nTable) Then
								nFDCount = -1
								Exit For
							Else
								nHRec.MoveNext()
							End If
						Next 
						If Not nFDCount Then
							nTableRec = LSSDB.TableDefs(p)
							If Trim(nTableRec.ValidationText) = "FNORM" Then
								.TList(cpFNorm).AddItem(nTable)
								.TList(cpFNorm).set_Indent(.TList(cpFNorm).ListCount - 1, CShort(0))
								If Trim(nTable) = "Adults (default)" Then
									.TList(cpFNorm).set_Image(.TList(cpFNorm).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(15).Picture))
								Else
									.TList(cpFNorm).set_Image(.TList(cpFNorm).ListCount - 1, VB6.IPictureDispToImage(mdiDALDAREL.imlListImage.ListImages(6).Picture))
								End If
							End If
						End If
					Next 
			End Select
			' The hidden recordset exists only when ShowHid(T) was off, hence the Nothing test.
			If Not nHRec Is Nothing Then nHRec.Close()
			.TList(T).set_ItemSorted(-1, CShort(1))
			.TList(T).Redraw = True
			Exit Sub
NoList: 
			.TList(T).Redraw = True
		End With
	End Sub
	
	''' <summary>
	''' Maps each miStatus index to its menu item object and applies the status code. Items are held
	''' as Object, so Visible and Enabled are set late-bound. With miStatus sized 0 to 29, the loop
	''' covers indices 0 to 28, one per cpm constant. A code not listed in the Select leaves that
	''' item unchanged.
	''' </summary>
	Public Sub updtMenu(ByRef S() As Short)
		Dim TL, nU As Short
		Dim nmnuI(29) As Object
		nU = UBound(S)
		With frmPro
			nmnuI(cpmAddNewProfile) = .mnuAddNew(cpProfile)
			nmnuI(cpmAddNewTeam) = .mnuAddNew(cpTeam)
			nmnuI(cpmAddNewUNorm) = .mnuAddNew(cpUNorm)
			nmnuI(cpmNewQ) = .mnuNewQ
			nmnuI(cpmRenameProfile) = .mnuRename(cpProfile)
			nmnuI(cpmRenameTeam) = .mnuRename(cpTeam)
			nmnuI(cpmRenameUNorm) = .mnuRename(cpUNorm)
			nmnuI(cpmRemoveProfile) = .mnuRemove(cpProfile)
			nmnuI(cpmRemoveTeam) = .mnuRemove(cpTeam)
			nmnuI(cpmRemoveUNorm) = .mnuRemove(cpUNorm)
			nmnuI(cpmDeleteProfile) = .mnuDelete(cpProfile)
			nmnuI(cpmDeleteTeam) = .mnuDelete(cpTeam)
			nmnuI(cpmDeleteUNorm) = .mnuDelete(cpUNorm)
			nmnuI(cpmHideProfile) = .mnuHide(cpProfile)
			nmnuI(cpmHideTeam) = .mnuHide(cpTeam)
			nmnuI(cpmHideUNorm) = .mnuHide(cpUNorm)
			nmnuI(cpmHideFNorm) = .mnuHide(cpFNorm)
			nmnuI(cpmPropertiesProfile) = .mnuProperties(cpProfile)
			nmnuI(cpmPropertiesUNorm) = .mnuProperties(cpUNorm)
			nmnuI(cpmPropertiesFNorm) = .mnuProperties(cpFNorm)
			nmnuI(cpmSep) = .mnuSep02
			nmnuI(cpmShowHiddenProfile) = .mnuShowHidden(cpProfile)
			nmnuI(cpmShowHiddenTeam) = .mnuShowHidden(cpTeam)
			nmnuI(cpmShowHiddenUNorm) = .mnuShowHidden(cpUNorm)
			nmnuI(cpmShowHiddenFNorm) = .mnuShowHidden(cpFNorm)
			nmnuI(cpmCompareProfile) = .mnuCompare(cpProfile)
			nmnuI(cpmCompareTeam) = .mnuCompare(cpTeam)
			nmnuI(cpmCompareUNorm) = .mnuCompare(cpUNorm)
			nmnuI(cpmCompareFNorm) = .mnuCompare(cpFNorm)
		End With
		For TL = 0 To nU - 1 Step 1
			Select Case S(TL)
				Case cpEmpty
					nmnuI(TL).Visible = False
					nmnuI(TL).Enabled = False
				Case cpEnab
					nmnuI(TL).Visible = True
					nmnuI(TL).Enabled = True
				Case cpNulSelect
					nmnuI(TL).Visible = True
					nmnuI(TL).Enabled = False
				Case cpInvi
					nmnuI(TL).Visible = False
				Case cpVisi
					nmnuI(TL).Visible = True
			End Select
		Next 
	End Sub
	
	''' <summary>
	''' Returns True unless getStatus(cpProfile) reports a limit. Status 3 (unregistered at 10) and
	''' 4 (registered at allocation) show a message and then the registration dialog; status 1 opens
	''' the dialog without a message. The dialog is modal, so the caller continues only after it
	''' closes.
	''' </summary>
	Public Function CanAddProfiles() As Boolean
		CanAddProfiles = True
		Select Case getStatus(cpProfile)
			Case 3
				MsgBox("Order More Profiles. Maximum Number Of Profiles Reached", MsgBoxStyle.Information, "Access Denied")
				frmRegistration.picUpdate(0).Visible = False
				frmRegistration.picUpdate(1).Visible = True
				frmRegistration.ShowDialog()
				CanAddProfiles = False
			Case cpOrder
				frmRegistration.picUpdate(0).Visible = False
				frmRegistration.picUpdate(1).Visible = True
				frmRegistration.ShowDialog()
				CanAddProfiles = False
			Case cpInvi
				MsgBox("Order More Profiles. Maximum Number Of Profiles Reached", MsgBoxStyle.Information, "Access Denied")
				frmRegistration.picUpdate(0).Visible = False
				frmRegistration.picUpdate(1).Visible = True
				frmRegistration.ShowDialog()
				CanAddProfiles = False
		End Select
	End Function
	''' <summary>
	''' Resets a status bar panel to the blank picture, a "?" caption and an inset bevel.
	''' </summary>
	Public Sub ClearPnl(ByVal nPanel As Short)
		Dim nP As ComctlLib.Panel
		nP = frmPro.sbrPro.Panels(nPanel)
		With nP
			.Picture = VB6.ImageToIPictureDisp(frmPro.picEmpty.Image)
			.Text = "?"
			.Bevel = ComctlLib.PanelBevelConstants.sbrInset
		End With
	End Sub
	''' <summary>
	''' Ends the current comparison by clearing TeamCompare and disabling toolbar buttons 6, 7, 9–11
	''' and 13–16 along with the analysis, plot, graph and report menus.
	''' </summary>
	Public Sub ClearCompare()
		Dim i As Short
		TeamCompare = False
		frmPro.tbrPro.Buttons(7).Enabled = False
		frmPro.tbrPro.Buttons(6).Enabled = False
		For i = 9 To 11 Step 1
			frmPro.tbrPro.Buttons(i).Enabled = False
		Next 
		For i = 13 To 16 Step 1
			frmPro.tbrPro.Buttons(i).Enabled = False
		Next 
		frmPro.mnuAnalysis.Enabled = False
		frmPro.mnu2DPlot.Enabled = False
		frmPro.mnuGraph.Enabled = False
		frmPro.mnuProReports.Enabled = False
		frmPro.mnuTeamReports.Enabled = False
	End Sub
	''' <summary>
	''' Deletes each selected header entry of list T. It stops at the first selected member row
	''' (indent above 0), which also skips the list refresh below. The list is only rebuilt after
	''' the loop, so the selection indices read inside it stay valid.
	''' </summary>
	Public Sub DelEntry(ByVal T As Short)
		Dim i, nTList As Short
		Dim nL As String
		
		For i = 0 To frmPro.TList(T).SelItemCount - 1 Step 1
			nTList = frmPro.TList(T).get_SelItemIndex(i)
			nL = frmPro.TList(T).get_List(nTList)
			If frmPro.TList(T).get_Indent(nTList) > 0 Then Exit Sub
			Select Case T
				Case cpProfile
					delProfile(nL)
					' Panels and compare tools are cleared when the deleted name was the one
					' shown; for profiles they are also cleared when no profiles remain.
					If gtTnProfiles() = 0 Or Trim(UCase(nL)) = Trim(UCase(CompProfileName)) Then
						Call ClearPnl(cpnProfilePanel)
						Call ClearCompare()
					End If
				Case cpTeam
					delTeam(nL)
					If Trim(UCase(nL)) = Trim(UCase(CompProfileName)) Then
						Call ClearPnl(cpnComparePanel)
						Call ClearCompare()
					End If
				Case cpUNorm
					delUNorm(nL)
					If Trim(UCase(nL)) = Trim(UCase(CompProfileName)) Then
						Call ClearPnl(cpnComparePanel)
						Call ClearCompare()
					End If
			End Select
		Next 
		' Lists that show the deleted entry are refreshed. Deleting a profile changes team member
		' rows, deleting a team changes the user norm rows, and deleting a user norm refreshes all
		' three lists.
		Select Case T
			Case cpProfile
				Call updtList(cpProfile)
				Call updtRem()
				Call updtList(cpTeam)
			Case cpTeam
				Call updtList(cpTeam)
				Call updtList(cpUNorm)
			Case cpUNorm
				Call updtList(cpProfile)
				Call updtList(cpTeam)
				Call updtList(cpUNorm)
		End Select
	End Sub
	''' <summary>
	''' Returns 1 when more profiles are used than allocated, else 0. With RegAlloc -1, any usage of
	''' 0 or more gives 1.
	''' </summary>
	Public Function gtstsAlloc() As Short
		gtstsAlloc = 0
		If gSuperRec.RegAlloc < gtTnUsed(cpProfile) Then
			gtstsAlloc = 1
		End If
	End Function
	''' <summary>
	''' Stores the current profile count in the supervisor record and refreshes the usage line.
	''' </summary>
	Public Sub incpProfileUsed()
		gSuperRec.PUsed = gtTnUsed(cpProfile)
		Call updtRem()
	End Sub
	''' <summary>
	''' Counts the visible lists, stretches the list panel down to the status bar, and sets the form
	''' width to TListWidth twips per visible list. For example, 3000 twips with two lists gives
	''' 6000 twips, or 400 pixels at 15 twips per pixel.
	''' </summary>
	Public Sub ResizeTlists()
		Dim i As Short
		Dim nShow As Short
		Dim R As System.Drawing.Rectangle
		For i = cpProfile To TnLists - 1 Step 1
			If gUserRec.TListVisible(i) Then nShow = nShow + 1
		Next 
		TnShowLists = nShow
		With frmPro
			R = .ClientRectangle
			.pnlList(cpProfile).Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(R.Height) - (VB6.PixelsToTwipsY(.pnlList(cpProfile).Top) + VB6.PixelsToTwipsY(.sbrPro.Height)))
			.Width = VB6.TwipsToPixelsX((gUserRec.TListWidth * TnShowLists))
			.Panel1.Width = .Width
		End With
	End Sub
	
	''' <summary>
	''' Opens or closes the profile manager. A disabled user is refused. A registered user already
	''' over allocation is sent to SuperSet and the window is hidden. Otherwise the window is
	''' toggled, and the main menu check and toolbar button are synced in both cases.
	''' </summary>
	Public Sub setProfileManager()
		If gUserRec.PManEnable = 0 Then
			MsgBox("Profile Manager For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Information, "Access Denied")
			Exit Sub
		End If
		
		If Not gUserRec.PManEnable Then
			MsgBox("Profile Manager For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation, "Access Denied")
			Exit Sub
		End If
		
		If gSuperRec.RegAlloc <> -1 Then
			If (gSuperRec.RegAlloc - gtTnUsed(cpProfile)) < 0 Then
				SuperSet()
				If Not (frmPro Is Nothing) Then
					frmPro.Hide()
				End If
				Exit Sub
			End If
		End If
		
		If ProManActive Then
			frmPro.Hide()
			ProManActive = False
			' Errors from closing and disposing the form are ignored, and this error handling
			' stays in effect for the rest of the procedure.
			On Error Resume Next
			frmPro.Close()
			frmPro.Dispose()
		Else
			ProManActive = True
			frmPro.Show()
		End If
		
		updtMenuStatus()
		updtMenuButtons()
		
	End Sub
	
	''' <summary>
	''' Mirrors ProManActive into the check mark on every open form's Profile Manager menu.
	''' </summary>
	Public Sub updtMenuStatus()
		mdiDALDAREL.mnuProfileManager.Checked = ProManActive
		If ProManActive Then frmPro.mnuProfileManager.Checked = ProManActive
		If ManagementActive Then frmManagement.mnuProfileManager.Checked = ProManActive
	End Sub
	
	''' <summary>
	''' Toolbar button 7 on the main form shows pressed while the profile manager is open.
	''' </summary>
	Public Sub updtMenuButtons()
		If ProManActive Then
			mdiDALDAREL.tbrDALDAREL.Buttons(CShort(7)).Value = ComctlLib.ValueConstants.tbrPressed
		Else
			mdiDALDAREL.tbrDALDAREL.Buttons(CShort(7)).Value = ComctlLib.ValueConstants.tbrUnpressed
		End If
	End Sub
	
	''' <summary>
	''' Copies item nI's text and image from the late-bound Source list into panel nPanel of the
	''' details form's norm bar. It also records that text in gUserRec.ImportCWN and zeroes
	''' ImportTC.
	''' </summary>
	Public Sub SetIconPnl(ByRef nPanel As Short, ByRef Source As Object, ByRef nI As Short)
		Dim N As ComctlLib.Panel
		N = frmProfileDetails.sbrIconNorm.Panels(nPanel)
		With N
			.Text = Source.List(nI) + " "
			.Picture = VB6.ImageToIPictureDisp(Source.Image(nI))
			gUserRec.ImportCWN = Source.List(nI)
			gUserRec.ImportTC = 0
			.Bevel = ComctlLib.PanelBevelConstants.sbrInset
		End With
	End Sub
	
	''' <summary>
	''' Builds the user norm percentile table for PropName with index = row × cpTnTraits + trait.
	''' For example, row 2, trait 3 goes to 2 × 5 + 3 = 13; rows 0 to 30 fill indices 0 to 154.
	''' </summary>
	Public Function GetPCArray() As PCArray
		Dim iC, iR, iI As Short
		GetPCArray.Initialize()
		For iR = cpA To cpTnTraits - 1 Step 1
			For iC = 0 To cpTnPcnt - 1 Step 1
				iI = iC * cpTnTraits + iR
				GetPCArray.P(iI) = NormPcntl(iC, iR, PropName)
			Next 
		Next 
	End Function
	
	''' <summary>
	''' Returns the same row × 5 + trait layout as GetPCArray, with every value read through
	''' NormPcntl for PropName.
	''' </summary>
	Public Function GetFPCArray() As PCArray
		Dim iC, iR, iI As Short
		Dim nPC As PCArray
		For iR = cpA To cpTnTraits - 1 Step 1
			For iC = 0 To cpTnPcnt - 1 Step 1
				iI = iC * cpTnTraits + iR
				nPC = GetPCArray()
				nPC.P(iI) = NormPcntl(iC, iR, PropName)
			Next 
		Next 
		GetFPCArray = nPC
	End Function
	
	''' <summary>
	''' Replaces each character not in the allowed set with an underscore, in place, so the length
	''' stays the same. Text comparison makes the check ignore case. For example, "Ali#Khan" becomes
	''' "Ali_Khan".
	''' </summary>
	Public Function ValidateName(ByVal N As String) As String
		Dim C As String
		Dim i, T As Short
		N = Trim(N)
		T = Len(N)
		For i = 1 To T Step 1
			C = Mid(N, i, 1)
			If InStr(1, "ABCDFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789().-_ ", C, CompareMethod.Text) Then
			Else
				Mid(N, i, 1) = "_"
			End If
		Next 
		ValidateName = N
	End Function
	
	''' <summary>
	''' Counts stored profiles, teams or user norms; any other list type leaves the result at 0.
	''' </summary>
	Public Function gtTnUsed(ByRef T As Short) As Short
		Select Case T
			Case cpProfile
				gtTnUsed = gtTnProfiles()
			Case cpTeam
				gtTnUsed = gtTnTeams()
			Case cpUNorm
				gtTnUsed = CShort(gtTnUNorms())
		End Select
	End Function
	
	''' <summary>
	''' Adds a team or user norm with a default name when the count is below the supervisor
	''' allocation. TeamTable is created first if it does not exist, and the list is then refreshed.
	''' For example, with TAlloc 5 and five teams the user only gets the message. Profiles are not
	''' handled here.
	''' </summary>
	Public Sub AddNew(ByRef T As Short)
		Dim nTnow, nTAlloc, nUNAlloc As Short
		Select Case T
			Case cpProfile
			Case cpTeam
				nTnow = cpTeam
				nTAlloc = gtTnUsed(nTnow)
				If nTAlloc >= gSuperRec.TAlloc Then
					MsgBox("Team Allocation Reached" & vbLf & vbLf & "Please Contact Your Supervisor For More Teams", MsgBoxStyle.Information, "Access Denied")
				Else
					If Not TableExists("TeamTable") Then Call cre8TeamTable()
					Call AddTeam(gtnmNew(cpTeam))
					Call updtList(T)
				End If
			Case cpUNorm
				nTnow = cpUNorm
				nUNAlloc = gtTnUsed(nTnow)
				If nUNAlloc >= gSuperRec.UNAlloc Then
					MsgBox("User Norm Allocation Reached" & vbLf & vbLf & "Please Contact Your Supervisor For More User Norms", MsgBoxStyle.Information, "Access Denied")
				Else
					If Not TableExists("TeamTable") Then Call cre8TeamTable()
					Call AddUNorm(gtnmNew(cpUNorm))
					Call updtList(T)
				End If
		End Select
	End Sub
	''' <summary>
	''' Resume Next skips past a failing Close, so LSSDB is still closed when closing HideDB raises
	''' an error.
	''' </summary>
	Public Sub CloseDatabase()
		On Error GoTo ClosingError
		Call HideDB.Close()
		Call LSSDB.Close()
		Exit Sub
ClosingError: 
		Resume Next
	End Sub
End Module

Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module modSettings
	
	''' <summary>
	''' Fixed-length fields give every string a set size when this record is read or written with
	''' FileGet or FilePut. Changing a length or the field order changes the record layout.
	''' </summary>
	Structure SuperRecord
		<VBFixedString(12)> Public SPassword As String
		<VBFixedString(6)> Public SoftwareKey As String
		<VBFixedString(6)> Public Supplier As String
		Dim PUsed As Short 'Used in UP index
		Dim RegAlloc As Short 'local admin set Reg stealths UP slots users can use
		Dim TAlloc As Short 'used if certain teams allowed
		Dim UNAlloc As Short
		<VBFixedString(255)> Public AppPath As String
		<VBFixedString(4)> Public PIN As String
		<VBFixedString(255)> Public DBPath As String
		Dim MultiUser As Boolean
		<VBFixedString(255)> Public DBFtl As String
	End Structure
	
	''' <summary>
	''' Matches the first seven fields of SuperRecord. Only TAlloc, UNAlloc, RegAlloc and SPassword
	''' are copied across in UpdateOldDALDAREL.
	''' </summary>
	Structure OldSuperRecord
		<VBFixedString(12)> Public SPassword As String
		<VBFixedString(6)> Public SoftwareKey As String
		<VBFixedString(6)> Public Supplier As String
		Dim PUsed As Short 'Used in UP modProfileManager.index
		Dim RegAlloc As Short 'local admin set Reg stealths UP slots users can use
		Dim TAlloc As Short 'used if certain teams allowed
		Dim UNAlloc As Short
	End Structure
	
	Public Const cpTnTabs As Short = 3
	'list indexes (strList, TListVisible, TraitColor) and trait indexes (PT, PTb, colBar)
	Public Const prProfile As Short = 0
	Public Const prTeam As Short = 1
	Public Const prUNorm As Short = 2
	Public Const prFNorm As Short = 3
	Public Const ppGlobal As Short = 4
	Public Const pcSE As Short = 0
	Public Const pcCA As Short = 1
	Public Const pcEI As Short = 2
	Public Const pcDL As Short = 3
	Public Const pcGO As Short = 4
	
	'public vars
	Public ManagementActive As Boolean
	'Profile Pass Ids
	Public Const cpSuper As Short = 1
	Public Const cpUser As Short = 0
	''' <summary>
	''' cpSuperChange and cpSuperChangeNew share the value 2, so code comparing against one also
	''' matches the other.
	''' </summary>
	Public Const cpSuperChange As Short = 2
	Public Const cpSuperChangeNew As Short = 2
	Public Const cpSuperChangeConfirm As Short = 3
	
	'permissions
	Public Const cpstrGuest As String = "GUEST"
	Public Const cpstrSuper As String = "SUPERVISOR"
	
	Public Const cpftlRegInfo As String = "RegInfo.inf"
	'user information
	Public Const cpMnUsers As Short = 999
	Public ProManActive As Boolean
	Public UserInformationActive As Boolean
	
	Public PTitle() As String 'colors?
	
	'login errors
	Public Const cpNoError As Short = 0
	Public Const cpUserNotFound As Short = 1
	Public Const cpErrUserPass As Short = 2
	Public Const cpErrSuperPass As Short = 3
	Public Const cpErrConfirmSuperPass As Short = 4
	Public Const cpLoginPasswordCancel As Short = 5
	Public Const cpErrConfirmUserPass As Short = 6
	Public LoginPasswordErr As Short
	Public PasswordFail As Short
	
	Public LoginPasswordOk As Boolean
	Public Const cptbrSaveAnalysis As Short = 4
	Public Const cptbrPrintAnalysis As Short = 5
	
	Public Const cptbrProfileManager As Short = 7
	Public Const cptbrUserSet As Short = 8
	Public Const cptbrSuperSet As Short = 9
	Public Const cptbrContents As Short = 11
	Public Const cptbrNewQue As Short = 2
	Public Const cptbrTutorial As Short = 12
	
	Public gSuperRec As SuperRecord 'super set fields
	Public Const cpUnlimited As Short = 10
	Public Const cpNone As Short = 0
	
	Public XBreak, YBreak As Short
	
	'variables to contain Set Data
	'define used to stop hard coding
	
	'super set contants
	Public Const cpDefTAlloc As Short = 1
	Public Const cpDefUNAlloc As Short = 1
	Public Const cpDefRegAlloc As Short = 1
	
	Public Const cpDefSoftwareKey As String = "******"
	Public Const cpDefSupplier As String = "PELSANEX_DE"
	Public Const cpDefPIN As String = "****"
	Public Const cpDefSPassword As String = "TEMP"
	
	''' <summary>
	''' Offers to adopt a database from an older install. On Yes it replaces the current DALDAREL.Mdb; if
	''' the result cannot be opened, the program ends.
	''' </summary>
	Public Sub UpdateOldDALDAREL()
		Dim s1 As String
		Dim s2 As String
		Dim s3 As String
		Dim OldSR As OldSuperRecord
		Dim CPR As PathRec 'create vars
		Dim OldPth As String
		Dim DaldarelTmp As String
		Dim Old As String
		Dim Cho As Short
		'1 get lsspro path
		DaldarelTmp = GetWindowsDir
		' OldPth is later joined to file names without AddSlash, so the path read here must
		' already end in a separator.
		CPR = getCPRecord(AddSlash(DaldarelTmp) & "xCP002.DLL") 'fiLE CONTAINS DALDAREL PATH TO OLD SETTINGS FILE
		OldPth = Trim(CPR.Pth)
		Old = gfnmOldDB(OldPth)
		
		' True only for a non-empty name, so nothing is asked when no old database is found.
		If Old > "" Then
			
			'ask user if they want to use old
			s1 = "A Database File " & Old & " Has Been Detected"
			s2 = "This File Was Created Earlier By DALDAREL Pro "
			s3 = "Do You Want To Use This Database With DALDAREL  ?"
			Cho = MsgBox(s1 & vbLf & s2 & vbLf & vbLf & s3, MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "DALDAREL Pro  Database Detected")
            ' 6 and 7 are the MsgBox results for Yes and No.
            Select Case Cho
                'yes
                Case 6
                    'code frm CopyOldSettings
                    'get old version settings as we are making daldarel in place of lsspro
                    'populate Super set from old version
                    DaldarelTmp = OldPth & "xPP002.DLL"
                    OldSR = GetOldSuperSettings(DaldarelTmp)
                    'populate Super set much as in MakeRegSuperRecord
                    gSuperRec.TAlloc = OldSR.TAlloc
                    gSuperRec.UNAlloc = OldSR.UNAlloc
                    gSuperRec.RegAlloc = OldSR.RegAlloc
                    gSuperRec.SPassword = OldSR.SPassword
                    'rename and move db file
                    'but very careful , user may have another DALDAREL on the disk
                    CloseDatabase()
                    Kill(gpthDB & "DALDAREL.Mdb")
                    ' Rename moves the old file rather than copying it, so after this it is gone
                    ' from the old folder.
                    Rename(OldPth & Old, gpthDB & "DALDAREL.Mdb")
                    'test if we can open it then proceed and save
                    If Not (WaitToOpenDB(1) And WaitToOpenDB(0)) Then
                        GoTo NoOle
                        'end program
                    Else
                        'populate super set phu based on number used
                        gSuperRec.DBPath = gpthDB
                        gSuperRec.DBFtl = "DALDAREL.Mdb"
                        ' Read only after the adopted database has opened, so the count comes from
                        ' that database.
                        gSuperRec.PUsed = gtTnUsed(0)
                        Exit Sub
                    End If
                    'no
                Case 7
                    'current settings retained
            End Select
            'do we close it....here in msg box NOOLE...NO??...Then end, end is on the user
        End If
        Exit Sub
NoOle: 
        MsgBox("Database File May Be Missing Or Corrupted", MsgBoxStyle.Critical, "Cannot Open Database")
        End
    End Sub


    'new sub to set default values for superset, and to install these
    Public Sub MakeDefSuperRecord()
        'Create a Regular Super Record
        gSuperRec.SPassword = cpDefSPassword
        gSuperRec.SoftwareKey = cpDefSoftwareKey
        'supplier info reg number and supplier from the registration system
        gSuperRec.Supplier = GetSupplierName()
        gSuperRec.PUsed = gtTnUsed(0)
        gSuperRec.RegAlloc = -1
        gSuperRec.TAlloc = cpDefTAlloc
        gSuperRec.UNAlloc = cpDefUNAlloc
        gSuperRec.AppPath = AddSlash(My.Application.Info.DirectoryPath)
        gSuperRec.PIN = cpDefPIN
        gSuperRec.DBPath = gpthDB
        gSuperRec.DBFtl = gftlDB
        gSuperRec.MultiUser = False
        SaveSuperRec()
    End Sub
    
    ''' <summary>
    ''' Writes R as record 1 of a random-access file whose record length is Len(R), replacing any
    ''' earlier record 1. File number 1 must not already be open.
    ''' </summary>
    Public Sub saveRegInfo(ByRef R As RegRecord)
        'save the  struct to disk
		FileOpen(1, gpthSet & cpftlRegInfo, OpenMode.Random, , , Len(R))
		FilePut(1, R, 1)
		FileClose(1)
	End Sub
	
	''' <summary>
	''' Like MakeDefSuperRecord but with RegAlloc 6 and MultiUser True. It also depends on
	''' setFileStrings having run.
	''' </summary>
	Public Sub MakeRegSuperRecord()
		gSuperRec.SPassword = cpDefSPassword
		
		gSuperRec.SoftwareKey = "<SOFTWARE_KEY>"
		gSuperRec.Supplier = GetSupplierName() 'var not changed so never stored so we always read initialy
		gSuperRec.PUsed = gtTnUsed(0)
		gSuperRec.RegAlloc = 6
		gSuperRec.TAlloc = cpDefTAlloc
		gSuperRec.UNAlloc = cpDefUNAlloc
		gSuperRec.AppPath = AddSlash(My.Application.Info.DirectoryPath)
		gSuperRec.PIN = "<PIN>"
		gSuperRec.DBPath = gpthDB
		gSuperRec.DBFtl = gftlDB
		gSuperRec.MultiUser = True
		SaveSuperRec()
	End Sub
	
	Public Sub SuperSet() 'modSettings
		' Hidden before the checks, so frmPro stays hidden when management is already open or
		' login fails.
		frmPro.Hide()
		If ManagementActive Then Exit Sub
		LoggedIn = DALDARELLoginPassword(cpstrSuper, gSuperRec.RegAlloc, 1, gSuperRec.MultiUser)
		If Not LoggedIn Then Exit Sub
		frmManagement.Show()
	End Sub 'end supersettings form
	
	Public Sub setWorkspaces()
		' Both variables refer to the same default workspace.
		LSSWS = DAODBEngine_definst.Workspaces(0)
		HideWS = DAODBEngine_definst.Workspaces(0)
	End Sub
	
	Public Sub setListNames()
		strList(prProfile) = "Profile"
		strList(prTeam) = "Team"
		strList(prUNorm) = "UNorm"
		strList(prFNorm) = "FNorm"
	End Sub
	
	Public Sub setFileStrings()
        TmpRpt = "~R.RTF"
        TmpDir = AddSlash(My.Application.Info.DirectoryPath)
        ' AddSlash ensures a separator, so file names can be appended directly. gpthSet points to
        ' the same folder.
        gpthDB = AddSlash(My.Application.Info.DirectoryPath) & "Database\"
        gftlDB = "DALDAREL.Mdb"
		gpthSet = AddSlash(My.Application.Info.DirectoryPath) & "Database\"
		gpthSet1 = AddSlash(My.Application.Info.DirectoryPath)
		
	End Sub
	
	Public Sub setTraitNames()
		' PTb holds the HTML bold form and PT the plain form. Both must use the same pc indices.
		PTb(pcSE) = "<b> Sensation Seeker</b> "
		PTb(pcCA) = "<b> Conscientious Achiever</b> "
		PTb(pcEI) = "<b> Emotionally Intelligent Achiever</b> "
		PTb(pcDL) = "<b> Deep Learning Achiever</b> "
		PTb(pcGO) = "<b> Goal Oriented Achiever</b> "
		
		PT(pcSE) = "Sensation Seeker"
		PT(pcCA) = "Conscientious Achiever"
		PT(pcEI) = "Emotionally Intelligent Achiever"
		PT(pcDL) = "Deep Learning Achiever"
		PT(pcGO) = "Goal Oriented Achiever"
		
	End Sub
	
	Public Sub setTraitColors()
		' QBColor takes a palette index from 0 to 15.
		colBar(pcSE) = VB.Information.QBColor(12) 'right(red)
		colBar(pcCA) = VB.Information.QBColor(14)
		colBar(pcEI) = VB.Information.QBColor(10)
		colBar(pcDL) = VB.Information.QBColor(9)
		colBar(pcGO) = VB.Information.QBColor(5)
	End Sub
End Module

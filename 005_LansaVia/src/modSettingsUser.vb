' Builds default per-user settings records and sets how the user menu items on the management form
' appear. getDefUserRec and MakeRegUserRec fill a UserRecord with the same colours, list
' visibility and permission flags. They differ in list width, allocation, user name and how the
' arrays get sized. updtUserMenu takes an array of state codes, one per menu item by position, and
' turns each code into Visible and Enabled settings.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modSettingsUser
	'user menu states, as the cp menu states of modProfileManager
	Public Const umDisabel As Short = 0
	''' <summary>
	''' umNormal shows an item but leaves it disabled, while umGuestEnb shows it and enables it.
	''' </summary>
	Public Const umNormal As Short = 1
	Public Const umGuestEnb As Short = 2
	Public Const umShow As Short = 3
	Public Const umHide As Short = 4
	'defaults: ImportTC, QReviewTp (index of optReview: 2 = None), QShuffle (-1 = shuffled)
	Public Const htTeam As Short = 1
	Public Const rvOff As Short = 2
	Public Const shOn As Short = -1
	
	Public Function getDefUserRec(ByVal N As String) As UserRecord 'modSettingsuser
        'create a list of default settings
        With getDefUserRec
            .Initialize()
            ' Colours are packed as blue*65536 + green*256 + red, so 255 is red, 65535 yellow,
            ' 65280 green and 16711680 blue; prUNorm gets no colour here.
            .TraitColor(prProfile) = 255
            .TraitColor(prTeam) = 65535
            .TraitColor(ppGlobal) = 65280
            .TraitColor(prFNorm) = 16711680
            .ImportAuto = False
            .ImportCWN = "Adults (default)"
            .ImportTC = htTeam
            .QReviewTp = rvOff
            .QShuffle = shOn
            .ShowHidden = 0
            ' -1 is the VB True value, so only the Profile and FNorm lists start visible.
            .TListVisible(prProfile) = -1
            .TListVisible(prTeam) = 0
            .TListVisible(prUnorm) = 0
            .TListVisible(prFNorm) = -1
            .TListWidth = 3000
            .UPassword = cpstrGuest
            .UFirstName = "GuestFirstName"
            .ULastName = "GuestLastName"
            .UAllocation = 0
            ' The caller's name is kept, while every other field gets the guest defaults.
            .UName = N
            .AnalysisScope = 0
            .PrintEnable = True
            .CreateProfiles = False
            .PresentQ = True
            .EmailImport = True
            .PManEnable = True
            .AutoEnable = True
            .ShowInstructions = -1
            .v3Import = False
            .UsedByUser = 0 'don't know
            .Language = 0
        End With
    End Function
    
    Public Function MakeRegUserRec() As UserRecord 'modSettingsuser
        'create a list of default settings
        With MakeRegUserRec
            ' ReDim to 4 gives indexes 0 to 4, which covers ppGlobal (4) and the four list
            ' indexes.
            ReDim .TraitColor(4)
            ReDim .TListVisible(4)
            .TraitColor(prProfile) = 255
            .TraitColor(prTeam) = 65535
            .TraitColor(ppGlobal) = 65280
            .TraitColor(prFNorm) = 16711680
            .ImportAuto = False
            .ImportCWN = "Adults (default)"
            .ImportTC = htTeam
            .QReviewTp = rvOff
            .QShuffle = shOn
            .ShowHidden = 0
            .TListVisible(prProfile) = -1
            .TListVisible(prTeam) = 0
            .TListVisible(prUnorm) = 0
            .TListVisible(prFNorm) = -1
            .TListWidth = 2575
            .UPassword = cpstrGuest
            .UFirstName = "GuestFirstName"
            .ULastName = "GuestLastName"
            ' The allocation is set from gtTnUsed(0) rather than 0, as in the default record.
            .UAllocation = gtTnUsed(0)
            .UName = cpstrGuest
            .AnalysisScope = 0
            .PrintEnable = True
            .CreateProfiles = False
            .PresentQ = True
            .EmailImport = True
            .PManEnable = True
            .AutoEnable = True
            .v3Import = False
            .UsedByUser = 0 'don"t know
            .ShowInstructions = -1
            .Language = 0
        End With
    End Function
    
    Public Sub updtUserMenu(ByRef S() As Short) '			modSettingsuser
        'manages the top level menus
        Dim mnuManager() As Object
        Dim Z, I As Short
        
        I = UBound(S)
        ' Only slots 0 to 4 are filled below, matching the positions in S.
        ReDim mnuManager(29)
        With frmManagement
            'add new user
            mnuManager(0) = .mnuAddNewUser
            mnuManager(1) = .mnuUserProperties
            mnuManager(2) = .mnuUserEdit
            mnuManager(3) = .mnuUserSep01
            mnuManager(4) = .mnuUserDelete
        End With
        ' The loop ends at I - 1, so the last element of S is never read; to set five items, S
        ' needs an upper bound of 5.
        For Z = 0 To I - 1
            ' A code outside these cases leaves the item as it was; umHide and umShow change only
            ' visibility and keep Enabled.
            Select Case S(Z)
                Case umDisabel
                    mnuManager(Z).Visible = False
                    mnuManager(Z).Enabled = False
                Case umGuestEnb
                    mnuManager(Z).Visible = True
                    mnuManager(Z).Enabled = True
                Case umNormal
                    mnuManager(Z).Visible = True
                    mnuManager(Z).Enabled = False
                Case umHide
                    mnuManager(Z).Visible = False
                Case umShow
                    mnuManager(Z).Visible = True
            End Select
        Next Z
    End Sub
    
End Module

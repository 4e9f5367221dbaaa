' Reads and writes the program's fixed-length settings records in random-access files, builds
' folder paths, saves the active report, graph or plot window to disk, and creates or restores
' encrypted backup copies of the two database files. Each record routine opens file number 1,
' reads or writes record 1 and then closes it, so none of them may run while file number 1 is
' already open elsewhere. User records live in gpthSet under the trimmed user name plus ".Set",
' and the database pair lives at gpthDB. Backup and restore both close the database first and
' reopen it through WaitToOpenDB, and the program ends if reopening fails.
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module modFileIO
    'All Routines In Manipulation Of Recs To & From Storage Go Here
    Public Declare Function GetWindowsDirectory Lib "Kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer

    ' lpParameters and lpDirectory are passed as vbNullString (a null pointer); LPStr lets Mono marshal that.
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpParameters As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Standard Windows show-command value, for passing as nShowCmd to ShellExecute.
    ''' </summary>
    Public Const SW_SHOW As Short = 5

    ''' <summary>
    ''' Codes returned by gtnExt for a dialog file name ending in TXT, DLL or BDB; cpUNK covers
    ''' every other ending.
    ''' </summary>
    Public Const cpTXT As Short = 1

    Public Const cpDLL As Short = 2
    Public Const cpBDB As Short = 3
    Public Const cpUNK As Short = 0
    Public Const cpftlSupplier = "Supplier.cod"
    ''' <summary>
    ''' gpthDB and gftlDB together give the main database path that backup and restore compact,
    ''' delete and replace; gpthSet is the folder that holds the settings record files.
    ''' </summary>
    Public gpthDB As String
    Public gpthSet As String
    Public gpthSet1 As String
    Public gftlDB As String
    Public Const cpftlLSSDB = "DALDAREL.Mdb"
    Public Const cpftlOldUSLSSDB = "DALDAREL (US).Mdb"
    Public Const cpftlOldUKLSSDB = "DALDAREL (UK).Mdb"
    Public Const cpftlBkpDB = "Backup.Mdb"
    Public Const cpftlHideDB = "Hide.Mdb"
    Public TmpDir As String
    ''' <summary>
    ''' Length of the fixed string in PathRec, so each stored path takes exactly this many
    ''' characters, padded or cut to fit.
    ''' </summary>
    Public Const cpMnLength As Short = 255

    Public Const cpNull As String = ""
    Public Const cpSlash As String = "\"

    Public Structure PathRec
        <VBFixedString(cpMnLength)> Public Pth As String
    End Structure

    ''' <summary>
    ''' Reads record 1 of the random-access file F into gUserRec, with the record size taken from
    ''' gUserRec itself so the bytes line up with how SaveUserRec wrote them.
    ''' </summary>
    Public Sub LoadUserRec(ByVal F As String)
        FileOpen(1, F, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(gUserRec))
        FileGet(1, gUserRec, 1)
        FileClose(1)
    End Sub

    Public Function getSelUserRec(ByVal UN As String) As UserRecord
        Dim TempUserRec As UserRecord
        Dim F As String
        ' The name is trimmed so the path matches the file that SaveUserRec and SaveNewUserRec
        ' create; for example, a name of " Admin " maps to gpthSet & "Admin.Set".
        F = gpthSet & Trim(UN) & ".Set"
        FileOpen(1, F, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(gUserRec))
        ' A failure to open the file above still reaches the caller, but from here on a failed
        ' read is ignored and an empty UserRecord is returned.
        On Error Resume Next
        FileGet(1, TempUserRec, 1)
        FileClose(1)
        getSelUserRec = TempUserRec
    End Function


    ''' <summary>
    ''' Reads record 1 of F as an OldSuperRecord, sized by that structure rather than by gSuperRec.
    ''' </summary>
    Public Function GetOldSuperSettings(ByRef F As String) As OldSuperRecord

        Dim TempRec As OldSuperRecord
        FileOpen(1, F, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(TempRec))
        FileGet(1, TempRec, 1)
        FileClose(1)
        GetOldSuperSettings = TempRec

    End Function

    Public Function GetRegInfo(ByVal F As String) As RegRecord
        Dim TempRec As RegRecord
        ' When F is absent, the default empty RegRecord is returned instead of an error.
        If FileExists(F) Then
            FileOpen(1, F, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(TempRec))
            FileGet(1, TempRec, 1)
            FileClose(1)
        End If
        GetRegInfo = TempRec
    End Function

    ''' <summary>
    ''' Counterpart of SaveSuperRec; the caller supplies the path to read from.
    ''' </summary>
    Public Sub LoadSuperRec(ByRef F As String)
        FileOpen(1, F, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(gSuperRec))
        FileGet(1, gSuperRec, 1)
        FileClose(1)
    End Sub

    Public Sub SaveUserRec()
        ' For this one value of cjU the record is not written, and a message asks for a new user
        ' to be created instead.
        If cjU = "WINE218" Then
            MsgBox("You Must Create a New User: Enter Programme Management, Choose Supervisor Settings, Right Click in Window and Choose New User")
        Else
            FileOpen(1, gpthSet & Trim(gUserRec.UName) & ".Set", OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(gUserRec))
            FilePut(1, gUserRec, 1)
            FileClose(1)
        End If
    End Sub

    ''' <summary>
    ''' Writes NU as record 1 of its own .Set file, replacing any earlier record for the same
    ''' trimmed name, and leaves gUserRec untouched.
    ''' </summary>
    Public Sub SaveNewUserRec(ByRef NU As UserRecord)
        FileOpen(1, gpthSet & Trim(NU.UName) & ".Set", OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(NU))
        FilePut(1, NU, 1)
        FileClose(1)

    End Sub


    ''' <summary>
    ''' Always writes to the same fixed file name in the settings folder.
    ''' </summary>
    Public Sub SaveSuperRec()
        FileOpen(1, gpthSet & "xPP002.DLL", OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(gSuperRec))
        FilePut(1, gSuperRec, 1)
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Returns a copy ending in exactly one backslash; for example, "C:\Data" becomes "C:\Data\"
    ''' and an empty string becomes "\". Unlike AddDirSep, it leaves S unchanged and keeps any
    ''' trailing spaces.
    ''' </summary>
    Public Function AddSlash(ByRef S As String) As String

        If Right(S, 1) = cpSlash Then
            Return S
        Else
            Return S & cpSlash
        End If

    End Function

    Public Function gtnExt(ByRef dlg As Object) As Short

        ' Only the last three characters count, upper-cased, so "a.Bdb" gives cpBDB, while a name
        ' such as "notes" with none of these endings gives cpUNK.
        Select Case UCase(Right(dlg.FileName, 3))
            Case "TXT"
                Return (cpTXT)
            Case "DLL"
                Return (cpDLL)
            Case "BDB"
                Return (cpBDB)
            Case Else
                Return (cpUNK)
        End Select

    End Function

    Public Function StripTerminator(ByVal strString As String) As String

        'Input : null-terminated String
        'Output: VB String

        'Find the first null character
        Dim intZeroPos As Short
        ' Example: "abc" followed by two null characters gives position 4, so the first 3
        ' characters are kept.
        intZeroPos = InStr(strString, vbNullChar)
        'If there is one then extract up to that point
        ' Else extract the entire string
        If intZeroPos > 0 Then
            StripTerminator = Left(strString, intZeroPos - 1)
        Else
            StripTerminator = strString
        End If

    End Function

    ''' <summary>
    ''' Changes the caller's variable in place and trims trailing spaces first, so "C:\Data  "
    ''' becomes "C:\Data\".
    ''' </summary>
    Public Sub AddDirSep(ByRef strPathName As String)

        'Inputs: String to which directory
        '       separator is to be added
        'Add a directory separator char if it is not there already

        If Right(RTrim(strPathName), Len(cpSlash)) <> cpSlash Then
            strPathName = RTrim(strPathName) & cpSlash
        End If

    End Sub
    ''' <summary>
    ''' Returns its argument unchanged; no case conversion takes place.
    ''' </summary>
    Public Function UCase16(ByVal str_Renamed As String)
        UCase16 = str_Renamed
    End Function

    Public Function GetWindowsDir() As String
        Dim strWinDir As String

        ' Gives the per-user application data folder, not the Windows folder, with a separator
        ' appended.
        strWinDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        AddDirSep(strWinDir)

        'Return the result
        Return UCase16((strWinDir))


    End Function
    ''' <summary>
    ''' Saves the active child window by reading its caption, which holds a type prefix ending in
    ''' the first colon, followed by the current file name.
    ''' </summary>
    Public Sub SaveFocus()
        Dim strTemp As String
        Dim iNotMdiChild, iNotOpres, iNotVal As Short
        Dim sSaveMode, sRepType, sFilter As String
        ' SAVE FILE ----------------------------------------------------------------
        On Error GoTo HoldIt

        Dim ActiveForm As System.Windows.Forms.Form = mdiDALDAREL.ActiveMdiChild
        Dim strTemp1 As Object
        Dim iLFTAF As Short
        Dim iLFTN As Short
        Dim sLTTAFN As String
        Dim sAFN As String

        ' Example: the caption "Graph :C:\g.bmp" has its first colon at position 7, giving the
        ' prefix "Graph :" and the file name "C:\g.bmp". A caption with no colon gives an empty
        ' prefix and falls to Case Else.
        iLFTAF = InStr(1, ActiveForm.Text, ":")
        iLFTN = Len(ActiveForm.Text) - iLFTAF
        sLTTAFN = Left(ActiveForm.Text, iLFTAF)
        sAFN = Right(ActiveForm.Text, iLFTN)

        ' A child window with an empty Tag is not saved.
        If ActiveForm.Tag = "" Then
            iNotMdiChild = -1
        End If
        Select Case sLTTAFN
            Case "Team (Interaction):", "Team (Strengths):", "Team (Weakness):", "Team (All):"
                sSaveMode = "Team Report"
                sFilter = "Rich Text Format (*.Rtf)|*.Rtf| All Files (*.*)|*.*"
            Case "Profile (Summary) :", "Profile (Short) :", "Profile (Long) :"
                sSaveMode = "Profile Report"
                sFilter = "Rich Text Format (*.Rtf)|*.Rtf| All Files (*.*)|*.*"
            Case "Graph :"
                sSaveMode = "Graph"
                sFilter = "Bitmap (*.Bmp)|*.Bmp| All Files (*.*)|*.*"
            Case "2D-Plot :"
                sSaveMode = "2D-Plot"
                sFilter = "Bitmap (*.Bmp)|*.Bmp| All Files (*.*)|*.*"
            Case Else
                iNotOpres = True
        End Select

        ' Each flag is -1 when set, so the Or is nonzero if either applies, and the routine
        ' returns without showing a dialog.
        If iNotMdiChild Or iNotOpres Then
            Exit Sub
        End If

        On Error GoTo HoldIt
        mdiDALDAREL.cdgOSPOpen.FileName = sAFN
        mdiDALDAREL.cdgOSPSave.FileName = sAFN
        mdiDALDAREL.cdgOSPOpen.Title = "Save" & sSaveMode & "As"
        mdiDALDAREL.cdgOSPSave.Title = "Save" & sSaveMode & "As"
        mdiDALDAREL.cdgOSPOpen.Filter = sFilter
        mdiDALDAREL.cdgOSPSave.Filter = sFilter
        ' Both dialogs get the same name, title and filter. After Save, the chosen name is copied
        ' to the Open dialog, so the code below reads it from one place.
        If mdiDALDAREL.cdgOSPSave.ShowDialog() <> DialogResult.OK Then Exit Sub
        mdiDALDAREL.cdgOSPOpen.FileName = mdiDALDAREL.cdgOSPSave.FileName
        strTemp1 = mdiDALDAREL.ActiveMdiChild
        Select Case sSaveMode
            Case "Team Report", "Profile Report"
                Call strTemp1.rtbReport.SaveFile(mdiDALDAREL.cdgOSPOpen.FileName)
                ' Clearing the unsaved flag for the focused window and putting the new path in the
                ' caption makes the next save default to that file.
                iRUnSaved(iRFocus) = 0
                mdiDALDAREL.ActiveMdiChild.Text = sLTTAFN & mdiDALDAREL.cdgOSPOpen.FileName
            Case "Graph"
                strTemp1.Graph1.DrawMode = 3
                strTemp1.Graph1.ImageFile = mdiDALDAREL.cdgOSPOpen.FileName
                strTemp1.Graph1.DrawMode = 6
                iGUnSaved(iGFocus) = 0
                mdiDALDAREL.ActiveMdiChild.Text = sLTTAFN & mdiDALDAREL.cdgOSPOpen.FileName
            Case "2D-Plot"
                ' The plot's picture box image is written out as a bitmap.
                Call strTemp1.picH.Image.Save(mdiDALDAREL.cdgOSPOpen.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                iPUnSaved(iPFocus) = 0
                mdiDALDAREL.ActiveMdiChild.Text = sLTTAFN & mdiDALDAREL.cdgOSPOpen.FileName
        End Select
        Exit Sub
' Any error, including one raised by the save itself, ends the routine silently.
HoldIt:
    End Sub


    ''' <summary>
    ''' Reports whether a file can be opened for input, returning -1 for True or 0 for False as a
    ''' Short. Any open error, whether the file is missing or not, counts as absent.
    ''' </summary>
    Public Function FileExists(ByVal strPathName As String) As Short

        'FileExists
        'Inputs: String containing path/name of file
        'Output: True/False
        'This function accepts only valid, full pathnames
        'It returns true if the file exists, false otherwise
        On Error Resume Next

        Dim intErr As Short

        'Remove trailing directory separator char if present
        If Right(strPathName, 1) = cpSlash Then
            strPathName = Left(strPathName, Len(strPathName) - 1)
        End If

        'If no error occurs when we open the
        ' file then it must already exist
        intErr = FreeFile()
        FileOpen(intErr, strPathName, OpenMode.Input)
        FileExists = IIf(Err.Number <> 0, False, True)
        ' Closing a number that failed to open raises an error that On Error Resume Next absorbs,
        ' and Err.Clear keeps that error from reaching the caller.
        FileClose(intErr)

        'Clear the error
        Err.Clear()

    End Function

    ''' <summary>
    ''' Replaces both database files with a chosen .bdb backup and its matching .hdb file, then
    ''' reopens the database and refreshes the displayed lists.
    ''' </summary>
    Public Sub RevertToBackupDB()
        Dim sF1, sF2 As String
        Dim iLN, iPE As Short
        Dim vR As Object
        Dim sS As String

        sF2 = "Backup (*.Bdb)|*.Bdb| All Files (*.*)|*.*"
        On Error GoTo GetOut

        mdiDALDAREL.cdgOSPOpen.FileName = "*.Bdb"
        mdiDALDAREL.cdgOSPSave.FileName = "*.Bdb"

        mdiDALDAREL.cdgOSPOpen.Title = "Revert To Backup"
        mdiDALDAREL.cdgOSPSave.Title = "Revert To Backup"

        mdiDALDAREL.cdgOSPOpen.Filter = sF2
        mdiDALDAREL.cdgOSPSave.Filter = sF2
        If mdiDALDAREL.cdgOSPOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
        mdiDALDAREL.cdgOSPSave.FileName = mdiDALDAREL.cdgOSPOpen.FileName
        vR = mdiDALDAREL.cdgOSPOpen
        ' Only the BDB and unknown endings lead to any action; choosing a TXT or DLL file does
        ' nothing.
        Select Case gtnExt(vR)
            Case cpBDB
                If MsgBox("Current Database Files Will Be Deleted And Replaced With" & vbCr & mdiDALDAREL.cdgOSPOpen.FileName, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, "Warning") = MsgBoxResult.Cancel Then
                    Exit Sub
                Else
                    sS = mdiDALDAREL.cdgOSPOpen.FileName
                    iLN = Len(Trim(sS))
                    ' Scans backward for the last dot, so the Mid assignment below replaces only
                    ' the extension after it.
                    For iPE = iLN - 1 To 0 Step -1
                        sF1 = Mid(sS, iPE + 1, 1)
                        If sF1 = "." Then
                            Exit For
                        End If
                    Next
                    ' The companion file name swaps the extension, e.g. "DALDAREL Backup(03).bdb"
                    ' becomes "DALDAREL Backup(03).hdb".
                    Mid(sS, iPE + 2, iLN + 1) = "hdb"
                    ' The database must be closed before its files can be deleted. A delete or rename
                    ' that fails from here on leaves the files in part replaced, so it is reported as
                    ' a missing or corrupted database.
                    CloseDatabase()
                    ' From here on, any failure jumps to FileProblems, which ends the program
                    ' after the warning.
                    On Error GoTo FileProblems
                    Kill(gpthDB & gftlDB)
                    ' Renaming moves the backup into place, so after a restore the chosen .bdb and
                    ' .hdb files no longer exist under their old names.
                    Rename(mdiDALDAREL.cdgOSPOpen.FileName, gpthDB & gftlDB)
                    Kill(gpthDB & cpftlHideDB)
                    Rename(sS, gpthDB & cpftlHideDB)
                    ' And evaluates both calls, so both files are reopened before the result is
                    ' checked.
                    If Not (WaitToOpenDB(1) And WaitToOpenDB(0)) Then
                        GoTo FileProblems
                    Else
                        MsgBox("Database Files Restored From Backup", MsgBoxStyle.Information, "Information")
                    End If
                    Call updtList(0)
                    Call updtList(3)
                    Call updtList(2)
                    Call updtList(1)
                    Call updtRem()
                End If
            Case cpUNK
                MsgBox("Not A Valid Import Format", MsgBoxStyle.Exclamation, "Import Error")
        End Select
        Call System.Windows.Forms.Application.DoEvents()
        Exit Sub
GetOut:
        Exit Sub
FileProblems:
        MsgBox("Database File May Be Missing Or Corrupted", MsgBoxStyle.Critical, "Cannot Open Database")
        End
    End Sub
''' <summary>
''' Writes compacted, encrypted copies of both database files to the first free numbered slot from
''' 01 to 99 in the database folder.
''' </summary>
Public Sub setCreateBackup()
        Dim dbN, hdbN As String
        Dim iFN As Short
        ' Example: if slots 01 to 03 exist, the loop stops at 4 and names the slot "Backup(04)". A
        ' slot counts as free when its .bdb file is absent, even if its .hdb file exists.
        For iFN = 1 To 99
            dbN = "DALDAREL Backup(" & VB6.Format(iFN, "00") & ").bdb"
            hdbN = "DALDAREL Backup(" & VB6.Format(iFN, "00") & ").hdb"
            If Not FileExists(gpthDB & dbN) Then
                Exit For
            End If
        Next
        ' When all 99 slots exist, the For loop leaves iFN at 100, so slot 01 is reused and its
        ' old pair deleted, with errors ignored if either file is missing.
        If iFN = 100 Then
            iFN = 1
            dbN = "DALDAREL Backup(" & VB6.Format(iFN, "00") & ").bdb"
            hdbN = "DALDAREL Backup(" & VB6.Format(iFN, "00") & ").hdb"
            On Error Resume Next
            Kill(gpthDB & dbN)
            Kill(gpthDB & hdbN)
        End If
        ' The database is closed so it can be compacted, then reopened below.
        CloseDatabase()
        DAODBEngine_definst.CompactDatabase(gpthDB & gftlDB, gpthDB & dbN, "", dao.DatabaseTypeEnum.dbEncrypt)
        DAODBEngine_definst.CompactDatabase(gpthDB & cpftlHideDB, gpthDB & hdbN, "", dao.DatabaseTypeEnum.dbEncrypt)
        MsgBox("Backup Of Database Files Created", MsgBoxStyle.Information, "Backup Completed")
        If Not (WaitToOpenDB(1) And WaitToOpenDB(0)) Then
            MsgBox("Database File May Be Missing Or Corrupted", MsgBoxStyle.Critical, "Cannot Open Database")
            End
        End If
    Exit Sub
End Sub
End Module

' Profile storage for DAO/Jet databases. It works on two databases: the LSS database, which holds
' ProfileTable, TeamTable and norm percentile tables, and the Hide database, which holds one table
' per user. Most routines first call WaitToOpenDB, which opens the shared LSSDB or HideDB
' connection again. Many routines close LSSDB when they finish, so the next caller must open it
' again. gtrecProfile reads a stored profile, turns its answers into Qn flags and normalises the
' scores through NormPcntl; upfmProperties shows a record on frmProfileDetails, setDBNorms writes
' the norms back and addProfile inserts a profile, offering a new name for duplicates.
Imports dao
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module modDBProfile
''' <summary>
''' gAbortOpenDB is checked on each pass of the retry loop in WaitToOpenDB. Any nonzero value ends
''' the wait, and WaitToOpenDB then returns 0.
''' </summary>
Public DBOpen, gAbortOpenDB As Short
Public Const cpRegisterNow As Short = 3            ' used to sp[ecify wether or which buttons are displayed on the form frmdbprofiles
Public Const cpClearForm As Short = 4
Public Const cpRegisteredUpdate As Short = 1       ' used to determine wether or not the database is updates when a profile edit is completed
''' <summary>
''' cpLSSDB and cpHideDB are the values of T in WaitToOpenDB. Callers that pass the literal 1 are
''' asking for the LSS database.
''' </summary>
Public Const cpLSSDB As Short = 1
Public Const cpHideDB As Short = 0

''' <summary>
''' Both constants are 4, which is the slot that gtNPR and gtrecProfile use for the GOA score and
''' its norm.
''' </summary>
Public Const cptGOA As Short = 4
Public Const cpG As Short = 4
'Used in conjunction with the ManageDB form as the LV_Data.subitem index

Public Const cpFirstName As Short = 0
Public Const cpLastName As Short = 1
Public Const cpCompany As Short = 2
Public Const cpPosition As Short = 3
Public Const cpAddress1 As Short = 4
Public Const cpAddress2 As Short = 5
Public Const cpPostCode As Short = 6
Public Const cpTelephone As Short = 7
Public Const cpFax As Short = 8
Public Const cpEmail As Short = 9
Public Const cpQtyReqd As Short = 10
''' <summary>
''' No constant is defined for subitem index 11.
''' </summary>
Public Const cpPurchase As Short = 12
Public Const cpCountry As Short = 13
Public cjU As String


''' <summary>
''' Opens the chosen database and retries while the open fails with error 3045. Each retry yields to
''' the message loop with DoEvents and then goes back to the failing open through Resume. It returns
''' -1 when the open succeeds and 0 when gAbortOpenDB ends the wait, so callers can test it with
''' Not: Not -1 is 0, and only a 0 result makes them exit.
''' </summary>
Public Function WaitToOpenDB(ByVal T As Short) As Short
    mdiDALDAREL.tmrOpenDB.Enabled = True
    While gAbortOpenDB = 0
        On Error GoTo WaitToOpenDB_Error
        Select Case T
        Case cpHideDB : HideDB = HideWS.OpenDatabase((GpthDB & "Hide.Mdb"))
        Case cpLSSDB : LSSDB = LSSWS.OpenDatabase((gpthDB & gftlDB))
        End Select
        Cursor.Current = System.Windows.Forms.Cursors.Default
        WaitToOpenDB = -1
        mdiDALDAREL.tmrOpenDB.Enabled = False
    Exit Function
WaitToOpenDB_Error:
        ' The AppStarting cursor stays up while the open is being retried.
        Cursor.Current = System.Windows.Forms.Cursors.AppStarting
        Select Case Err.Number
        Case 3045 : Application.DoEvents() : Resume
        End Select
    End While
    WaitToOpenDB = 0
    Cursor.Current = System.Windows.Forms.Cursors.Default
End Function

''' <summary>
''' Doubles each quote character so that a value can sit inside a SQL string literal. For example,
''' O'Neil becomes O''Neil with the default quote. addProfile passes a double quote because its
''' VALUES list uses double-quoted literals.
''' </summary>
Private Function SqlText(ByVal Value As String, Optional ByVal Quote As String = "'") As String
    Return Replace(Value, Quote, Quote & Quote)
End Function

''' <summary>
''' Names are placed inside [ ] in the SQL. A bracket inside the name would close the brackets early
''' and change the statement, so such names are rejected with an exception.
''' </summary>
Private Function SqlName(ByVal Value As String) As String
    If InStr(Value, "[") > 0 Or InStr(Value, "]") > 0 Then Throw New ArgumentException("Invalid table or field name: " & Value)
    Return Value
End Function

''' <summary>
''' Returns 0 when the database cannot be opened, when table N does not exist, or when nTrt is
''' outside 0 to 4.
''' </summary>
Public Function NormPcntl(ByVal RT As Short, ByVal nTrt As Short, ByVal N As String) As Short
    'given an score, a learning type and the name of the table -this function produce the normalised score for a thousand profiles
    Dim rst As Recordset
    Dim tdfProfiles As TableDef
    Dim TempStrSQL As String
    Cursor.Current = System.Windows.Forms.Cursors.AppStarting
    'Trap For No Db Connection
    If Not WaitToOpenDB(cpLSSDB) Then Cursor.Current = System.Windows.Forms.Cursors.Default : Exit Function
    tdfProfiles = LSSDB.TableDefs("ProfileTable")
    ' Percentile rows run from 0 to 30, so the score is clamped into that range. For example, a
    ' score of 42 looks up row 30 and a score of -2 looks up row 0.
    If RT < 0 Then RT = 0
    If RT > 30 Then RT = 30
    If TableExists(N) Then
        ' nTrt picks the column: 0 to 4 map to Ap, Rp, Tp, Pp and Gp, matching the order of
        ' PScore.
        Select Case nTrt
            Case 0 : TempStrSQL = "SELECT [Ap] FROM [" & SqlName(N) & "] WHERE [Percentile] = " & VB6.Format(RT) & " ;" : rst = LSSDB.OpenRecordset(TempStrSQL) : NormPcntl = rst.Fields("Ap").Value
            Case 1 : TempStrSQL = "SELECT  [Rp]  FROM [" & SqlName(N) & "] WHERE [Percentile] = " & VB6.Format(RT) & " ;" : rst = LSSDB.OpenRecordset(TempStrSQL) : NormPcntl = rst.Fields("Rp").Value
            Case 2 : TempStrSQL = "SELECT [Tp]  FROM [" & SqlName(N) & "] WHERE [Percentile] = " & VB6.Format(RT) & " ;" : rst = LSSDB.OpenRecordset(TempStrSQL) : NormPcntl = rst.Fields("Tp").Value
            Case 3 : TempStrSQL = "SELECT  [Pp]  FROM [" & SqlName(N) & "] WHERE [Percentile] = " & VB6.Format(RT) & " ;" : rst = LSSDB.OpenRecordset(TempStrSQL) : NormPcntl = rst.Fields("pp").Value
            Case 4 : TempStrSQL = "SELECT  [Gp]  FROM [" & SqlName(N) & "] WHERE [Percentile] = " & VB6.Format(RT) & " ;" : rst = LSSDB.OpenRecordset(TempStrSQL) : NormPcntl = rst.Fields("Gp").Value
        End Select
    Else
        GoTo LEAVENP
    End If
    Cursor.Current = System.Windows.Forms.Cursors.Default
LEAVENP:
End Function
Function gtrstHidden(ByVal T As Short) As Recordset
    'Function to gather information from the hide.mdb table from the current users profiles table
    Dim TempStrSQL As String
    ' A nonzero T filters on the upper-cased entry strList(T), while T = 0 returns every row. The
    ' table name is the current user's name, trimmed.
    If T Then TempStrSQL = "SELECT [FirstName],[LastName] FROM [" & SqlName(Trim(gUserRec.UName)) & "] WHERE [FirstName] = '" & SqlText(UCase(strList(T))) & "' ;" Else TempStrSQL = "SELECT [FirstName],[LastName] FROM [" & SqlName(Trim(gUserRec.UName)) & "] ;"
    gtrstHidden = HideDB.OpenRecordset(TempStrSQL)
End Function


''' <summary>
''' Copies a profile from the record R is positioned on, so R must have every field named here.
''' ReDim (5) creates slots 0 to 5, and only slots 0 to 4 are filled.
''' </summary>
Function gtNPR(ByVal R As Recordset) As NewProfileRecord
    'function use to gather the personal and profile details from the profiletable of the current user
    With gtNPR
        If .PScore Is Nothing Then ReDim .PScore(5)
        If .NmScore Is Nothing Then ReDim .NmScore(5)
        .PScore(0) = R.Fields("Activist").Value
        .PScore(1) = R.Fields("Reflector").Value
        .PScore(2) = R.Fields("Theorist").Value
        .PScore(3) = R.Fields("Pragmatist").Value
        .PScore(4) = R.Fields("goa").Value
        .NmScore(0) = R.Fields("ActivistNorm").Value
        .NmScore(1) = R.Fields("ReflectorNorm").Value
        .NmScore(2) = R.Fields("TheoristNorm").Value
        .NmScore(3) = R.Fields("PragmatistNorm").Value
        .NmScore(4) = R.Fields("GOANorm").Value
        .INorm = R.Fields("IconNormName").Value
        .PFirstName = R.Fields("FirstName").Value
        .PLastName = R.Fields("Lastname").Value
    End With
End Function

''' <summary>
''' T names a column of ProfileTable. Only rows where that column is TRUE are returned.
''' </summary>
Public Function gtrstProfilesInTeam(ByVal T As String) As Recordset
    'function to gather information form the Profiletable in the current DALDAREL.MDb file
    Dim TempStrSQL As String
    TempStrSQL = "SELECT  [FirstName],[LastName],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[IconNormName] FROM [ProfileTable] WHERE [" & SqlName(T) & "] = TRUE ;"
    gtrstProfilesInTeam = LSSDB.OpenRecordset(TempStrSQL)
End Function
''' <summary>
''' The value of T chooses the check. With 0, the first and last names joined must equal an existing
''' FirstName+LastName. With 4, Fst must match a table name. With 1, it must match a ProfileTable
''' field. With 2, it must match a TeamTable field. Names are compared ignoring case. Any other
''' value of T returns False.
''' </summary>
Function NameReserved(ByRef FNR As FullName, ByVal T As Short) As Boolean
    Dim tdfS As TableDef
    Dim tdfC As TableDef
    Dim tstrRes As Short
    Dim TString As String
    Dim tNAstr As String
    Dim tstrRSQL As String
    Dim rstRSvp As Recordset
    If Not WaitToOpenDB(1) Then Exit Function
    Select Case T
        ' The match is on the joined text, so the pair "Ann","Lee" also matches a stored
        ' "An","nLee".
        Case 0 : tstrRSQL = "SELECT [FirstName],[LastName] FROM [ProfileTable] WHERE ([FirstName]+[LastName])= '" & SqlText(FNR.Fst & FNR.Lst) & "' ;" : rstRSvp = LSSDB.OpenRecordset(tstrRSQL) : If rstRSvp.EOF Then NameReserved = False Else NameReserved = True
        Case 4
            For tstrRes = 0 To LSSDB.TableDefs.Count - 1
                TString = VB6.Format(LSSDB.TableDefs.Item(tstrRes).Name)
                If UCase(TString) = UCase(Trim(FNR.Fst)) Then NameReserved = True : GoTo LeaveNR
            Next tstrRes
            NameReserved = False

        Case 1                           'If group is not chosen or names are being created
            tdfS = LSSDB.TableDefs("ProfileTable")
            For tstrRes = 0 To tdfS.Fields.Count - 1
                If UCase(tdfS.Fields.Item(tstrRes).Name) = UCase(Trim(FNR.Fst)) Then NameReserved = True : GoTo LeaveNR
            Next tstrRes
            NameReserved = False
        Case 2 : If Not WaitToOpenDB(1) Then Exit Function
            tdfC = LSSDB.TableDefs("TeamTable")
            For tstrRes = 0 To tdfC.Fields.Count - 1
                If UCase(tdfC.Fields.Item(tstrRes).Name) = UCase(Trim(FNR.Fst)) Then NameReserved = True : GoTo LeaveNR
            Next tstrRes
            NameReserved = False
    End Select
    ' This line is reached only when the result is False. A match jumps past it to LeaveNR.
    LSSDB.Close()
LeaveNR:
End Function


Public Sub addProfile(ByRef R As NewProfileRecord)
    Dim newName As String
    Dim testName As FullName
    Dim testName1 As FullName
    Dim TempMsg As String
    Dim tdfProfile As TableDef
    Dim TestName2 As String
    Dim TestName3 As String
    Dim tSchar As Short
    Dim rst As Recordset
    Dim token As Short
    Dim TempStrSQL As String
    Dim tempString As String
    If Not WaitToOpenDB(1) Then Exit Sub
    With R
        testName = gtrecFullName(.PFirstName & .PLastName)
        ' A duplicate name is inserted under a new name only after the user clicks OK.
        If NameReserved(testName, 0) Then
            ' Tries NewProfile(01), NewProfile(02) and so on, up to (99). It stops at the first
            ' name not already in ProfileTable.
            For tSchar = 1 To 99
                TestName2 = "NewProfile"
                TestName3 = "(" & VB6.Format(tSchar, "00") & ")"
                testName1 = gtrecFullName(TestName2 & TestName3)
                If NameReserved(testName1, 0) = False Then Exit For
            Next tSchar
            TempMsg = "Profile " & Trim(.PFirstName) & " " & Trim(.PLastName) & " Already Exists In Database" & vbLf + vbLf & "Renaming To :" & TestName2 & " " & TestName3
            token = CShort(MsgBox(TempMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Duplicate Entry In Database"))
            Select Case token
                Case MsgBoxResult.Ok
                    .PFirstName = TestName2
                    .PLastName = TestName3
                ' Cancel leaves without inserting anything.
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' Builds the VALUES list in the same column order as the INSERT. Text fields are wrapped
        ' in double quotes with inner quotes doubled, and numbers are written as VB6.Format gives
        ' them.
        tempString = """" & SqlText(.PFirstName, """") & """,""" & SqlText(.PLastName, """") & """," & VB6.Format(.PAge) & "," & VB6.Format(.PMale) & ",""" & SqlText(.PCategory, """") & """," & VB6.Format(.PScore(0)) & "," & VB6.Format(.PScore(1)) & "," & VB6.Format(.PScore(2)) & "," & VB6.Format(.PScore(3)) & "," & VB6.Format(.PScore(4)) & "," & VB6.Format(.NmScore(0)) & "," & VB6.Format(.NmScore(1)) & "," & VB6.Format(.NmScore(2)) & "," & VB6.Format(.NmScore(3)) & "," & VB6.Format(.NmScore(4)) & ",""" & SqlText(.PQR, """") & """,""" & SqlText(.INorm, """") & """"
        TempStrSQL = "INSERT INTO [ProfileTable] (FirstName,LastName,Age,Male,Category,Activist,Reflector,Theorist,Pragmatist,GOA,ActivistNorm,ReflectorNorm,TheoristNorm,PragmatistNorm,GOANorm,QResponse,IconNormName)VALUES (" & tempString & ");"
        If Not WaitToOpenDB(1) Then Exit Sub
        LSSDB.Execute(TempStrSQL)
        LSSDB.Close()
    End With
End Sub

''' <summary>
''' Returns the number of rows in ProfileTable, or 0 when it is empty. The connection is left open.
''' </summary>
Public Function gtTnProfiles() As Short
    Dim TempStrSQL As String
    Dim rst As Recordset
    If Not WaitToOpenDB(1) Then Exit Function
    TempStrSQL = "SELECT * FROM [ProfileTable] ;"
    rst = LSSDB.OpenRecordset(TempStrSQL)
    If rst.EOF Then
        gtTnProfiles = 0
    Else
        ' A DAO recordset counts only the rows it has visited so far, so it moves to the last row
        ' before RecordCount is read.
        rst.MoveLast()
        gtTnProfiles = rst.RecordCount
    End If
End Function

Private Function CompactCurrentDatabase() As Boolean
    ' Errors are passed over, and the function always reports True.
    On Error Resume Next
    Dim tmpFile As String

    ' The compacted copy is written to the application folder. Any leftover copy is deleted first,
    ' because CompactDatabase will not overwrite an existing file. Dir returns only the file name,
    ' so the comparison ignores case.
    tmpFile = My.Application.Info.DirectoryPath & "\tempDBfile.mdb"
    If UCase(Dir(tmpFile)) = UCase("tempDBfile.mdb") Then
        Kill(tmpFile)
    End If
    ' The database is compacted closed, replaced only when the copy was made, and opened again for the caller.
    LSSDB.Close()
    Err.Clear()
    DAODBEngine_definst.CompactDatabase((gpthDB & gftlDB), tmpFile)
    If Err.Number = 0 Then
        Kill((gpthDB & gftlDB))
        FileCopy(tmpFile, (gpthDB & gftlDB))
        Kill(tmpFile)
    End If
    WaitToOpenDB(1)
    CompactCurrentDatabase = True
End Function

''' <summary>
''' Looks the profile up by the joined first and last name taken from CPN. If nothing is found, it
''' compacts the database and tries once more. If the profile is still missing, it shows a message
''' and returns the default record.
''' </summary>
Public Function gtrecProfile(ByVal CPN As String, ByVal CWN As String, ByVal TC As Boolean, ByVal Q As Boolean, ByRef Tn As TNmType) As NewProfileRecord
    Dim tempRP As NewProfileRecord
    Dim trp1 As Object
    Dim tifc As Object
    Dim trstP As Recordset
    Dim TString As String
    Dim TSSQL As String
    Dim tVFN As FullName
    Dim tvtFN As FullName
    Dim tInormName As String
    Dim ts As Short
    Dim memfVal As Object
    Dim pass As Short
    ' function used to gather score for a single profile from the profiletable or table with the same names as the profile
    Cursor.Current = System.Windows.Forms.Cursors.AppStarting
    With tempRP
        .Initialize()
        If Not WaitToOpenDB(1) Then GoTo LeaVePRD
        cjrefresh()

GenerateScores:
        TString = "SELECT  [FirstName],[LastName],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[Age],[Male],[Category],[IconNormName],[QResponse] FROM [ProfileTable]WHERE ([FirstName]+[LastName]) = '" & SqlText((gtrecFullName(CPN)).Fst & gtrecFullName(CPN).Lst) & "';"
        trstP = LSSDB.OpenRecordset(TString)
        If trstP.RecordCount = 0 Then
            cjrefresh()
            CompactCurrentDatabase()
            TString = "SELECT  [FirstName],[LastName],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[Age],[Male],[Category],[IconNormName],[QResponse] FROM [ProfileTable]WHERE ([FirstName]+[LastName]) = '" & SqlText((gtrecFullName(CPN)).Fst & gtrecFullName(CPN).Lst) & "';"
            trstP = LSSDB.OpenRecordset(TString)
        End If
        If trstP.RecordCount = 0 Then TString = MsgBox("No Records Match This Query - Please Exit Profile Manager and Then Try Again", MsgBoxStyle.Information, "No Matching Records") : Cursor.Current = System.Windows.Forms.Cursors.Default : GoTo LeaVePRD
        ' When the stored FirstName is blank, the LastName is shown as the first name and the last
        ' name is left empty.
        If Trim(trstP.Fields("FirstName").Value) = "" Then .PFirstName = trstP.Fields("Lastname").Value : .PLastName = "" Else .PFirstName = trstP.Fields("FirstName").Value : .PLastName = trstP.Fields("Lastname").Value
        If trstP.Fields("Male").Value = True Then .PMale = False Else .PMale = True
        .PAge = trstP.Fields("Age").Value
        .PCategory = trstP.Fields("Category").Value
        ' SetLoadingScales is called before the loop that reads loadingscale.
        SetLoadingScales()
        For tifc = 1 To 75
            ' And binds tighter than Or. So Qn(i) is True when the last character of
            ' loadingscale(i) is "1" and answer i is "Y", or when it is "0" and the answer is "N".
            ' Answers are read one character at a time from QResponse, starting at position 1.
            If Right(loadingscale(tifc), 1) = "1" And Mid(trstP.Fields("QResponse").Value, tifc, 1) = "Y" Or Right(loadingscale(tifc), 1) = "0" And Mid(trstP.Fields("QResponse").Value, tifc, 1) = "N" Then Qn(tifc) = True Else Qn(tifc) = False
        Next tifc
        ' When RegAlloc is -1, each factor is Int(6*Rnd()+95)/100. Rnd is at least 0 and below 1,
        ' so the factor is one of 0.95, 0.96, and so on up to 1.00. Otherwise every factor is
        ' exactly 1.
        If gSuperRec.RegAlloc = -1 Then
            For pass = 0 To 4
                errorfactor(pass) = Int(6 * Rnd() + 95) / 100
            Next pass
        Else
            For pass = 0 To 4
                errorfactor(pass) = 1
            Next pass
        End If
        If .PScore Is Nothing Then ReDim .PScore(5)
        If .NmScore Is Nothing Then ReDim .NmScore(5)
        ' The factor scales each raw score. For example, an Activist value of 12 with a factor of
        ' 0.97 gives 11.64 before it is stored.
        .PScore(0) = errorfactor(0) * trstP.Fields("Activist").Value
        .PScore(1) = errorfactor(1) * trstP.Fields("Reflector").Value
        .PScore(2) = errorfactor(2) * trstP.Fields("Theorist").Value
        .PScore(3) = errorfactor(3) * trstP.Fields("Pragmatist").Value
        .PScore(4) = errorfactor(4) * trstP.Fields("goa").Value
        .PQR = trstP.Fields("QResponse").Value
        .INorm = trstP.Fields("IconNormName").Value
        ' TC chooses the norm table: the team's name in Tn.Nm, or the name passed in CWN.
        If TC Then TString = Tn.Nm Else TString = CWN
        For ts = 0 To 4
            ' The same factor is applied again to the percentile that NormPcntl looks up. That
            ' score is also shown on the details form.
            .NmScore(ts) = CShort(errorfactor(ts) * NormPcntl(.PScore(ts), ts, TString))
            frmProfileDetails.lblNormScore(ts).Text = .NmScore(ts)
        Next ts
        gtrecProfile = tempRP
        frmProfileDetails.Visible = True
        frmProfileDetails.Visible = False
    End With
LeaVePRD:
    Cursor.Current = System.Windows.Forms.Cursors.Default
End Function
''' <summary>
''' Copies the record into frmProfileDetails. It then fills the category list with every distinct
''' category in ProfileTable and selects the one that matches the record.
''' </summary>
Public Sub upfmProperties(ByRef PNPR As NewProfileRecord)
    Dim fname_cm As Short
    Dim ttb As TableDef
    Dim ti As Short
    Dim trst As Recordset
    Dim tstrSQL_ As String
    Dim ttnom As Object
    Dim tif As Short
    Dim tifc As Short
    For ti = 0 To 4
        frmProfileDetails.txtScore(ti).Text = CStr(PNPR.PScore(ti))
        frmProfileDetails.lblNormScore(ti).Text = CStr(PNPR.NmScore(ti))
    Next ti
    ttnom = frmProfileDetails.sbrIconNorm.Panels.Item(2)
    If UNormExists(PNPR.INorm) Then
    Else
    End If
    ttnom.Text = PNPR.INorm & " "
    frmProfileDetails.txtLastName.Text = PNPR.PLastName
    frmProfileDetails.txtFirstName.Text = PNPR.PFirstName
    frmProfileDetails.txtAge.Text = CStr(PNPR.PAge)
    frmProfileDetails.optSex(0).Checked = PNPR.PMale
    frmProfileDetails.optSex(1).Checked = Not PNPR.PMale
    If Not WaitToOpenDB(1) Then Exit Sub
    tstrSQL_ = "SELECT DISTINCT [Category] FROM [ProfileTable] ;"
    trst = LSSDB.OpenRecordset(tstrSQL_)
    frmProfileDetails.cmbCategory.Items.Clear()
    Do While Not trst.EOF
        frmProfileDetails.cmbCategory.Items.Add(trst.Fields("Category").Value)
        ' fname_cm keeps the position of the matching category. If none matches, it stays 0 and
        ' the first item is selected.
        If trst.Fields("Category").Value = PNPR.PCategory Then fname_cm = tif
        trst.MoveNext()
        tif = tif + 1
    Loop
    frmProfileDetails.cmbCategory.SelectedIndex = fname_cm
    If Not WaitToOpenDB(1) Then Exit Sub
    ttb = LSSDB.TableDefs("ProfileTable")
    ' Image 6 is shown when a table named after the icon norm exists, and image 4 when it does
    ' not.
    If TableExists(PNPR.INorm) Then ttnom.Picture = mdiDALDAREL.imlListImage.ListImages(6).Picture Else ttnom.Picture = mdiDALDAREL.imlListImage.ListImages(4).Picture

    LSSDB.Close()
End Sub

''' <summary>
''' The rows to update are found by the global PropName, not by names inside N, and IconNormName
''' comes from CompWithName. The five norm values are written as quoted text.
''' </summary>
Public Sub setDBNorms(ByRef N As NewProfileRecord)
    If Not WaitToOpenDB(1) Then Exit Sub
    Dim TempStrSQL As String
    TempStrSQL = "UPDATE [ProfileTable] SET [ActivistNorm] = '" & VB6.Format(N.NmScore(0)) & "', [ReflectorNorm] = '" & VB6.Format(N.NmScore(1)) & "', [TheoristNorm] = '" & VB6.Format(N.NmScore(2)) & "', [PragmatistNorm] = '" & VB6.Format(N.NmScore(3)) & "', [GOANorm] = '" & VB6.Format(N.NmScore(4)) & "'  WHERE ([FirstName]+[LastName])= '" & SqlText((gtrecFullName(PropName)).Fst & (gtrecFullName(PropName)).Lst) & "' ;"
    LSSDB.Execute(TempStrSQL)
    TempStrSQL = "UPDATE [ProfileTable] SET [IconNormName] = '" & SqlText(CompWithName) & "'  WHERE ([FirstName]+[LastName])= '" & SqlText((gtrecFullName(PropName)).Fst & (gtrecFullName(PropName)).Lst) & "' ;"
    LSSDB.Execute(TempStrSQL)
    LSSDB.Close()
End Sub

''' <summary>
''' Deletes only the first row whose joined first and last name match DelItem. If no row matches,
''' nothing changes.
''' </summary>
Public Sub delProfile(ByVal DelItem As String)
    Dim tdf As TableDef
    Dim TString As String
    Dim rstDP As Recordset
    Dim Delc As Short
    Dim tDRI As Short
    If Not WaitToOpenDB(1) Then Exit Sub
    tdf = LSSDB.TableDefs("ProfileTable")
    TString = "SELECT * FROM [ProfileTable] WHERE ([FirstName]+[LastName]) = '" & SqlText((gtrecFullName(DelItem)).Fst & (gtrecFullName(DelItem)).Lst) & "';"
    rstDP = LSSDB.OpenRecordset(TString)
    If Not rstDP.EOF Then rstDP.Delete()
    LSSDB.Close()
End Sub


End Module

' Creates and maintains teams in the profile database, and builds the per-team score summary. A
' team is stored twice: as a row in TeamTable (its name plus the norm it is scored against) and as
' a Boolean column in ProfileTable, tagged with ValidationText "TEAM", that flags which profiles
' belong to it. Adding, renaming and deleting a team must therefore change both places, and
' renaming also rewrites the current user's hide table in HideDB. Several routines reopen LSSDB
' through LSSWS before they work, while others use whatever LSSDB is already open.
Option Strict Off
Option Explicit On
Friend Module modDBTeam
    '=========================================================================
    '= PROCEDURE: AddHideTable()        DATE: 16 January 2002
    '= Adds a table (H) to the HideDB
    '=========================================================================
    Public Sub AddHideTable(ByRef H As String)
        Dim f As dao.Field
        Dim T As dao.TableDef
        ' The new table in HideDB takes the name H and gets two 25-character text fields,
        ' FirstName and LastName.
        T = HideDB.CreateTableDef(H)
        f = T.CreateField("FirstName", dao.DataTypeEnum.dbText, 25)
        T.Fields.Append(f)
        f = T.CreateField("LastName", dao.DataTypeEnum.dbText, 25)
        T.Fields.Append(f)
        ' Both fields must be appended to T before this point, because appending T to TableDefs is
        ' what creates the table in HideDB.
        HideDB.TableDefs.Append(T)
        System.Windows.Forms.Application.DoEvents()
        ' Tags the table definition with "HIDE" after it has been appended.
        T.ValidationText = "HIDE"

    End Sub
    '=========================================================================
    '= PROCEDURE: cre8TeamTable       DATE: 21 November 2001
    '= Creates the Team table, creating the needed fields
    '=========================================================================
    Public Sub cre8TeamTable()
        Dim f As dao.Field
        Dim tdf As dao.TableDef

        ' TeamTable holds one row per team; AddUNorm later appends Boolean norm columns to it
        ' tagged "UNORM", so the "TEAM" tag on the Teams field keeps that field out of the norm
        ' counts.
        tdf = LSSDB.CreateTableDef("TeamTable")
        f = tdf.CreateField("Teams", dao.DataTypeEnum.dbText, 25)
        f.ValidationText = "TEAM"
        tdf.Fields.Append(f)
        f = tdf.CreateField("TeamNormName", dao.DataTypeEnum.dbText, 25)
        tdf.Fields.Append(f)
        LSSDB.TableDefs.Append(tdf)
    End Sub
    '=========================================================================
    '= FUNCTION: gtnTeamsInNorm()      DATE: 18 March 2002
    '= Returns the number of teams in the given norm
    '=========================================================================
    Public Function gtnTeamsInNorm(ByRef N As String)
        Dim SQL As String
        Dim T As dao.Recordset

        ' N names a norm column in TeamTable; BracketName throws ArgumentException if N contains a
        ' bracket.
        SQL = "SELECT [Teams] FROM [TeamTable] WHERE " & BracketName(N) & " = TRUE ;"
        T = LSSDB.OpenRecordset(SQL)
        ' A recordset that is at EOF as soon as it opens has no rows, so the count is 0 and
        ' MoveLast, which would fail here, is skipped.
        If T.EOF = True Then
            gtnTeamsInNorm = 0
        Else
            ' DAO's RecordCount only counts the records visited so far, so the recordset moves to
            ' the last row first; with three matching teams, RecordCount then reads 3.
            T.MoveLast()
            gtnTeamsInNorm = T.RecordCount
        End If
        T.Close()
    End Function
    '=========================================================================
    '= PROCEDURE: updtTeamName()       DATE: 26 November 2001
    '= Updates name of a team
    '=========================================================================
    Public Sub updtTeamName(ByRef N1 As String, ByRef N2 As String)
        Dim sqlHide As String
        Dim sql As String
        Dim FullName1 As String
        Dim FullName2 As String
        Dim tdfPF As dao.TableDef
        Dim FLd As Short

        '   save name (SQL use)
        LSSDB = LSSWS.OpenDatabase(gpthDB & gftlDB)
        ' Full names are built as "First Last" because that is the form matched in the hide
        ' table's LastName field below.
        FullName1 = gtrecFullName(N1).Fst & " " & gtrecFullName(N1).Lst
        FullName2 = gtrecFullName(N2).Fst & " " & gtrecFullName(N2).Lst

        ' Embedded double quotes are doubled, so each name stays a single string literal in the
        ' SQL.
        sql = "UPDATE [TeamTable] SET [Teams] = """ & Replace(N2, """", """""") & """ WHERE [Teams] = """ & Replace(N1, """", """""") & """;"
        LSSDB.Execute(sql)

        '   change in ProfileTable
        tdfPF = LSSDB.TableDefs("ProfileTable")
        ' Only columns tagged "TEAM" are checked, and only the first one whose trimmed name equals
        ' N1 is renamed.
        For FLd = 0 To tdfPF.Fields.Count - 1
            If tdfPF.Fields(FLd).ValidationText = "TEAM" Then
                If Trim(tdfPF.Fields(FLd).Name) = Trim(N1) Then
                    tdfPF.Fields(FLd).Name = N2
                    Exit For
                End If
            End If
        Next FLd

        '   change in user hide table
        sqlHide = "UPDATE " & BracketName(Trim(gUserRec.UName)) & " SET [LastName] = '" & Replace(FullName2, "'", "''") & "' WHERE [LastName] = '" & Replace(FullName1, "'", "''") & "';"
        ' The hide table is named after the current user; rows holding the old full name in
        ' LastName get the new one.
        HideDB.Execute(sqlHide)

    End Sub
    '=========================================================================
    '= FUNCTION: gtrstTeamsInUnorm()       DATE: 18 March 2002
    '= Returns a recordset containing all teams in the unorm (N)
    '=========================================================================
    Public Function gtrstTeamsInUnorm(ByRef N As String) As dao.Recordset
        Dim SQL As String
        ' Uses the same query as gtnTeamsInNorm but returns the open recordset, so the caller must
        ' close it.
        SQL = "SELECT [Teams] FROM [TeamTable] WHERE " & BracketName(N) & " = TRUE; "
        gtrstTeamsInUnorm = LSSDB.OpenRecordset(SQL)
    End Function
    '=========================================================================
    '= FUNCTION: gtrecTeam()     DATE: 22 November 2001
    '= Passed the C Team Name.  Returns a team record of Norm stuff for that one team
    '=========================================================================
    Public Function gtrecTeam(ByVal CWN As String) As TNmType
        Dim PScore As Short
        Dim HML As Short
        Dim I, Sep As Short
        Dim nProf As Short
        Dim SQL As String
        Dim rsT, rsPF As dao.Recordset
        Dim tp As String
        Dim tSep(4), tSM(4), tHi(4) As Short

        '   initialize
        ReDim SmCScore(4)
        ' SmCScore is a shared sum array, reset by the ReDim above for each call; Av and Hi are
        ' resized to six slots, of which indices 0 to 4 are used.
        gtrecTeam.Initialize()
        ReDim gtrecTeam.Av(5)
        ReDim gtrecTeam.Hi(5)
        For I = 0 To 4
            ' Lo starts at 100 so that the first percentile below it replaces it; Hi starts at
            ' zero after the ReDim.
            gtrecTeam.Lo(I) = 100
            gtrecTeam.PLo(I) = ""
            gtrecTeam.PMd(I) = ""
            gtrecTeam.PHi(I) = ""
        Next I

        '   name
        SQL = "SELECT [TeamNormName] FROM [TeamTable] WHERE [Teams]= '" & Replace(CWN, "'", "''") & "' ;"
        LSSDB = LSSWS.OpenDatabase(gpthDB & gftlDB)
        rsT = LSSDB.OpenRecordset(SQL)
        ' The team's norm name chosen here is passed to NormPcntl for every member, so all members
        ' are scored against the same norm.
        gtrecTeam.Nm = Trim(rsT.Fields("TeamNormName").Value)
        rsT.Close()

        '   accumulate the team's stuff
        rsPF = gtrstProfilesInTeam(CWN)
        Do While rsPF.EOF = False
            For I = 0 To 4
                Select Case I
                    ' NormPcntl turns the raw score into a percentile under the team's norm; that
                    ' percentile updates the scale's high, low and running sum.
                    Case 0 : PScore = NormPcntl(CShort(rsPF.Fields("Activist").Value), 0, gtrecTeam.Nm)
                        If gtrecTeam.Hi(0) < PScore Then gtrecTeam.Hi(0) = PScore
                        If gtrecTeam.Lo(0) > PScore Then gtrecTeam.Lo(0) = PScore
                        SmCScore(0) = SmCScore(0) + PScore
                    Case 1 : PScore = NormPcntl(CShort(rsPF.Fields("Reflector").Value), 1, gtrecTeam.Nm)
                        If gtrecTeam.Hi(1) < PScore Then gtrecTeam.Hi(1) = PScore
                        If gtrecTeam.Lo(1) > PScore Then gtrecTeam.Lo(1) = PScore
                        SmCScore(1) = SmCScore(1) + PScore
                    Case 2 : PScore = NormPcntl(CShort(rsPF.Fields("Theorist").Value), 2, gtrecTeam.Nm)
                        If gtrecTeam.Hi(2) < PScore Then gtrecTeam.Hi(2) = PScore
                        If gtrecTeam.Lo(2) > PScore Then gtrecTeam.Lo(2) = PScore
                        SmCScore(2) = SmCScore(2) + PScore
                    Case 3 : PScore = NormPcntl(CShort(rsPF.Fields("Pragmatist").Value), 3, gtrecTeam.Nm)
                        If gtrecTeam.Hi(3) < PScore Then gtrecTeam.Hi(3) = PScore
                        If gtrecTeam.Lo(3) > PScore Then gtrecTeam.Lo(3) = PScore
                        SmCScore(3) = SmCScore(3) + PScore
                    Case 4 : PScore = NormPcntl(CShort(rsPF.Fields("goa").Value), 4, gtrecTeam.Nm)
                        If gtrecTeam.Hi(4) < PScore Then gtrecTeam.Hi(4) = PScore
                        If gtrecTeam.Lo(4) > PScore Then gtrecTeam.Lo(4) = PScore
                        SmCScore(4) = SmCScore(4) + PScore
                End Select

                '   accumulate details
                Select Case PScore
                    ' Percentiles are banded as 0–29 low, 30–69 middle and 70–100 high; for
                    ' example, 45 adds the member to PMd(I), and a value outside 0–100 is added to
                    ' no list.
                    Case 0 To 29 : Sep = tSep(I)
                        If Sep = 0 Then
                            tp = ""
                        Else
                            tp = ", "
                        End If
                        ' Each scale and band has its own counter, so ", " is placed only before
                        ' the second and later names in a list.
                        tSep(I) = tSep(I) + 1
                        gtrecTeam.PLo(I) = gtrecTeam.PLo(I) & tp & Trim(rsPF.Fields("FirstName").Value) & " " & Trim(rsPF.Fields("Lastname").Value)
                    Case 30 To 69 : Sep = tSM(I)
                        If Sep = 0 Then
                            tp = ""
                        Else
                            tp = ", "
                        End If
                        tSM(I) = tSM(I) + 1
                        gtrecTeam.PMd(I) = gtrecTeam.PMd(I) & tp & Trim(rsPF.Fields("FirstName").Value) & " " & Trim(rsPF.Fields("Lastname").Value)
                    Case 70 To 100 : Sep = tHi(I)
                        If Sep = 0 Then
                            tp = ""
                        Else
                            tp = ", "
                        End If
                        tHi(I) = tHi(I) + 1
                        gtrecTeam.PHi(I) = gtrecTeam.PHi(I) & tp & Trim(rsPF.Fields("FirstName").Value) & " " & Trim(rsPF.Fields("Lastname").Value)
                End Select
            Next I
            rsPF.MoveNext()
            ' nProf counts the profiles read and is the divisor used for the averages.
            nProf = nProf + 1
        Loop
        rsPF.Close()

        '   get the average
        Sep = nProf
        For I = 0 To 4
            ' A zero sum gives an average of 0 and also avoids dividing by zero when the team has
            ' no profiles; for example, percentiles 40, 55 and 80 give Int(175 / 3) = 58.
            If SmCScore(I) = 0 Then
                gtrecTeam.Av(I) = 0
            Else
                gtrecTeam.Av(I) = Int(SmCScore(I) / Sep)
            End If
        Next I

        '   get the strengths and weaknesses
        For I = 0 To 4
            ' The weakness band is the lowest band holding any name, giving 0 for low, 1 for
            ' middle or 2 for high; SQL is only a scratch string here.
            For HML = 0 To 2
                Select Case HML
                    Case 0 : SQL = gtrecTeam.PLo(I)
                    Case 1 : SQL = gtrecTeam.PMd(I)
                    Case 2 : SQL = gtrecTeam.PHi(I)
                End Select
                If SQL <> "" Then
                    gtrecTeam.WeakHML(I) = HML
                    Exit For
                End If
            Next HML
            ' The strength band is the highest band holding any name; for example, PLo empty with
            ' PMd and PHi filled gives weakness 1 and strength 2, and if all three are empty
            ' neither value is set.
            For HML = 2 To 0 Step -1
                Select Case HML
                    Case 0 : SQL = gtrecTeam.PLo(I)
                    Case 1 : SQL = gtrecTeam.PMd(I)
                    Case 2 : SQL = gtrecTeam.PHi(I)
                End Select
                If SQL <> "" Then
                    gtrecTeam.StrgHML(I) = HML
                    Exit For
                End If
            Next HML
        Next I

    End Function
    '=========================================================================
    '= PROCEDURE: delTeam()       DATE: 25 November 2001
    '= Deletes the passed Team
    '=========================================================================
    Public Sub delTeam(ByVal NDel As String)
        Dim SQL As String
        Dim tdf As dao.TableDef
        tdf = LSSDB.TableDefs("ProfileTable")
        ' The team's column is deleted from ProfileTable before the TeamTable row; if no column
        ' has that name, Delete raises an error and the row stays.
        tdf.Fields.Delete(NDel)
        SQL = "DELETE FROM [TeamTable] WHERE [Teams] = '" & Replace(NDel, "'", "''") & "';"
        LSSDB.Execute(SQL)
    End Sub
    '=========================================================================
    '= PROCEDURE: AddTeam(T)       DATE: 22 November 2001
    '= Adds a team of profiles to the team table
    '=========================================================================
    Public Sub AddTeam(ByVal T As String)
        Dim f As dao.Field
        Dim tdfPF As dao.TableDef
        Dim SQL As String

        ' The database is reopened before the new column and row are added.
        LSSDB = LSSWS.OpenDatabase(gpthDB & gftlDB)

        '   create the team in the ProfileTable
        tdfPF = LSSDB.TableDefs("ProfileTable")
        ' Each team becomes a Boolean column in ProfileTable, and each profile's value there marks
        ' whether it belongs to the team.
        f = tdfPF.CreateField(T, dao.DataTypeEnum.dbBoolean)
        f.ValidationText = "TEAM"
        tdfPF.Fields.Append(f)

        '   add the team to the TeamTable
        SQL = "INSERT INTO [TeamTable] (Teams,TeamNormName) VALUES ('" & Replace(T, "'", "''") & "','Adults (default)');"
        ' New teams are scored against the 'Adults (default)' norm until a different one is
        ' chosen.
        LSSDB.Execute(SQL)
    End Sub
    '=========================================================================
    '= FUNCTION: gtTnTeams()     DATE: 19 November 2001
    '= Returns the number of sort Teams
    '=========================================================================
    Public Function gtTnTeams() As Short
        Dim FLd As Short
        Dim tdf As dao.TableDef
        ' Returns 0 when TeamTable does not exist, without reading ProfileTable.
        If Not TableExists("TeamTable") Then
            gtTnTeams = 0 : Exit Function
        End If
        tdf = LSSDB.TableDefs("ProfileTable")
        ' The team count is the number of ProfileTable columns tagged "TEAM".
        For FLd = 0 To tdf.Fields.Count - 1
            If tdf.Fields(FLd).ValidationText = "TEAM" Then
                gtTnTeams = gtTnTeams + 1
            End If
        Next FLd
    End Function
    '=========================================================================
    '= FUNCTION: BracketName()
    '= Returns the passed table or field name as a bracketed identifier
    '=========================================================================
    Private Function BracketName(ByVal Name As String) As String
        ' A name containing a bracket cannot be safely wrapped as an identifier, so it is rejected
        ' instead of being placed into SQL.
        If InStr(Name, "[") > 0 Or InStr(Name, "]") > 0 Then
            Throw New ArgumentException("Invalid name: " & Name)
        End If
        BracketName = "[" & Name & "]"
    End Function

End Module

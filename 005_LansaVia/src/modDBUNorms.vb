' Manages user-defined norms, each stored as a Boolean column in TeamTable tagged with
' ValidationText "UNORM", where a TRUE value marks a team as belonging to that norm. Norm names
' are also stored as plain values in ProfileTable.IconNormName and TeamTable.TeamNormName, so
' renaming or deleting a norm rewrites rows as well as the column. Renaming also updates the
' current user's hide table in HideDB.
Option Strict Off
Option Explicit On
Friend Module modDBUNorms
    '=========================================================================
    '= FUNCTION: gtTnUNorms()   DATE: 28 March 2002
    '= Returns the number of unorms there are in the database
    '=========================================================================
    Public Function gtTnUNorms()
        Dim FLd As Short
        Dim tdf As dao.TableDef
        ' With no TeamTable there can be no norm columns, so the count is 0.
        If Not TableExists("TeamTable") Then
            gtTnUNorms = 0
            Exit Function
        End If
        tdf = LSSDB.TableDefs("TeamTable")
        ' Only columns tagged "UNORM" are counted; the Teams field, which is tagged "TEAM", is
        ' not.
        For FLd = 0 To tdf.Fields.Count - 1
            If tdf.Fields(FLd).ValidationText = "UNORM" Then
                gtTnUNorms = gtTnUNorms + 1
            End If
        Next FLd
    End Function
    '=========================================================================
    '= FUNCTION: UNormExists()       DATE: 26 April 2002
    '= Returns true if the passed unorm exists
    '=========================================================================
    Public Function UNormExists(ByRef U As String) As Boolean
        Dim FLd As Short
        Dim tdf As dao.TableDef
        If Not TableExists("TeamTable") Then
            UNormExists = False
            Exit Function
        End If
        tdf = LSSDB.TableDefs("TeamTable")
        For FLd = 0 To tdf.Fields.Count - 1
            If tdf.Fields(FLd).ValidationText = "UNORM" Then
                ' Names are compared trimmed and ignoring case, so "adults" matches "Adults ".
                If UCase(Trim(tdf.Fields(FLd).Name)) = UCase(Trim(U)) Then
                    UNormExists = True
                    Exit For
                End If
            End If
        Next FLd
    End Function
    '=========================================================================
    '= PROCEDURE: updtUNorm()      DATE: 9 November 2001
    '= Updates a UNorm name
    '=========================================================================
    Public Sub updtUNorm(ByRef N1 As String, ByRef N2 As String)
        Dim SQL As String
        Dim tdf As dao.TableDef
        Dim FLd As Short
        Dim sqlHide As String

        '   change in the TeamTable
        tdf = LSSDB.TableDefs("TeamTable")


        '   change in ProfileTable
        SQL = "UPDATE [ProfileTable] SET [IconNormName] = """ & Replace(N2, """", """""") & """ WHERE [IconNormName] = """ & Replace(Trim(N1), """", """""") & """;"
        ' Profiles whose IconNormName equals the trimmed old name get the new name, with embedded
        ' double quotes doubled.
        LSSDB.Execute(SQL)
        ' The match here is trimmed but case-sensitive, and only the first "UNORM" column that
        ' matches is renamed.
        For FLd = 0 To tdf.Fields.Count - 1
            If tdf.Fields(FLd).ValidationText = "UNORM" Then
                If Trim(tdf.Fields(FLd).Name) = Trim(N1) Then
                    tdf.Fields(FLd).Name = CStr(N2)
                    Exit For
                End If
            End If
        Next FLd


        '   change in user hide table
        sqlHide = "UPDATE " & BracketName(Trim(gUserRec.UName)) & " SET [LastName] = '" & Replace(N2, "'", "''") & "' WHERE [LastName] = '" & Replace(N1, "'", "''") & "';"
        ' In the user's hide table, rows whose LastName holds the old norm name are changed to the
        ' new name.
        HideDB.Execute(sqlHide)

    End Sub
    '=========================================================================
    '= PROCEDURE: delUnorm()      DATE: 13 February 2002
    '= Deletes a UNorm out of the database
    '=========================================================================
    Public Sub delUNorm(ByVal NDel As String)
        Dim SQL As String
        Dim tdf As dao.TableDef
        tdf = LSSDB.TableDefs("TeamTable")
        ' Deleting the column removes every team's membership in this norm; the two updates then
        ' point any team or profile that used it back to 'Adults (default)'.
        tdf.Fields.Delete(NDel)
        SQL = "UPDATE [TeamTable] SET [TeamNormName] = 'Adults (default)' WHERE [TeamNormName] = '" & Replace(NDel, "'", "''") & "';"
        LSSDB.Execute(SQL)
        SQL = "UPDATE [ProfileTable] SET [IconNormName] = 'Adults (default)' WHERE [IconNormName] = '" & Replace(NDel, "'", "''") & "';"
        LSSDB.Execute(SQL)
    End Sub
    '=========================================================================
    '= PROCEDURE: AddUNorm     DATE: 9 November 2001
    '= Adds a UNorm N to the database
    '=========================================================================
    Public Sub AddUNorm(ByVal N As String)
        Dim f As dao.Field
        Dim tdf As dao.TableDef
        ' gtnmNew's NameReserved has closed the database.
        If Not WaitToOpenDB(1) Then Exit Sub
        tdf = LSSDB.TableDefs("TeamTable")
        ' The new norm is a Boolean column, so every team starts with this flag unset until it is
        ' marked as part of the norm.
        f = tdf.CreateField(N, dao.DataTypeEnum.dbBoolean)
        f.ValidationText = "UNORM"
        tdf.Fields.Append(f)
    End Sub
    '=========================================================================
    '= FUNCTION: BracketName()
    '= Returns the passed table or field name as a bracketed identifier
    '=========================================================================
    Private Function BracketName(ByVal Name As String) As String
        ' Brackets in a name would break the bracketed identifier, so such names raise
        ' ArgumentException.
        If InStr(Name, "[") > 0 Or InStr(Name, "]") > 0 Then
            Throw New ArgumentException("Invalid name: " & Name)
        End If
        BracketName = "[" & Name & "]"
    End Function

End Module

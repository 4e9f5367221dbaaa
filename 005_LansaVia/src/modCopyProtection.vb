''' <summary>
''' Reads the first fixed-length record of a file into a PathRec; the two constants hold file names.
''' </summary>
Module modCopyProtection

    Public Const cpftlCP As String = "xCP002.DLL" 'ConnectionPoint File
    Public Const cpftlSuperSet As String = "xPP002.DLL" 'SuperSet or XPP file

    Public Function getCPRecord(ByVal F As String) As PathRec
        Dim RecLoad As PathRec

        On Error GoTo getCreateRec_Err

        FileOpen(1, F, OpenMode.Random, , , Len(RecLoad))

        FileGet(1, RecLoad, 1)

        FileClose(1)

        getCPRecord = RecLoad

        Exit Function

' An error while opening or reading returns with no result set, so the caller gets the default
' PathRec.
getCreateRec_Err:
        Exit Function
    End Function
End Module

' Builds a norm-file name from the chosen scale, the question type and the profile's short/long
' flag, then loads four comma-separated tables (suffixes E, N, p, L) into paired value/norm
' arrays. The directory depends on the question type. Each file is read line by line: the number
' before the first comma becomes the value, and the rest becomes the norm.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modQuestionSet
    Sub NormalizeSections()
        Dim strue As Object
        Dim SectionName As Object
        SectionName = MainForm.cmbNormScale.Text
        ' Any Qtype2 other than "20" is appended. For example, scale text "ABC" with Qtype2 "6"
        ' and a short profile gives "ABC6S".
        If CalculateNorms.Qtype2 <> "20" Then SectionName = SectionName & CalculateNorms.Qtype2
        If CalculateNorms.Qtype2 <> "20" Then
        End If
        If LCase(EPPMain.Profiles.Fields("QTYPE").Value) = "short" Then
            SectionName = SectionName & "S"
        Else
            SectionName = SectionName & "L"
        End If
        'based upon qtype is the norm file that will be read
        strNormDir = "\norms\"
        ' Only "6" and "12" have their own directories; any other Qtype2 reads from \norms\.
        If CalculateNorms.Qtype2 = "6" Then
            strNormDir = "\norms06\"
        ElseIf CalculateNorms.Qtype2 = "12" Then
            strNormDir = "\norms12\"
        Else
            strNormDir = "\norms\"
        End If
        x = 0
        ff = FreeFile()
        FileOpen(ff, ProgramPath & strNormDir & SectionName & "E", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do
            x = x + 1
            ' The loop reads a line before testing EOF, so each file must hold at least one line.
            strue = LineInput(ff)
            ' Data goes into index x - 1, so after n lines the arrays end at index n and that last
            ' slot stays zero.
            ReDim Preserve Evalue(x)
            ReDim Preserve Enorm(x)
            ' If a line has no comma, InStr gives 0, so the value is 0 and the whole line becomes
            ' the norm.
            Evalue(x - 1) = Val(Trim(Mid(strue, 1, InStr(1, strue, ","))))
            Enorm(x - 1) = Val(Trim(Mid(strue, InStr(1, strue, ",") + 1)))
        Loop Until EOF(ff)
        FileClose(ff)
        Reset()
        x = 0
        ff = FreeFile()
        FileOpen(ff, ProgramPath & strNormDir & SectionName & "N", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do
            x = x + 1
            strue = LineInput(ff)
            ReDim Preserve Nvalue(x)
            ReDim Preserve Nnorm(x)
            Nvalue(x - 1) = Val(Trim(Mid(strue, 1, InStr(1, strue, ","))))
            Nnorm(x - 1) = Val(Trim(Mid(strue, InStr(1, strue, ",") + 1)))
        Loop Until EOF(ff)
        FileClose(ff)
        Reset()
        x = 0
        ff = FreeFile()
        FileOpen(ff, ProgramPath & strNormDir & SectionName & "p", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do
            x = x + 1
            strue = LineInput(ff)
            ReDim Preserve Pvalue(x)
            ReDim Preserve Pnorm(x)
            Pvalue(x - 1) = Val(Trim(Mid(strue, 1, InStr(1, strue, ","))))
            Pnorm(x - 1) = Val(Trim(Mid(strue, InStr(1, strue, ",") + 1)))
        Loop Until EOF(ff)
        FileClose(ff)
        Reset()
        x = 0
        ff = FreeFile()
        FileOpen(ff, ProgramPath & strNormDir & SectionName & "L", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do
            x = x + 1
            strue = LineInput(ff)
            ReDim Preserve Lvalue(x)
            ReDim Preserve Lnorm(x)
            Lvalue(x - 1) = Val(Trim(Mid(strue, 1, InStr(1, strue, ","))))
            Lnorm(x - 1) = Val(Trim(Mid(strue, InStr(1, strue, ",") + 1)))
        Loop Until EOF(ff)
        FileClose(ff)
        Reset()
    End Sub
End Module
Module UpgradeSupport
    ''' <summary>
    ''' A module-level DAO engine instance available to the rest of the program.
    ''' </summary>
    Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngineClass
End Module

Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module modPReport

    ''' <summary>
    ''' Writes the personal report of rec to report.html in the program folder and shows it, as
    ''' TReport does for a team report. reporttype picks the length: "C" summary, "S" short, ""
    ''' long. An all-low profile gets the CheckAllLow question list instead of the style text.
    ''' </summary>
    Public Sub SendLongOutput(ByRef rec As modProfileManager.NewProfileRecord)
        Dim Rs As DAO.Recordset
        Dim I As Short
        Dim KT As String

        Call WaitToOpenDB(1)
        Rs = LSSDB.OpenRecordset("select Display_Options from UserTable  ;")
        bBrowser = Rs.Fields("Display_Options").Value
        LSSDB.Close()

        ProgramPath = My.Application.Info.DirectoryPath
        temp1 = "file://localhost/" + Replace(Replace(ProgramPath, "\", "/"), " ", "%20")

        ' The section routines read the person through these globals.
        candidateactive = "true"
        Fname = Trim(rec.PFirstName)
        Age = CStr(rec.PAge)
        If rec.PMale = -1 Then
            Sex = "Female" : HSU = "She" : HSL = "she" : HHL = "her" : HsHrU = "Her" : HsHrL = "her" : HHS = "herself"
        Else
            Sex = "Male" : HSU = "He" : HSL = "he" : HHL = "him" : HsHrU = "His" : HsHrL = "his" : HHS = "himself"
        End If
        ActivistScore = rec.PScore(0) : ReflectorScore = rec.PScore(1) : TheoristScore = rec.PScore(2)
        PragmatistScore = rec.PScore(3) : GOAScore = rec.PScore(4)
        ActivistNorm = rec.NmScore(0) : ReflectorNorm = rec.NmScore(1) : TheoristNorm = rec.NmScore(2)
        PragmatistNorm = rec.NmScore(3) : GOAlNorm = rec.NmScore(4)

        FileOpen(1, ProgramPath & "\report.html", OpenMode.Output)
        ' FileOpen writes in the system's default encoding, which the page declares.
        PrintLine(1, "<html><head><meta http-equiv='Content-Type' content='text/html; charset=" & System.Text.Encoding.Default.WebName & "'><title>Candidate Report of Learning Styles Profiler</title>")
        PrintLine(1, "<style type='text/css' media='print'>@import url('" + temp1 + "/css/print.css');</style>")
        PrintLine(1, "<style type='text/css' media='screen'>@import url('" + temp1 + "/css/default.css');</style>")
        PrintLine(1, "</head><body>")
        PrintLine(1, "<h2><font size =2>Assessment of Functional And Dysfunctional Self-Development Learning")
        PrintLine(1, "<br>Using The Learning Styles Profiler (LSP-iii) </h2>")
        PrintLine(1, "<table id='reporttable'>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Name:</h3></td><td class=""rightColumn"">" & Fname & " " & Trim(rec.PLastName) & "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Test Date:</h3></td><td class=""rightColumn"">" & VB6.Format(Today, "dddd, mmm d, yyyy") & "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Sex:</h3></td><td class=""rightColumn"">" & Sex & "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Age:</h3></td><td class=""rightColumn"">" & Age & "</td></tr>")
        PrintLine(1, "<tr><td class=""leftColumn""><h3>Norm</h3></td><td class=""rightColumn"">" & rec.INorm & "</td></tr>")
        For I = 0 To 4
            ' The same suffix rule as TReport: 1st, 22nd, 3rd, but 11th to 13th.
            KT = "th"
            If Right(CStr(rec.NmScore(I)), 1) = "1" Then KT = "st"
            If Right(CStr(rec.NmScore(I)), 1) = "2" Then KT = "nd"
            If Right(CStr(rec.NmScore(I)), 1) = "3" Then KT = "rd"
            If rec.NmScore(I) >= 10 And rec.NmScore(I) <= 20 Then KT = "th"
            PrintLine(1, "<tr><td class=""leftColumn""><h3><font size =2>" & PT(I) & ":</h3></td><td class=""rightColumn"">Score " & Str(rec.PScore(I)) & " <strong>(" & Str(rec.NmScore(I)) & KT & " percentile) </strong></td></tr>")
        Next I
        If gSuperRec.RegAlloc = -1 Then
            PrintLine(1, "<tr><td>This profile was generated in DEMO mode, and therefore contains small inaccuracies which prevent it being used for commercial purposes.  </td></tr>")
        End If
        PrintLine(1, "</table>")

        part = 1
        If SpecialCond(rec.NmScore).Lo Then
            CheckAllLow()
        Else
            Getactivist1()
            All_Top = (PragmatistNorm >= 64 And GOAlNorm >= 64 And ReflectorNorm >= 64 And TheoristNorm >= 64)
            OrderPreference()
            HighRefectorActivist = False
            ' Every adjacent gap over 15 is the simple case; otherwise the first matching tie
            ' pattern picks the complex case, in the same order as TReport.
            If ((PrefScore(1) - PrefScore(2)) > 15) And ((PrefScore(2) - PrefScore(3)) > 15) And ((PrefScore(3) - PrefScore(4)) > 15) Then
                SimpleCase()
            ElseIf ((PrefScore(1) - PrefScore(2)) <= 15) And ((PrefScore(1) - PrefScore(3)) <= 15) And ((PrefScore(1) - PrefScore(4)) <= 15) Then
                ComplexCase(4, 4)
            ElseIf ((PrefScore(1) - PrefScore(2)) <= 15) And ((PrefScore(1) - PrefScore(3)) <= 15) Then
                ComplexCase(12, 3)
            ElseIf ((PrefScore(1) - PrefScore(2)) <= 15) Then
                ComplexCase(1, 2)
            ElseIf ((PrefScore(2) - PrefScore(3)) <= 15) And ((PrefScore(3) - PrefScore(4)) <= 15) Then
                ComplexCase(23, 4)
            ElseIf ((PrefScore(2) - PrefScore(3)) <= 15) Then
                ComplexCase(2, 3)
            Else
                ComplexCase(3, 4)
            End If
        End If
        PrintLine(1, "<br>")
        PrintLine(1, "</body></html>")
        FileClose(1)

        If bBrowser Then
            Try
                If ShellExecute(0, "open", ProgramPath + "\report.html", vbNullString, vbNullString, 1) <= 32 Then Throw New ComponentModel.Win32Exception(2)
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & ex.ToString)
            End Try
        Else
            Form2.Show()
        End If
    End Sub

End Module

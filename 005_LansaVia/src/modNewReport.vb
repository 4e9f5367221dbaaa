' Tracks report window slots and turns profile scores into descriptive words for report text.
' NewReport reuses the first slot whose iRUsed flag is clear. If none is clear, it grows iRUsed,
' iRUnSaved and frmR by one past BiR. It then marks the chosen slot used and unsaved and leaves
' its index in iRFocus. GetAdj maps the first four NmScore values into word pairs stored in PAdj.
Option Explicit On
Imports System.Math
Module modNewReport

    Public Structure ScrType
        Dim Hi As Short
        Dim Lo As Short
        Dim HiAP As Short
        Dim HiRT As Short
        Dim HiAR As Short
    End Structure

    'Approach Structure

    Public Structure PriType
        ''' <summary>
        ''' Each array holds six elements, 0 to 5, but stays Nothing until Initialize is called on
        ''' the structure.
        ''' </summary>
        <VBFixedArray(5)> Public Pri() As Short
        <VBFixedArray(5)> Public TOdr() As Short
        <VBFixedArray(5)> Public iTOdr() As Short
        <VBFixedString(5)> Public TStr As String
        Public Sub Initialize()
            ReDim Pri(5)
            ReDim TOdr(5)
            ReDim iTOdr(5)
        End Sub
    End Structure

    'Generalisations Structures

    Public Structure GenType
        <VBFixedArray(5)> Public Gen() As String
        Public Sub Initialize()
            ReDim Gen(5)
        End Sub
    End Structure

    Public Const cpUKLanguage As Short = 0
    Public Const cpUSLanguage As Short = 1


    Public iRUsed() As Short
    Public BiR As Short
    Public iRFocus As Short
    Public iRUnSaved() As Short
    Public TmpRpt As String
    Public frmR() As frmReport


    Public Sub NewReport()

        Dim p As Short
        Dim Found As Short

        Found = 0
        ' The loop needs iRUsed to already have at least BiR + 1 elements.
        For p = 0 To BiR
            If Not iRUsed(p) Then
                ' Setting -1 as True makes Not Found evaluate to 0 only when a free slot was
                ' found.
                Found = -1
                iRFocus = p : Exit For
            End If
        Next p
        If Not Found Then
            BiR = BiR + 1
            iRFocus = BiR
            ' For example, with BiR 2 and slots 0 to 2 all used, BiR becomes 3 and slot 3 is
            ' focused.
            ReDim Preserve iRUsed(BiR)
            ReDim Preserve iRUnSaved(BiR)
        End If

        iRUsed(iRFocus) = -1
        iRUnSaved(iRFocus) = -1

        ' frmR only grows, and Preserve keeps the forms already held in lower slots.
        If frmR Is Nothing OrElse frmR.Length <= BiR Then ReDim Preserve frmR(BiR)

    End Sub

    Public PTb(5) As String
    Public PT(5) As String
    Public PAdj(10) As String
    Public TAdj(5) As String

    Public Sub GetAdj(ByRef nR As NewProfileRecord)

        Dim N0, N1, N2, N3 As Short

        N0 = nR.NmScore(0)

        ' The first band that matches wins, so a score of exactly 10 gets "very low". A score
        ' outside 0 to 100 matches no band and leaves the earlier words in PAdj.
        If ((N0 >= 0) And (N0 <= 10)) Then
            PAdj(0) = "very low"
            PAdj(4) = "very unenthusiastic"
        ElseIf ((N0 >= 10) And (N0 <= 29)) Then
            PAdj(0) = "low"
            PAdj(4) = "unenthusiastic"
        ElseIf ((N0 >= 30) And (N0 <= 69)) Then
            PAdj(0) = "moderate"
            PAdj(4) = "fairly enthusiastic"
        ElseIf ((N0 >= 70) And (N0 <= 90)) Then
            PAdj(0) = "strong"
            PAdj(4) = "enthusiastic"
        ElseIf ((N0 >= 91) And (N0 <= 100)) Then
            PAdj(0) = "very strong"
            PAdj(4) = "very enthusiastic"
        End If

        N1 = nR.NmScore(1)

        ' For example, a score of 45 sets PAdj(2) to "average" and PAdj(1) to "fair".
        If N1 >= 0 And N1 <= 29 Then
            PAdj(2) = "low"
            PAdj(1) = "poor"
        ElseIf N1 >= 30 And N1 <= 69 Then
            PAdj(2) = "average"
            PAdj(1) = "fair"
        ElseIf N1 >= 70 And N1 <= 100 Then
            PAdj(2) = "high"
            PAdj(1) = "good"
        End If

        N2 = nR.NmScore(2)

        If N2 >= 0 And N2 <= 29 Then
            PAdj(3) = "weak"
            PAdj(7) = "below average"
        ElseIf N2 >= 30 And N2 <= 69 Then
            PAdj(3) = "medium"
            PAdj(7) = "average"
        ElseIf N2 >= 70 And N2 <= 100 Then
            PAdj(3) = "strong"
            PAdj(7) = "above average"
        End If

        N3 = nR.NmScore(3)

        If N3 >= 0 And N3 <= 29 Then
            PAdj(6) = "low"
            PAdj(5) = "less keen than most"
        ElseIf N3 >= 30 And N3 <= 69 Then
            PAdj(6) = "average"
            PAdj(5) = "somewhat keen"
        ElseIf N3 >= 70 And N3 <= 100 Then
            PAdj(6) = "high"
            PAdj(5) = "more keen than most"
        End If

    End Sub

End Module

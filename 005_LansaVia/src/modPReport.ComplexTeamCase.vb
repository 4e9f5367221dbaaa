' Writes an HTML fragment through Send that describes Fname's learning-style ranking. It puts
' entries of Preferword in bold and, for each position it lists, calls GetGoal1, Gettheorist1,
' Getreflector1 or Getpragmatist1, chosen by the code held in the matching Preference entry. Three
' fixed pairs of upper and lower pick set groupings, and any other pair groups positions by the
' gaps between neighbouring PrefScore entries. The loop counter i is read after the branches to
' decide whether position 4 still needs its own paragraph, so all three arrays must hold four
' filled positions before the call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module modPReport

    ''' <summary>
    ''' Neither argument is changed despite ByRef; only the exact pairs (4,4), (12,3) and (23,4)
    ''' select fixed layouts, and every other pair takes the score-gap path.
    ''' </summary>
    Sub ComplexTeamCase(ByRef upper As Short, ByRef lower As Short)
        ' Declared at method scope so the value left by whichever loop ran is still available to
        ' the check before the trailing paragraph.
        Dim i As Object
        ' All four positions are reported as one group; this loop leaves i at 5, so no trailing
        ' paragraph follows.
        If upper = 4 And lower = 4 Then
            Send("<br>")
            Send("<font size =2>")
            Send(Fname & "'s ")
            Send("Most preferred learning styles are ")
            Send("<strong>" & Preferword(1) & ", " & Preferword(2) & ", " & Preferword(3) & ", and " & Preferword(4) & "</strong>")
            Send("")
            For i = 1 To 4
                ' A code other than the four handled values adds no detail text, only the heading.
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If
            Next
            Send("</font>")

        ElseIf upper = 12 And lower = 3 Then
            Send("<font size =2>")
            Send("<br>")
            Send(Fname & "'s ")
            Send("most preferred learning styles are ")
            Send("<strong>" & Preferword(1) & "," & Preferword(2) & ", and " & Preferword(3) & "</strong>")
            Send("")
            For i = 1 To 3
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If
            Next
            Send("</font>")
        ElseIf upper = 23 And lower = 4 Then
            Send("<br>")
            Send("<font size =2>")
            Send(Fname & "'s ")
            Send("most preferred conscious learning style is ")
            Send("<strong>" & Preferword(1) & "</strong>")
            Send("")
            If Preference(1) = "GOA" Then
                GetGoal1()
            ElseIf Preference(1) = "EIA" Then
                Gettheorist1()
            ElseIf Preference(1) = "CA" Then
                Getreflector1()
            ElseIf Preference(1) = "DLA" Then
                Getpragmatist1()
            End If
            Send("<br>")
            Send("</font>")
            Send("<font size =2>")
            Send("<br>" & Fname & "'s least preferred conscious learning styles are ")
            Send("<strong>" & Preferword(2) & "," & Preferword(3) & ", and " & Preferword(4) & "</strong>")
            Send("")
            For i = 2 To 4
                If Preference(i) = "GOA" Then
                    GetGoal1()
                ElseIf Preference(i) = "EIA" Then
                    Gettheorist1()
                ElseIf Preference(i) = "CA" Then
                    Getreflector1()
                ElseIf Preference(i) = "DLA" Then
                    Getpragmatist1()
                End If
            Next
            Send("</font>")
        Else

            For i = 1 To 3
                ' A gap of 15 or less between neighbours merges them into one paragraph, for
                ' example scores 80, 70, 40, 35 give a gap of 10 at i=1, so positions 1 and 2 are
                ' paired, then a gap of 5 at i=3, so positions 3 and 4 are paired.
                If PrefScore(i) - PrefScore(i + 1) <= 15 Then
                    Send("<br>")
                    Send("<font size =2>")
                    If i = 1 Then
                        Send(Fname & "'s most preferred conscious learning styles are ")
                    End If
                    If i = 2 Then
                        Send(Fname & "'s second and third most conscious preferred learning styles are ")
                    End If
                    If i = 3 Then
                        Send(Fname & "'s least preferred conscious learning styles are ")
                    End If
                    Send("<strong>" & Preferword(i) & "</strong> and <strong>" & Preferword(i + 1) & "</strong>")
                    Send("")
                    If Preference(i) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(i) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(i) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(i) = "DLA" Then
                        Getpragmatist1()
                    End If
                    If Preference(i + 1) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(i + 1) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(i + 1) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(i + 1) = "DLA" Then
                        Getpragmatist1()
                    End If
                    Send("</font>")
                    ' Advancing the loop variable skips the partner just reported; when this
                    ' happens at i=3 the loop exits with i at 5, so position 4 is not repeated
                    ' below.
                    i = i + 1
                Else

                    ' A gap above 15 reports position i on its own, and the next position is
                    ' compared in the following pass.
                    Send("<br>")
                    Send("<font size = 2>")
                    If i = 1 Then
                        Send(Fname & "'s most preferred conscious learning style is ")

                    End If
                    If i = 2 Then
                        Send(Fname & "'s second most preferred conscious learning style is ")
                    End If
                    If i = 3 Then
                        Send(Fname & "'s third most preferred conscious learning style is ")
                    End If
                    Send("<strong>" & Preferword(i) & "</strong> ")
                    Send("")
                    If Preference(i) = "GOA" Then
                        GetGoal1()
                    ElseIf Preference(i) = "EIA" Then
                        Gettheorist1()
                    ElseIf Preference(i) = "CA" Then
                        Getreflector1()
                    ElseIf Preference(i) = "DLA" Then
                        Getpragmatist1()
                    End If
                    Send("</font>")

                End If
            Next

        End If

        ' Reached with i at 4 only when position 4 has not been covered yet, as after the (12,3)
        ' layout, or when scores 80, 50, 45, 10 report 1 alone, pair 2 and 3 and exit the loop at
        ' 4.
        If i = 4 Then
            Send("<br><br>")
            Send("<font size =2>")

            Send(Fname & "'s least preferred conscious learning style is ")
            Send("<strong>" & Preferword(i) & "</strong>")
            Send("")
            If Preference(i) = "GOA" Then
                GetGoal1()
            ElseIf Preference(i) = "EIA" Then
                Gettheorist1()
            ElseIf Preference(i) = "CA" Then
                Getreflector1()
            ElseIf Preference(i) = "DLA" Then
                Getpragmatist1()
            End If

        End If
        Send("</font>")

    End Sub

End Module

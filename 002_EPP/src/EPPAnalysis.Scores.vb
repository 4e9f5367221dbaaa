' Turns one respondent's item responses into subscale and section scores, all kept in module-level
' variables shared with the rest of EPPAnalysis. CalculateScores first seeds the 21 subscale
' accumulators and the L accumulator with fixed offsets, using different offsets for shorter
' question sets. It then calls setloadingscales, NormalizeSubsections and NormalizeSections, and
' adds each of the 440 items' weighted responses to the subscale named by its scale code.
' Subscales absent from QuestionSet are left out of the section averages and then flagged with -1,
' which the later subscale steps carry through instead of scoring. The results go through the
' Calc_ conversion functions, get random noise when Password is "demo", and are copied into the
' E_, P_ and N_answers arrays and the section fields.
Option Strict Off
Option Explicit On
Partial Module EPPAnalysis
    Public Sub CalculateScores()

        ' ES, NS and PS count how often each letter occurs in QuestionSet and serve as divisors
        ' for the section averages; LS is only ever 0 or 1.
        Dim ES, PS, NS, LS As Short
        ' myFlag ends each counting loop on the first search that finds nothing.
        Dim myFlag As Boolean
        Dim x As Short
        ' i is declared Object, so the For loop and the indexing of QLoadscale, QLL and Qsign are
        ' late-bound, which Option Strict Off allows.
        Dim i As Object

        ' Starting offsets are added to each accumulator before the item responses are summed.
        ' These variables are module-level, so these assignments also reset any values left from
        ' an earlier call.
        e1 = 14 : e2 = 14 : e3 = 10 : e4 = 22 : e5 = 2 : e6 = 4 : e7 = 10
        n1 = 6 : n2 = 8 : n3 = 2 : n4 = 6 : n5 = 0 : n6 = 0 : n7 = 0
        p1 = 22 : p2 = 10 : p3 = 18 : p4 = 16 : p5 = 8 : p6 = 24 : p7 = 30
        L = 30

        ' InStr is a substring test, so any QuestionSetGiven containing "12" takes this smaller
        ' set of offsets. If the string also contains "6", the next block runs afterwards and its
        ' values win.
        If InStr(1, QuestionSetGiven, "12") > 0 Then 'Fewer Questions TRIMMED ADULT VERSION
            e1 = 4 : e2 = 4 : e3 = 2 : e4 = 14 : e5 = 2 : e6 = 0 : e7 = 8
            n1 = 4 : n2 = 2 : n3 = 2 : n4 = 2 : n5 = 0 : n6 = 0 : n7 = 0
            p1 = 8 : p2 = 8 : p3 = 10 : p4 = 8 : p5 = 4 : p6 = 12 : p7 = 22
            L = 22
        End If

        ' The same replacement applies to a question set containing "6". Because it runs second,
        ' it overrides the "12" offsets whenever both substrings appear.
        If InStr(1, QuestionSetGiven, "6") > 0 Then 'Fewer Questions TRIMMED CHILD VERSION
            e1 = 0 : e2 = 2 : e3 = 4 : e4 = 6 : e5 = 0 : e6 = 2 : e7 = 2
            n1 = 2 : n2 = 2 : n3 = 0 : n4 = 0 : n5 = 0 : n6 = 0 : n7 = 0
            p1 = 0 : p2 = 4 : p3 = 2 : p4 = 6 : p5 = 2 : p6 = 2 : p7 = 8
            L = 12
        End If

        ' These three calls run before the summing loop, which reads QLoadscale, QLL and Qsign for
        ' items 1 to 440, so those arrays must hold this respondent's data by the time the loop
        ' starts.
        setloadingscales()
        NormalizeSubsections()
        NormalizeSections()

        ' Each item adds its QLL value times its Qsign to the accumulator named by its scale code.
        ' The code is lowercased, so "E3" and "e3" match alike, and an item whose code matches no
        ' case adds nothing. Example: code "P4" with QLL 3 and Qsign -1 lowers p4 by 3.
        For i = 1 To 440

            Select Case LCase(QLoadscale(i))
                Case "e1" : e1 = e1 + QLL(i) * Qsign(i)
                Case "e2" : e2 = e2 + QLL(i) * Qsign(i)
                Case "e4" : e4 = e4 + QLL(i) * Qsign(i)
                Case "e3" : e3 = e3 + QLL(i) * Qsign(i)
                Case "e5" : e5 = e5 + QLL(i) * Qsign(i)
                Case "e6" : e6 = e6 + QLL(i) * Qsign(i)
                Case "e7" : e7 = e7 + QLL(i) * Qsign(i)
                Case "n1" : n1 = n1 + QLL(i) * Qsign(i)
                Case "n2" : n2 = n2 + QLL(i) * Qsign(i)
                Case "n3" : n3 = n3 + QLL(i) * Qsign(i)
                Case "n4" : n4 = n4 + QLL(i) * Qsign(i)
                Case "n5" : n5 = n5 + QLL(i) * Qsign(i)
                Case "n6" : n6 = n6 + QLL(i) * Qsign(i)
                Case "n7" : n7 = n7 + QLL(i) * Qsign(i)
                Case "p1" : p1 = p1 + QLL(i) * Qsign(i)
                Case "p2" : p2 = p2 + QLL(i) * Qsign(i)
                Case "p3" : p3 = p3 + QLL(i) * Qsign(i)
                Case "p4" : p4 = p4 + QLL(i) * Qsign(i)
                Case "p5" : p5 = p5 + QLL(i) * Qsign(i)
                Case "p6" : p6 = p6 + QLL(i) * Qsign(i)
                Case "p7" : p7 = p7 + QLL(i) * Qsign(i)
                Case "l" : L = L + QLL(i) * Qsign(i)
            End Select

        Next

        ' Counts occurrences of "E" in the uppercased QuestionSet by searching from x and
        ' restarting one past each hit until InStr returns 0. Example: "E1E4N2" gives ES = 2 and,
        ' in the next loop, NS = 1. It counts the letter itself, so an E anywhere in the string
        ' adds to ES.
        x = 1
        ES = 0 : NS = 0 : PS = 0 : LS = 0
        Do
            myFlag = False
            If InStr(x, UCase(QuestionSet), "E") > 0 Then
                myFlag = True
                ES = ES + 1
                x = InStr(x, UCase(QuestionSet), "E") + 1
            End If
        Loop Until Not myFlag

        ' Counts "N" the same way, restarting from position 1.
        x = 1
        Do
            myFlag = False
            If InStr(x, UCase(QuestionSet), "N") > 0 Then
                myFlag = True
                NS = NS + 1
                x = InStr(x, UCase(QuestionSet), "N") + 1
            End If
        Loop Until Not myFlag

        ' Counts "P" the same way; afterwards x is left just past the last P found.
        x = 1
        Do
            myFlag = False
            If InStr(x, UCase(QuestionSet), "P") > 0 Then
                myFlag = True
                PS = PS + 1
                x = InStr(x, UCase(QuestionSet), "P") + 1
            End If
        Loop Until Not myFlag

        If InStr(x, UCase(QuestionSet), "L") > 0 Then
            LS = 1
        End If


        ' Before averaging, each subscale whose code does not appear in QuestionSet is zeroed so
        ' that its starting offset does not enter the section sum. Example: without "E5", the
        ' offset of 2 for e5 is dropped from aveE.
        If InStr(1, UCase(QuestionSet), "E1") = 0 Then e1 = 0
        If InStr(1, UCase(QuestionSet), "E2") = 0 Then e2 = 0
        If InStr(1, UCase(QuestionSet), "E3") = 0 Then e3 = 0
        If InStr(1, UCase(QuestionSet), "E4") = 0 Then e4 = 0
        If InStr(1, UCase(QuestionSet), "E5") = 0 Then e5 = 0
        If InStr(1, UCase(QuestionSet), "E6") = 0 Then e6 = 0
        If InStr(1, UCase(QuestionSet), "E7") = 0 Then e7 = 0
        If InStr(1, UCase(QuestionSet), "N1") = 0 Then n1 = 0
        If InStr(1, UCase(QuestionSet), "N2") = 0 Then n2 = 0
        If InStr(1, UCase(QuestionSet), "N3") = 0 Then n3 = 0
        If InStr(1, UCase(QuestionSet), "N4") = 0 Then n4 = 0
        If InStr(1, UCase(QuestionSet), "N5") = 0 Then n5 = 0
        If InStr(1, UCase(QuestionSet), "N6") = 0 Then n6 = 0
        If InStr(1, UCase(QuestionSet), "N7") = 0 Then n7 = 0
        If InStr(1, UCase(QuestionSet), "P1") = 0 Then p1 = 0
        If InStr(1, UCase(QuestionSet), "P2") = 0 Then p2 = 0
        If InStr(1, UCase(QuestionSet), "P3") = 0 Then p3 = 0
        If InStr(1, UCase(QuestionSet), "P4") = 0 Then p4 = 0
        If InStr(1, UCase(QuestionSet), "P5") = 0 Then p5 = 0
        If InStr(1, UCase(QuestionSet), "P6") = 0 Then p6 = 0
        If InStr(1, UCase(QuestionSet), "P7") = 0 Then p7 = 0


        ' The section average is the sum of all seven subscales divided by the count of E's. With
        ' no E at all it is -1 instead of a division by zero. Example: e1 = 20, e4 = 30, the
        ' others zeroed and ES = 2 gives aveE = 25.
        If ES > 0 Then
            aveE = (e1 + e2 + e3 + e4 + e5 + e6 + e7) / ES
        Else
            aveE = -1
        End If

        If PS > 0 Then
            aveP = (p1 + p2 + p3 + p4 + p5 + p6 + p7) / PS
        Else
            aveP = -1
        End If

        If NS > 0 Then
            aveN = (n1 + n2 + n3 + n4 + n5 + n6 + n7) / NS
        Else
            aveN = -1
        End If

        ' A section with no L is marked -1, the same not-scored value used for the subscales.
        If LS = 0 Then L = -1

        ' Absent subscales are set to -1 only after the averages are taken; doing this earlier
        ' would subtract 1 per missing subscale from the sums. A present subscale whose sum lands
        ' on exactly -1 looks absent to the checks that follow.
        If InStr(1, UCase(QuestionSet), "E1") = 0 Then e1 = -1
        If InStr(1, UCase(QuestionSet), "E2") = 0 Then e2 = -1
        If InStr(1, UCase(QuestionSet), "E3") = 0 Then e3 = -1
        If InStr(1, UCase(QuestionSet), "E4") = 0 Then e4 = -1
        If InStr(1, UCase(QuestionSet), "E5") = 0 Then e5 = -1
        If InStr(1, UCase(QuestionSet), "E6") = 0 Then e6 = -1
        If InStr(1, UCase(QuestionSet), "E7") = 0 Then e7 = -1
        If InStr(1, UCase(QuestionSet), "N1") = 0 Then n1 = -1
        If InStr(1, UCase(QuestionSet), "N2") = 0 Then n2 = -1
        If InStr(1, UCase(QuestionSet), "N3") = 0 Then n3 = -1
        If InStr(1, UCase(QuestionSet), "N4") = 0 Then n4 = -1
        If InStr(1, UCase(QuestionSet), "N5") = 0 Then n5 = -1
        If InStr(1, UCase(QuestionSet), "N6") = 0 Then n6 = -1
        If InStr(1, UCase(QuestionSet), "N7") = 0 Then n7 = -1
        If InStr(1, UCase(QuestionSet), "P1") = 0 Then p1 = -1
        If InStr(1, UCase(QuestionSet), "P2") = 0 Then p2 = -1
        If InStr(1, UCase(QuestionSet), "P3") = 0 Then p3 = -1
        If InStr(1, UCase(QuestionSet), "P4") = 0 Then p4 = -1
        If InStr(1, UCase(QuestionSet), "P5") = 0 Then p5 = -1
        If InStr(1, UCase(QuestionSet), "P6") = 0 Then p6 = -1
        If InStr(1, UCase(QuestionSet), "P7") = 0 Then p7 = -1

        ' L is a single accumulator, so its value is used directly as the average.
        aveL = L

        ' Each subscale still present is passed to its own Calc_ function. A -1 flag is carried
        ' into the final value unchanged rather than converted.
        If e1 <> -1 Then
            Finale1 = Calc_E1(e1)
        Else
            Finale1 = -1
        End If
        If e2 <> -1 Then
            Finale2 = Calc_E2(e2)
        Else
            Finale2 = -1
        End If
        If e3 <> -1 Then
            Finale3 = Calc_E3(e3)
        Else
            Finale3 = -1
        End If
        If e4 <> -1 Then
            Finale4 = Calc_E4(e4)
        Else
            Finale4 = -1
        End If
        If e5 <> -1 Then
            Finale5 = Calc_E5(e5)
        Else
            Finale5 = -1
        End If
        If e6 <> -1 Then
            Finale6 = Calc_E6(e6)
        Else
            Finale6 = -1
        End If
        If e7 <> -1 Then
            Finale7 = Calc_E7(e7)
        Else
            Finale7 = -1
        End If
        If n1 <> -1 Then
            Finaln1 = Calc_N1(n1)
        Else
            Finaln1 = -1
        End If
        If n2 <> -1 Then
            Finaln2 = Calc_N2(n2)
        Else
            Finaln2 = -1
        End If
        If n3 <> -1 Then
            Finaln3 = Calc_N3(n3)
        Else
            Finaln3 = -1
        End If
        If n4 <> -1 Then
            Finaln4 = Calc_N4(n4)
        Else
            Finaln4 = -1
        End If
        If n5 <> -1 Then
            Finaln5 = Calc_N5(n5)
        Else
            Finaln5 = -1
        End If
        If n6 <> -1 Then
            Finaln6 = Calc_N6(n6)
        Else
            Finaln6 = -1
        End If
        If n7 <> -1 Then
            Finaln7 = Calc_N7(n7)
        Else
            Finaln7 = -1
        End If
        If p1 <> -1 Then
            Finalp1 = Calc_P1(p1)
        Else
            Finalp1 = -1
        End If
        If p2 <> -1 Then
            Finalp2 = Calc_P2(p2)
        Else
            Finalp2 = -1
        End If
        If p3 <> -1 Then
            Finalp3 = Calc_P3(p3)
        Else
            Finalp3 = -1
        End If
        If p4 <> -1 Then
            Finalp4 = Calc_P4(p4)
        Else
            Finalp4 = -1
        End If
        If p5 <> -1 Then
            Finalp5 = Calc_P5(p5)
        Else
            Finalp5 = -1
        End If
        If p6 <> -1 Then
            Finalp6 = Calc_P6(p6)
        Else
            Finalp6 = -1
        End If
        If p7 <> -1 Then
            Finalp7 = Calc_P7(p7)
        Else
            Finalp7 = -1
        End If

        ' Section scores are computed only for the "long" and "short" question types, and the
        ' comparison is case-sensitive. For any other type the sections stay -1, except L, which
        ' is computed when QuestionSet contains an uppercase "L"; unlike the earlier tests, this
        ' one does not uppercase the string.
        If QType = "long" Or QType = "short" Then

            FinalE = Calc_E(aveE)
            FinalP = Calc_P(aveP)
            FinalN = Calc_N(aveN)
            FinalL = Calc_L(aveL)

        Else

            FinalE = -1 : FinalP = -1 : FinalN = -1 : FinalL = -1
            If InStr(1, QuestionSet, "L") > 0 Then
                FinalL = Calc_L(aveL)
            End If

        End If

        ' With the demo password, matched without regard to case, the scored values are randomly
        ' altered. Randomize seeds Rnd from the system timer, so results differ from run to run.
        If LCase(Password) = "demo" Then

            Randomize()

            ' The factor is 1 + (k - 15) / 100, where k = CShort(30 * Rnd()) lies between 0 and
            ' 30, so a score moves by up to 15 percent either way. It is then rounded by CShort
            ' and clamped to 0..100. Example: 60 with k = 25 becomes 60 * 1.10 = 66. A -1 flag is
            ' left as it is.
            If Finale1 <> -1 Then
                Finale1 = CShort(Finale1 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale1 > 100 Then Finale1 = 100
                If Finale1 < 0 Then Finale1 = 0
            Else
                Finale1 = -1
            End If
            If Finale2 <> -1 Then
                Finale2 = CShort(Finale2 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale2 > 100 Then Finale2 = 100
                If Finale2 < 0 Then Finale2 = 0
            Else
                Finale2 = -1
            End If
            If Finale3 <> -1 Then
                Finale3 = CShort(Finale3 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale3 > 100 Then Finale3 = 100
                If Finale3 < 0 Then Finale3 = 0
            Else
                Finale3 = -1
            End If
            If Finale4 <> -1 Then
                Finale4 = CShort(Finale4 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale4 > 100 Then Finale4 = 100
                If Finale4 < 0 Then Finale4 = 0
            Else
                Finale4 = -1
            End If
            If Finale5 <> -1 Then
                Finale5 = CShort(Finale5 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale5 > 100 Then Finale5 = 100
                If Finale5 < 0 Then Finale5 = 0
            Else
                Finale5 = -1
            End If
            If Finale6 <> -1 Then
                Finale6 = CShort(Finale6 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale6 > 100 Then Finale6 = 100
                If Finale6 < 0 Then Finale6 = 0
            Else
                Finale6 = -1
            End If
            If Finale7 <> -1 Then
                Finale7 = CShort(Finale7 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finale7 > 100 Then Finale7 = 100
                If Finale7 < 0 Then Finale7 = 0
            Else
                Finale7 = -1
            End If
            If Finaln1 <> -1 Then
                Finaln1 = CShort(Finaln1 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln1 > 100 Then Finaln1 = 100
                If Finaln1 < 0 Then Finaln1 = 0
            Else
                Finaln1 = -1
            End If
            If Finaln2 <> -1 Then
                Finaln2 = CShort(Finaln2 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln2 > 100 Then Finaln2 = 100
                If Finaln2 < 0 Then Finaln2 = 0
            Else
                Finaln2 = -1
            End If
            If Finaln3 <> -1 Then
                Finaln3 = CShort(Finaln3 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln3 > 100 Then Finaln3 = 100
                If Finaln3 < 0 Then Finaln3 = 0
            Else
                Finaln3 = -1
            End If
            If Finaln4 <> -1 Then
                Finaln4 = CShort(Finaln4 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln4 > 100 Then Finaln4 = 100
                If Finaln4 < 0 Then Finaln4 = 0
            Else
                Finaln4 = -1
            End If
            If Finaln5 <> -1 Then
                Finaln5 = CShort(Finaln5 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln5 > 100 Then Finaln5 = 100
                If Finaln5 < 0 Then Finaln5 = 0
            Else
                Finaln5 = -1
            End If
            If Finaln6 <> -1 Then
                Finaln6 = CShort(Finaln6 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln6 > 100 Then Finaln6 = 100
                If Finaln6 < 0 Then Finaln6 = 0
            Else
                Finaln6 = -1
            End If
            If Finaln7 <> -1 Then
                Finaln7 = CShort(Finaln7 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finaln7 > 100 Then Finaln7 = 100
                If Finaln7 < 0 Then Finaln7 = 0
            Else
                Finaln7 = -1
            End If
            If p1 <> -1 Then
                Finalp1 = CShort(Finalp1 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp1 > 100 Then Finalp1 = 100
                If Finalp1 < 0 Then Finalp1 = 0
            Else
                Finalp1 = -1
            End If
            If p2 <> -1 Then
                Finalp2 = CShort(Finalp2 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp2 > 100 Then Finalp2 = 100
                If Finalp2 < 0 Then Finalp2 = 0
            Else
                Finalp2 = -1
            End If
            If Finalp3 <> -1 Then
                Finalp3 = CShort(Finalp3 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp3 > 100 Then Finalp3 = 100
                If Finalp3 < 0 Then Finalp3 = 0
            Else
                Finalp3 = -1
            End If
            If Finalp4 <> -1 Then
                Finalp4 = CShort(Finalp4 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp4 > 100 Then Finalp4 = 100
                If Finalp4 < 0 Then Finalp4 = 0
            Else
                Finalp4 = -1
            End If
            If Finalp5 <> -1 Then
                Finalp5 = CShort(Finalp5 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp5 > 100 Then Finalp5 = 100
                If Finalp5 < 0 Then Finalp5 = 0
            Else
                Finalp5 = -1
            End If
            If Finalp6 <> -1 Then
                Finalp6 = CShort(Finalp6 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp6 > 100 Then Finalp6 = 100
                If Finalp6 < 0 Then Finalp6 = 0
            Else
                Finalp6 = -1
            End If
            If Finalp7 <> -1 Then
                Finalp7 = CShort(Finalp7 * (1 + (CShort(30 * Rnd()) - 15) / 100))
                If Finalp7 > 100 Then Finalp7 = 100
                If Finalp7 < 0 Then Finalp7 = 0
            Else
                Finalp7 = -1
            End If

            ' Section scores are recomputed from the averages, overwriting the ones set above,
            ' then scaled by the same kind of random factor and clamped to 0..100. There is no
            ' explicit CShort here, so any rounding comes from the declared types of FinalE,
            ' FinalN, FinalP and FinalL.
            If QType = "long" Or QType = "short" Then

                FinalE = Calc_E(aveE)
                FinalP = Calc_P(aveP)
                FinalN = Calc_N(aveN)
                FinalL = Calc_L(aveL)

                FinalE = FinalE * (1 + (CShort(30 * Rnd()) - 15) / 100)
                FinalN = FinalN * (1 + (CShort(30 * Rnd()) - 15) / 100)
                FinalP = FinalP * (1 + (CShort(30 * Rnd()) - 15) / 100)
                FinalL = FinalL * (1 + (CShort(30 * Rnd()) - 15) / 100)
                If FinalP > 100 Then FinalP = 100
                If FinalP < 0 Then FinalP = 0
                If FinalN > 100 Then FinalN = 100
                If FinalN < 0 Then FinalN = 0
                If FinalE > 100 Then FinalE = 100
                If FinalE < 0 Then FinalE = 0
                If FinalL > 100 Then FinalL = 100
                If FinalL < 0 Then FinalL = 0

            Else

                ' Other question types get the same handling as outside demo mode, and L is not
                ' randomized.
                FinalE = -1 : FinalP = -1 : FinalN = -1 : FinalL = -1
                If InStr(1, QuestionSet, "L") > 0 Then
                    FinalL = Calc_L(aveL)
                End If

            End If

        End If

        ' Array slots 0 to 6 hold subscales 1 to 7 of each section; these arrays and the four
        ' section fields are what the routine produces.
        E_answers(0) = Finale1
        E_answers(1) = Finale2
        E_answers(2) = Finale3
        E_answers(3) = Finale4
        E_answers(4) = Finale5
        E_answers(5) = Finale6
        E_answers(6) = Finale7

        P_answers(0) = Finalp1
        P_answers(1) = Finalp2
        P_answers(2) = Finalp3
        P_answers(3) = Finalp4
        P_answers(4) = Finalp5
        P_answers(5) = Finalp6
        P_answers(6) = Finalp7

        N_answers(0) = Finaln1
        N_answers(1) = Finaln2
        N_answers(2) = Finaln3
        N_answers(3) = Finaln4
        N_answers(4) = Finaln5
        N_answers(5) = Finaln6
        N_answers(6) = Finaln7

        ' Any section the question type did not compute receives -1 here.
        E_Section = FinalE
        N_Section = FinalN
        P_Section = FinalP
        L_Section = FinalL

    End Sub

End Module

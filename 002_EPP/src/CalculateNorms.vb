''' <summary>
''' Converts raw scale scores into normative values by scanning paired threshold and norm tables.
''' For a score, the first threshold entry that exceeds it selects the norm stored one slot earlier.
''' A score below the first threshold gives 0, and running past the scanned entries gives 100. Every
''' Calc_ function first derives the private maxz from QuestionSetGiven, so callers must set that
''' string before calling. The loop index z, maxz, the shared Flag and the public Final fields are
''' overwritten on every call, and each result is also left in its Final field. The 21 subscale
''' functions take Short scores and also force a score equal to maxz to 100.
''' </summary>
Module CalculateNorms
    'this module will retrieve the normative information from
    'the access database, based on what the response was from
    'each scale encountered
    Public e1, e2, e3, e4, e5, e6, e7, p1, p2, p3, p4, p5, p6, p7, n1, n2, n3, n4, n5, n6, n7 As Object
    Public QuestiontypeTest As Short
    ''' <summary>
    ''' Calc_L declares a parameter also named L, so inside that function L means the Double
    ''' argument and this Short field is neither read nor changed.
    ''' </summary>
    Public L As Short
    ''' <summary>
    ''' Each Calc_E1 to Calc_E6 stores its result here as well as returning it, so the last norm
    ''' computed for that subscale stays readable after the call.
    ''' </summary>
    Public Finale5, Finale3, Finale1, Finale2, Finale4, Finale6 As Object
    ''' <summary>
    ''' Declared Integer rather than Object, so a norm stored here is converted to a whole number.
    ''' </summary>
    Public Finale7 As Integer
    ''' <summary>
    ''' Holds the latest Calc_P1 to Calc_P6 results, written on every call to the matching function.
    ''' </summary>
    Public Finalp5, Finalp3, Finalp1, Finalp2, Finalp4, Finalp6 As Object
    Public Finalp7 As Integer
    ''' <summary>
    ''' Holds the latest Calc_N1 to Calc_N6 results; Finaln7 below is Integer like Finale7 and
    ''' Finalp7.
    ''' </summary>
    Public Finaln5, Finaln3, Finaln1, Finaln2, Finaln4, Finaln6 As Object
    Public Finaln7 As Integer
    Public Qtype2 As Object
    ''' <summary>
    ''' Only substrings matter: each Calc_ function tests for "20", "12" and "6" in that order, and
    ''' a later match overrides an earlier one. A value containing both "20" and "6" therefore
    ''' yields maxz = 12.
    ''' </summary>
    Public QuestionSetGiven As String    'this will be argument passed in from ValidateSentences module
    'which module is passing it in? and what variable is being
    'passed in??
    Public aveN, aveE, aveP As Object
    Public aveL As Short
    Public reslogin As Boolean
    Public MarkIsCool As String 'probably not needed
    ''' <summary>
    ''' Loop index shared by every Calc_ function; each call resets it to 1. Because it is Object,
    ''' its arithmetic, comparisons and use as a subscript are late bound.
    ''' </summary>
    Private z As Object
    ''' <summary>
    ''' Number of table entries a scan may step through. It keeps its value between calls, so a
    ''' QuestionSetGiven containing none of the markers reuses the previous call's limit.
    ''' </summary>
    Private maxz As Short 'test, hopefully the answer would be set
    'only pass in question given 20,12,6
    'if 20, set x equal to 40. If 12, set x to 24, if 6, set x to 12
    Public Function Calc_E(ByRef E As Double) As Object 'this will just
        'be my lookup function for whatever sets it is
        'given
        'this should only pass in the actual number score of e
        'it needs to check which ranges that number fits into and
        'what the final value should be
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            ' The set size doubled is the scan length: "20" allows 40 entries, "12" allows 24 and
            ' "6" allows 12.
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        ' Flag and FinalE outlive the call, so they are reset before the scan. The loop only ever
        ' sets Flag to True, so a stale True would end the scan after one comparison.
        Flag = False
        z = 1
        FinalE = 0

        Do
            ' When the thresholds ascend, the first one above E marks E's bracket. For example,
            ' with evalue(1)=3, evalue(2)=7, evalue(3)=11 and E = 8, the scan matches at z = 3 and
            ' returns Enorm(2).
            If E < evalue(z) Then 'will go through array check the value of e
                If z > 1 Then  'against values in array until it finds the right
                    FinalE = Enorm(z - 1) 'range then will set the finale of E
                Else
                    ' A score below the very first threshold has no bracket beneath it and maps to
                    ' 0.
                    FinalE = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' This test runs on the same pass as a match, so a match found at z = maxz is
            ' overwritten. With maxz = 12, a score first exceeded by evalue(12) returns 100, not
            ' Enorm(11). A score at or above every checked threshold also ends here with 100.
            If z > maxz Then  'this is in case the very very very rare
                'chance that the person actually got the max score
                Flag = True
                FinalE = 100
            End If
        Loop Until Flag = True
        Return FinalE
    End Function

    ''' <summary>
    ''' Runs the same bracket scan as Calc_E over pvalue and pnorm for a Double raw score; the ByRef
    ''' argument is only read.
    ''' </summary>
    Public Function Calc_P(ByRef p As Double) As Object    'pass in raw score double to insure
        'that it returns the right thing????????? need to look at answer
        'form to see if we will have a fraction as an answer
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        FinalP = 0
        Flag = False
        z = 1
        Do
            ' Strict less-than puts a score equal to a threshold in the bracket above it. With
            ' pvalue(1)=2, pvalue(2)=5, pvalue(3)=9 and p = 5, z = 2 fails, z = 3 matches, and the
            ' result is pnorm(2).
            If p < pvalue(z) Then
                If z > 1 Then
                    FinalP = pnorm(z - 1)
                Else
                    FinalP = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' Calc_P has no separate check for a score equal to maxz, so 100 comes only from
            ' running past the scanned entries.
            If z > maxz Then
                Flag = True
                FinalP = 100
            End If
        Loop Until Flag = True
        Return FinalP
    End Function

    ''' <summary>
    ''' Bracket lookup for the Double N score against nvalue and nnorm, with the same flow as Calc_E
    ''' and Calc_P.
    ''' </summary>
    Public Function Calc_N(ByRef n As Double) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Flag = False
        FinalN = 0
        z = 1
        Do
            ' A fractional score such as 4.5 is compared directly, landing in the bracket whose
            ' upper threshold is the first entry above 4.5.
            If n < nvalue(z) Then
                If z > 1 Then
                    FinalN = nnorm(z - 1)
                Else : FinalN = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' Also reached when no nvalue entry within the limit exceeds the score, for example a
            ' score above all 24 entries scanned for a "12" set.
            If z > maxz Then
                Flag = True
                FinalN = 100
            End If
        Loop Until Flag = True
        Return FinalN
    End Function

    ''' <summary>
    ''' Differs from the other lookups in how it stops once past maxz: the scan keeps going until it
    ''' reaches an Lvalue entry of 0.
    ''' </summary>
    Public Function Calc_L(ByRef L As Double) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        FinalL = 0
        Flag = False
        z = 1
        Do
            ' The stop test below reads Lvalue at the already incremented z, so it looks one entry
            ' ahead of the comparison made here.
            If L < Lvalue(z) Then
                If z > 1 Then
                    FinalL = Lnorm(z - 1)
                Else
                    FinalL = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' VB's And evaluates both sides, so Lvalue(z) is read on every pass, even while z is
            ' within maxz. Past maxz the scan continues and can still match a later threshold. It
            ' stops with 100 only at a 0 entry. Example: with maxz = 12, Lvalue(13) = 0 and no
            ' match through index 12, the result is 100 at z = 13.
            If z > maxz And Lvalue(z) = 0 Then
                Flag = True
                FinalL = 100
            End If
        Loop Until Flag = True
        Return FinalL
    End Function

    ''' <summary>
    ''' Subscale lookup for a Short score against e1value and E1norm. Unlike the later subscale
    ''' functions, running past maxz yields 0 here, and 100 comes only from a score equal to maxz.
    ''' </summary>
    Public Function Calc_E1(ByRef ES1 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale1 = 0
        Flag = False
        z = 1
        Do
            If ES1 < e1value(z) Then
                If z > 1 Then
                    Finale1 = E1norm(z - 1)
                Else
                    Finale1 = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' Once this statement has run, any later runtime error in the function, such as a
            ' subscript beyond e1value's bounds on a following pass, jumps to err_label. The
            ' lookup on the first pass runs before the handler is enabled.
            On Error GoTo err_label
            If z > maxz Then
' The overrun path and the error path both land here, setting Flag to end the loop and Finale1 to
' 0.
err_label:
                Flag = True
                Finale1 = 0 'added this Feb 7
            End If
        Loop Until Flag = True
        ' Runs after the loop, so a score equal to the scan length replaces whatever the scan
        ' found. For set "6", maxz = 12 and ES1 = 12 returns 100.
        If ES1 = maxz Then
            Finale1 = 100
        End If
        ' Assigning to the function name returns Finale1, and the same value remains in the public
        ' field.
        Calc_E1 = Finale1
    End Function

    ''' <summary>
    ''' Same scan over e2value and E2norm; the parameter e2 hides the public e2 field, so the field
    ''' is not read here.
    ''' </summary>
    Public Function Calc_E2(ByRef e2 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale2 = 0
        Flag = False
        z = 1
        Do
            If e2 < e2value(z) Then
                If z > 1 Then
                    Finale2 = E2norm(z - 1)
                Else
                    Finale2 = 0
                End If
                Flag = True
            End If
            z = z + 1
            ' Past maxz the result is 100, whereas Calc_E1 gives 0 in the same case.
            If z > maxz Then
                Flag = True
                Finale2 = 100
            End If
        Loop Until Flag = True
        ' A raw score equal to maxz is forced to 100 whatever bracket matched. With set "20", maxz
        ' = 40, and e2 = 40 gives 100 even if an earlier threshold exceeded 40.
        If e2 = maxz Then
            Finale2 = 100
        End If
        Calc_E2 = Finale2
    End Function

    ''' <summary>
    ''' Lookup for e3 over e3value and E3norm, with the same maxz choice, past-end 100 and
    ''' equal-to-maxz override as Calc_E2.
    ''' </summary>
    Public Function Calc_E3(ByRef e3 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale3 = 0
        Flag = False
        z = 1
        Do
            If e3 < e3value(z) Then
                If z > 1 Then
                    Finale3 = E3norm(z - 1)
                Else
                    Finale3 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finale3 = 100
            End If
        Loop Until Flag = True
        ' A score above maxz is not caught here; it reaches 100 only if the scan runs out of
        ' thresholds.
        If e3 = maxz Then
            Finale3 = 100
        End If
        Calc_E3 = Finale3
    End Function


    ''' <summary>
    ''' Norm lookup for e4 against e4value and E4norm, following Calc_E2's rules.
    ''' </summary>
    Public Function Calc_E4(ByRef e4 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale4 = 0
        Flag = False
        z = 1
        Do
            If e4 < e4value(z) Then
                If z > 1 Then
                    Finale4 = E4norm(z - 1)
                Else
                    Finale4 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finale4 = 100
            End If
        Loop Until Flag = True
        ' Checked after the loop, so this override takes precedence over the scan result.
        If e4 = maxz Then
            Finale4 = 100
        End If
        Calc_E4 = Finale4
    End Function

    ''' <summary>
    ''' Norm lookup for e5 against e5value and E5norm; the result is also kept in Finale5.
    ''' </summary>
    Public Function Calc_E5(ByRef e5 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale5 = 0
        Flag = False
        z = 1
        Do
            If e5 < e5value(z) Then
                If z > 1 Then
                    Finale5 = E5norm(z - 1)
                Else
                    Finale5 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finale5 = 100
            End If
        Loop Until Flag = True
        If e5 = maxz Then
            Finale5 = 100
        End If
        Calc_E5 = Finale5
    End Function

    ''' <summary>
    ''' Norm lookup for e6 against e6value and E6norm; the result is also kept in Finale6.
    ''' </summary>
    Public Function Calc_E6(ByRef e6 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale6 = 0
        Flag = False
        z = 1
        Do
            If e6 < e6value(z) Then
                If z > 1 Then
                    Finale6 = E6norm(z - 1)
                Else
                    Finale6 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finale6 = 100
            End If
        Loop Until Flag = True
        If e6 = maxz Then
            Finale6 = 100
        End If
        Calc_E6 = Finale6
    End Function

    ''' <summary>
    ''' Finale7 is Integer, so a fractional E7norm entry is converted to a whole number when stored,
    ''' and Calc_E7 returns that converted value.
    ''' </summary>
    Public Function Calc_E7(ByRef e7 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finale7 = 0
        Flag = False
        z = 1
        Do
            If e7 < e7value(z) Then
                If z > 1 Then
                    Finale7 = E7norm(z - 1)
                Else
                    Finale7 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finale7 = 100
            End If
        Loop Until Flag = True
        If e7 = maxz Then
            Finale7 = 100
        End If
        Calc_E7 = Finale7
    End Function

    ''' <summary>
    ''' Calc_P1 to Calc_P7 repeat the subscale pattern on the p1value to p7value and p1norm to
    ''' p7norm tables, each writing its matching public Finalp field.
    ''' </summary>
    Public Function Calc_P1(ByRef p1 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp1 = 0
        Flag = False
        z = 1
        Do
            If p1 < p1value(z) Then
                If z > 1 Then
                    Finalp1 = p1norm(z - 1)
                Else
                    Finalp1 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp1 = 100
            End If
        Loop Until Flag = True
        ' A score equal to the scan length maps to 100: for set "12", p1 = 24 returns 100.
        If p1 = maxz Then
            Finalp1 = 100
        End If
        Calc_P1 = Finalp1
    End Function

    ''' <summary>
    ''' Lookup for p2 over p2value and p2norm; the parameter hides the public p2 field.
    ''' </summary>
    Public Function Calc_P2(ByRef p2 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp2 = 0
        Flag = False
        z = 1
        Do
            If p2 < p2value(z) Then
                If z > 1 Then
                    Finalp2 = p2norm(z - 1)
                Else
                    Finalp2 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp2 = 100
            End If
        Loop Until Flag = True
        If p2 = maxz Then
            Finalp2 = 100
        End If
        Calc_P2 = Finalp2
    End Function

    ''' <summary>
    ''' Lookup for p3 over p3value and p3norm, with the same past-end and equal-to-maxz handling.
    ''' </summary>
    Public Function Calc_P3(ByRef p3 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp3 = 0
        Flag = False
        z = 1
        Do
            If p3 < p3value(z) Then
                If z > 1 Then
                    Finalp3 = p3norm(z - 1)
                Else
                    Finalp3 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp3 = 100
            End If
        Loop Until Flag = True
        If p3 = maxz Then
            Finalp3 = 100
        End If
        Calc_P3 = Finalp3
    End Function

    ''' <summary>
    ''' Lookup for p4 over p4value and p4norm.
    ''' </summary>
    Public Function Calc_P4(ByRef p4 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp4 = 0
        Flag = False
        z = 1
        Do
            If p4 < p4value(z) Then
                If z > 1 Then
                    Finalp4 = p4norm(z - 1)
                Else
                    Finalp4 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp4 = 100
            End If
        Loop Until Flag = True
        If p4 = maxz Then
            Finalp4 = 100
        End If
        Calc_P4 = Finalp4
    End Function

    ''' <summary>
    ''' Lookup for p5 over p5value and p5norm.
    ''' </summary>
    Public Function Calc_P5(ByRef p5 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp5 = 0
        Flag = False
        z = 1
        Do
            If p5 < p5value(z) Then
                If z > 1 Then
                    Finalp5 = p5norm(z - 1)
                Else
                    Finalp5 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp5 = 100
            End If
        Loop Until Flag = True
        If p5 = maxz Then
            Finalp5 = 100
        End If
        Calc_P5 = Finalp5
    End Function

    ''' <summary>
    ''' Lookup for p6 over p6value and p6norm.
    ''' </summary>
    Public Function Calc_P6(ByRef p6 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp6 = 0
        Flag = False
        z = 1
        Do
            If p6 < p6value(z) Then
                If z > 1 Then
                    Finalp6 = p6norm(z - 1)
                Else
                    Finalp6 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp6 = 100
            End If
        Loop Until Flag = True
        If p6 = maxz Then
            Finalp6 = 100
        End If
        Calc_P6 = Finalp6
    End Function

    ''' <summary>
    ''' Finalp7 is Integer, so the returned p7norm value is converted to a whole number.
    ''' </summary>
    Public Function Calc_P7(ByRef p7 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finalp7 = 0
        Flag = False
        z = 1
        Do
            If p7 < p7value(z) Then
                If z > 1 Then
                    Finalp7 = p7norm(z - 1)
                Else
                    Finalp7 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finalp7 = 100
            End If
        Loop Until Flag = True
        If p7 = maxz Then
            Finalp7 = 100
        End If
        Calc_P7 = Finalp7
    End Function

    ''' <summary>
    ''' Calc_N1 to Calc_N7 apply the same subscale pattern to the n1value to n7value thresholds,
    ''' each writing its public Finaln field.
    ''' </summary>
    Public Function Calc_N1(ByRef n1 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln1 = 0
        Flag = False
        z = 1
        Do
            If n1 < n1value(z) Then
                If z > 1 Then
                    Finaln1 = n1norm(z - 1)
                Else
                    Finaln1 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln1 = 100
            End If
        Loop Until Flag = True
        If n1 = maxz Then
            Finaln1 = 100
        End If
        Calc_N1 = Finaln1
    End Function

    ''' <summary>
    ''' Thresholds come from n2value and norms from N2norm.
    ''' </summary>
    Public Function Calc_N2(ByRef n2 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln2 = 0
        Flag = False
        z = 1
        Do
            If n2 < n2value(z) Then
                If z > 1 Then
                    Finaln2 = N2norm(z - 1)
                Else
                    Finaln2 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln2 = 100
            End If
        Loop Until Flag = True
        If n2 = maxz Then
            Finaln2 = 100
        End If
        Calc_N2 = Finaln2
    End Function

    ''' <summary>
    ''' Thresholds come from n3value and norms from N3norm.
    ''' </summary>
    Public Function Calc_N3(ByRef n3 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln3 = 0
        Flag = False
        z = 1
        Do
            If n3 < n3value(z) Then
                If z > 1 Then
                    Finaln3 = N3norm(z - 1)
                Else
                    Finaln3 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln3 = 100
            End If
        Loop Until Flag = True
        If n3 = maxz Then
            Finaln3 = 100
        End If
        Calc_N3 = Finaln3
    End Function

    ''' <summary>
    ''' Thresholds come from n4value and norms from N4norm.
    ''' </summary>
    Public Function Calc_N4(ByRef n4 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln4 = 0
        Flag = False
        z = 1
        Do
            If n4 < n4value(z) Then
                If z > 1 Then
                    Finaln4 = N4norm(z - 1)
                Else
                    Finaln4 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln4 = 100
            End If
        Loop Until Flag = True
        If n4 = maxz Then
            Finaln4 = 100
        End If
        Calc_N4 = Finaln4
    End Function

    ''' <summary>
    ''' Thresholds come from n5value and norms from N5norm.
    ''' </summary>
    Public Function Calc_N5(ByRef n5 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln5 = 0
        Flag = False
        z = 1
        Do
            If n5 < n5value(z) Then
                If z > 1 Then
                    Finaln5 = N5norm(z - 1)
                Else
                    Finaln5 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln5 = 100
            End If
        Loop Until Flag = True
        If n5 = maxz Then
            Finaln5 = 100
        End If
        Calc_N5 = Finaln5
    End Function

    ''' <summary>
    ''' Thresholds come from n6value and norms from N6norm.
    ''' </summary>
    Public Function Calc_N6(ByRef n6 As Short) As Object
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Finaln6 = 0
        Flag = False
        z = 1
        Do
            If n6 < n6value(z) Then
                If z > 1 Then
                    Finaln6 = N6norm(z - 1)
                Else
                    Finaln6 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln6 = 100
            End If
        Loop Until Flag = True
        If n6 = maxz Then
            Finaln6 = 100
        End If
        Calc_N6 = Finaln6
    End Function

    Public Function Calc_N7(ByRef n7 As Short) As Object
        ' An empty QuestionSetGiven matches none of the markers below, so 15 becomes the limit. A
        ' non-empty value with none of the markers still keeps the previous call's maxz.
        If QuestionSetGiven = "" Then
            maxz = 15 'lucky guess...  I just totally pulled this
            'number out of my butt.  All I need for it to do
            'is find the right number to start from.
        End If
        ' Unlike the other functions, the result is cleared before maxz is chosen. The order does
        ' not change the outcome, since nothing in between reads Finaln7.
        Finaln7 = 0
        If InStr(1, QuestionSetGiven, "20") > 0 Then
            maxz = 40
        End If
        If InStr(1, QuestionSetGiven, "12") > 0 Then
            maxz = 24
        End If
        If InStr(1, QuestionSetGiven, "6") > 0 Then
            maxz = 12
        End If
        Flag = False
        z = 1
        Do
            If n7 < n7value(z) Then
                If z > 1 Then
                    Finaln7 = N7norm(z - 1)
                Else
                    Finaln7 = 0
                End If
                Flag = True
            End If
            z = z + 1
            If z > maxz Then
                Flag = True
                Finaln7 = 100
            End If
        Loop Until Flag = True
        ' With an empty set, a score of exactly 15 is forced to 100.
        If n7 = maxz Then
            Finaln7 = 100
        End If
        ' Finaln7 is Integer, so the returned norm is a whole number.
        Calc_N7 = Finaln7
    End Function

End Module

Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security.Cryptography
Partial Module DALDARELMain



    ''' <summary>
    ''' Writes the report body through Send in a fixed order: ranking, summary, conclusion, parts 2
    ''' to 6, then closingstatement.
    ''' </summary>
    Public Sub SimpleCase()
        Dim rtn As String

        ' The candidate and regenerated blocks are independent. When both are active, the ranking
        ' is written once for each.
        If candidateactive = "true" And xPart1 <> "false" Then
            ' The active switch must equal "true" exactly, but a part flag such as xPart1 turns
            ' its block off only when it equals "false". An empty or unset part flag therefore
            ' still prints, while an empty candidateactive does not. Every later block in this
            ' method uses the same test.
            rtn = "<p>"
            Send(rtn)
            ' The font tag opened here is closed only after all four ranks, so every line of
            ' ranking and detail text written inside the loop shares this size.
            rtn = "<font size =2>"
            Send(rtn)
            ' x is a module-level field. Any routine called inside this loop that assigns x
            ' changes which rank is written next.
            For x = 1 To 4
                rtn = "<br>"
                Send(rtn)
                ' Each pass writes one sentence. For example, when x = 2 the sentence is Fname's
                ' "second most preferred conscious learning style is ", then Preferword(2) in
                ' bold, then the detail text for Preference(2).
                rtn = Fname & "'s "
                Send(rtn)
                ' The four tests are separate Ifs rather than an ElseIf chain. Nothing between
                ' them changes x, so exactly one rank phrase is written for each value from 1 to
                ' 4.
                If x = 1 Then
                    rtn = "most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 2 Then
                    rtn = "second most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 3 Then
                    rtn = "third most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 4 Then
                    rtn = "least preferred conscious learning style is "
                    Send(rtn)

                End If
                rtn = "<strong>"
                Send(rtn)
                ' Preferword and Preference are read with the same index x. Slot x of both must
                ' describe the same style, or the bold word and the detail text will disagree.
                rtn = Preferword(x)
                Send(rtn)
                rtn = "</strong>"
                Send(rtn)
                rtn = ""
                Send(rtn)
                ' A code other than these four still gets its ranking line but no detail text.
                If Preference(x) = "GOA" Then
                    Call GetGoal1()
                ElseIf Preference(x) = "EIA" Then
                    Call Gettheorist1()
                ElseIf Preference(x) = "CA" Then
                    Call Getreflector1()
                ElseIf Preference(x) = "DLA" Then
                    Call Getpragmatist1()
                End If
            Next
            rtn = "</font>"
            Send(rtn)
            rtn = "</p>"
            Send(rtn)
        End If
        If regenerateactive = "true" And RxPart1 <> "false" Then
            ' This block repeats the ranking above word for word. The only difference is that
            ' regenerateactive and RxPart1 decide whether it runs. Wording changed in one loop
            ' must be changed in the other for the two rankings to match.
            rtn = "<p>"
            Send(rtn)
            rtn = "<font size =2>"
            Send(rtn)

            For x = 1 To 4
                rtn = "<br>"
                Send(rtn)
                rtn = Fname & "'s "
                Send(rtn)
                If x = 1 Then
                    rtn = "most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 2 Then
                    rtn = "second most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 3 Then
                    rtn = "third most preferred conscious learning style is "
                    Send(rtn)

                End If
                If x = 4 Then
                    rtn = "least preferred conscious learning style is "
                    Send(rtn)

                End If
                rtn = "<strong>"
                Send(rtn)
                rtn = Preferword(x)
                Send(rtn)
                rtn = "</strong>"
                Send(rtn)
                rtn = ""
                Send(rtn)

                ' The same four codes select the same detail routines here as in the candidate
                ' loop.
                If Preference(x) = "GOA" Then
                    Call GetGoal1()
                ElseIf Preference(x) = "EIA" Then
                    Call Gettheorist1()
                ElseIf Preference(x) = "CA" Then
                    Call Getreflector1()
                ElseIf Preference(x) = "DLA" Then
                    Call Getpragmatist1()
                End If
            Next
            rtn = "</font>"
            Send(rtn)
            rtn = "</p>"
            Send(rtn)
        End If
        ' The summary is written regenerated first, then candidate, which reverses the order used
        ' for the ranking.
        If regenerateactive = "true" And RxSummary <> "false" Then
            ' SendSummary takes no argument, so each call can only differ through state read
            ' inside it. When both sources are active, it runs twice in a row.
            Call SendSummary()
        End If
        If candidateactive = "true" And xSummary <> "false" Then
            Call SendSummary()
        End If


        ' Every early exit calls closingstatement first, so short reports end the same way as full
        ' ones.
        If reporttype = "C" Then
            ' Report type "C" ends the body after the summary, so no conclusion or numbered part
            ' is written.
            closingstatement()
            Exit Sub
        End If

        If regenerateactive = "true" And RxConclusion <> "false" Then
            ' The conclusion follows the summary's order: regenerated first, then candidate.
            Call SendConclusion()
        End If

        If candidateactive = "true" And xConclusion <> "false" Then
            Call SendConclusion()
        End If

        If reporttype = "S" Then

            ' Report type "S" stops after the conclusion. Any reporttype other than "C" or "S"
            ' continues through part 6.
            closingstatement()
            Exit Sub

        End If
        ' These spacer paragraphs are written even when neither source prints the next section.
        rtn = "<p></p>"
        ' Two empty paragraphs go before each of parts 2 to 6. The gaps appear even when both
        ' flags for that part are off.
        Send(rtn)
        rtn = "<p></p>"
        Send(rtn)

        If regenerateactive = "true" And RxPart2 <> "false" Then
            Call SendSection2()
        End If

        If candidateactive = "true" And xPart2 <> "false" Then
            Call SendSection2()
        End If

        rtn = "<p></p>"
        Send(rtn)
        rtn = "<p></p>"
        Send(rtn)

        If regenerateactive = "true" And RxPart3 <> "false" Then
            Call SendSection3()
        End If

        If candidateactive = "true" And xPart3 <> "false" Then
            Call SendSection3()
        End If

        rtn = "<p></p>"
        Send(rtn)
        rtn = "<p></p>"
        Send(rtn)

        If regenerateactive = "true" And RxPart4 <> "false" Then
            ' Both sources pass the same literal string to SendSection4. Parts 2, 3, 5 and 6 take
            ' no argument.
            Call SendSection4("no duplicate bottom")
        End If

        If candidateactive = "true" And xPart4 <> "false" Then
            Call SendSection4("no duplicate bottom")
        End If

        rtn = "<p></p>"
        Send(rtn)
        rtn = "<p></p>"
        Send(rtn)

        If regenerateactive = "true" And RxPart5 <> "false" Then
            Call SendSection5()
        End If

        If candidateactive = "true" And xPart5 <> "false" Then
            Call SendSection5()
        End If

        rtn = "<p></p>"
        Send(rtn)
        rtn = "<p></p>"
        Send(rtn)

        If regenerateactive = "true" And RxPart6 <> "false" Then
            Call SendSection6()
        End If

        If candidateactive = "true" And xPart6 <> "false" Then
            Call SendSection6()
        End If
        ' Every path through this method, the full report included, ends with exactly one call to
        ' closingstatement.
        closingstatement()


    End Sub

    ''' <summary>
    ''' Sets the distributor credit and the ordering contact from the supplier code. Both chains
    ''' must list the same codes. An unknown code leaves both labels empty.
    ''' </summary>
    Public Sub gosupplier()
        ' Picture2 is hidden first and shown again only for "P4U001". That branch also hides
        ' Label3 right after setting its text.
        Background.Picture2.Visible = False
        If supplier = "P4U001" Then
            Background.Label3.Text = "Distributed under licence by: Mindwise Partners"
            Background.Label3.Visible = False
            Background.Picture2.Visible = True
        ElseIf supplier = "SB0001" Then
            Background.Label3.Text = "Distributed under licence by: Brightpath Solutions"
        ElseIf supplier = "TIG001" Then
            Background.Label3.Text = "Distributed under licence by: Skillbridge Group"
        ElseIf supplier = "CB0001" Then
            Background.Label3.Text = "Distributed under licence by: Harborline"
        ElseIf supplier = "CR0001" Then
            Background.Label3.Text = "Distributed under licence by: Bluefield"
        ElseIf supplier = "FRL001" Then
            Background.Label3.Text = "Distributed under licence by: Staffworks Ltd"
        ElseIf supplier = "CXL001" Then
            Background.Label3.Text = "Distributed under licence by: Vantora"
        ElseIf supplier = "TEI001" Then
            Background.Label3.Text = "Distributed under licence by: teamprofile.example"
        Else
            Background.Label3.Text = ""
        End If

        ' These two lines run for every supplier code. When the method returns, both
        ' Background.Label3 and Background.Picture2 are hidden, whatever the first chain set, and
        ' only the label's text is kept.
        Background.Label3.Visible = False
        Background.Picture2.Visible = False
        ' Each code here gets an ordering message that names the same distributor as the credit
        ' line in the first chain. For example, "CB0001" sets a Background credit and a MainForm
        ' message that both name one company. Adding a code to only one chain leaves the other
        ' label empty for it.
        If supplier = "P4U001" Then
            MainForm.Label3.Text = "For all orders please contact Mindwise Partners.  Always mention Mindwise Partners if you need to talk to Ardentis."
        ElseIf supplier = "SB0001" Then
            MainForm.Label3.Text = "For all orders please contact Brightpath Solutions.  Always mention Brightpath Solutions if you need to talk to Ardentis."
        ElseIf supplier = "TIG001" Then
            MainForm.Label3.Text = "For all orders please contact Skillbridge Group.  Always mention Skillbridge Group if you need to talk to Ardentis."
        ElseIf supplier = "CB0001" Then
            MainForm.Label3.Text = "For all orders please contact Harborline.  Always mention Harborline if you need to talk to Ardentis."
        ElseIf supplier = "CR0001" Then
            MainForm.Label3.Text = "For all orders please contact Bluefield.  Always mention Bluefield if you need to talk to Ardentis."
        ElseIf supplier = "FRL001" Then
            MainForm.Label3.Text = "For all orders please contact Staffworks Ltd.  Always mention Staffworks Ltd if you need to talk to Ardentis."
        ElseIf supplier = "CXL001" Then
            MainForm.Label3.Text = "For all orders please contact Vantora.  Always mention Vantora if you need to talk to Ardentis."

        ElseIf supplier = "TEI001" Then
            MainForm.Label3.Text = "For all orders please contact teamprofile.example.  Always mention teamprofile.example if you need to talk to Ardentis."
        Else
            MainForm.Label3.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Fields follow the order of the Win32 RECT structure. CharRange and FormatRange follow
    ''' CHARRANGE and FORMATRANGE, so field order must not change.
    ''' </summary>
    Private Structure Rect
        ''' <summary>
        ''' Each field is a 32-bit Integer, matching the LONG fields of RECT, so the structure takes
        ''' 16 bytes. Reordering or resizing the fields would shift every field in FormatRange that
        ''' follows it.
        ''' </summary>
        Dim Left_Renamed As Integer
        Dim Top As Integer
        Dim Right_Renamed As Integer
        Dim Bottom As Integer
    End Structure

    Private Structure CharRange
        ''' <summary>
        ''' cpMin and cpMax are character positions in a rich edit control. By the CHARRANGE
        ''' convention, cpMin = 0 with cpMax = -1 means the whole text.
        ''' </summary>
        Dim cpMin As Integer
        Dim cpMax As Integer
    End Structure

    Private Structure FormatRange
        ''' <summary>
        ''' hdc is the device that is drawn to, and hdcTarget is the device whose metrics are used
        ''' for layout. Both are held as 32-bit Integers.
        ''' </summary>
        Dim hdc As Integer
        Dim hdcTarget As Integer
        ''' <summary>
        ''' By the FORMATRANGE convention, rc is the area to render into and rcPage is the whole
        ''' page, both measured in twips. chrg then limits which characters are formatted.
        ''' </summary>
        Dim rc As Rect
        Dim rcPage As Rect
        Dim chrg As CharRange
    End Structure
End Module

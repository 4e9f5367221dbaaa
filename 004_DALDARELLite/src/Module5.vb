''' <summary>
''' Writes the Obtaining Assistance section of the report through Send as a series of HTML
''' fragments. The section has a numbered part heading, a two-item list of when help is useful, and
''' two titled paragraphs: one on checking results with others and one on choosing further learning.
''' The part number comes from the shared counter part, which is read into the heading and then
''' advanced, so the next section routine gets the next number. The shared values Fname, HsHrL, HSL
''' and HHL are joined into the sentences and control their wording.
''' </summary>
Module Module5
    Sub PrintIntro5()
        Dim msg, temp As String

        temp = "<font size =2>"
        Send(temp)

        ' The heading is built before the increment. With part at 4 the heading reads "PART 4" and
        ' part becomes 5 for the next section; swapping these two lines would number this section
        ' one too high.
        msg = "<strong><h3><font size =2>PART " & part & ": Obtaining Assistance</h3></strong>"

        part += 1S

        temp = "</font>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<strong>"
        Send(temp)

        ' The heading built earlier is only sent now, after the font, br and strong fragments, so
        ' it ends up inside the bold wrapper.
        temp = msg
        Send(temp)

        temp = "</strong>"
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        msg = "<font size = 2>Assistance can be obtained in two ways:"

        temp = "<br>"
        Send(temp)

        temp = msg
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<ul><font size =2>"
        Send(temp)

        msg = "<li><font size = 2>When " & Fname & " wants to check " & HsHrL & " LSP results with other people's opinions of " & HsHrL & " learning preferences.</li>"
        temp = msg
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        msg = "<li><font size = 2>When " & HSL & " is choosing further learning activities.</li>"
        temp = msg
        Send(temp)

        temp = "</ul>"
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<font size =2>"
        Send(temp)

        msg = "<font size = 2>Verifying the accuracy of the Learning Styles Profiler"

        temp = "<br>"
        Send(temp)

        temp = "<strong>"
        Send(temp)

        temp = msg

        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "</strong>"
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<br>"
        Send(temp)

        msg = "<font size = 2>It is likely that after completion of the LSP, " & Fname & " will want to verify if other people agree with the results, especially if " & HSL & " is unsure of their accuracy. Seeking other opinions is a good thing to do since it encourages insight and discussion. Most importantly of all though, " & HSL & "  should be aware of how easy it is to over-interpret results. Avoid focussing on what might be perceived as negative points and instead see them as self-development points. Moreover no psychological test can claim perfect accuracy and so discussion afterwards often helps put test results in context. Psychological tests provide insight and a useful domain for further discussion but should always be interpreted in conjunction with other information. "

        temp = msg
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<br>"

        Send(temp)

        msg = "<font size = 2>Choosing further learning experiences"

        temp = "<strong>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = msg
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "</strong>"
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<br>"
        Send(temp)

        ' HsHrL appears twice here and HHL once. They are read at the moment the string is joined,
        ' so they must hold their values before this routine runs.
        msg = "<font size = 2>The LSP provides useful information in assisting " & Fname & " choose learning activities that match " & HsHrL & " style of learning.  There are two important ways in which help can be provided.  First, in providing assistance in choosing activities that match " & HsHrL & " preferred learning style.  Second, in helping " & HHL & " choose activities that develop poorer learning styles to help develop the 'all round' learner."

        temp = msg
        Send(temp)

        temp = "</font>"
        Send(temp)

        temp = ""
        Send(temp)
    End Sub

End Module

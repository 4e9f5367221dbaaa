''' <summary>
''' Writes the Obtaining Assistance section as HTML fragments sent in order: a numbered heading, a
''' two-item list of when help is useful, and then two titled paragraphs. It reads the shared part
''' counter for the heading and then increments it. Fname, HsHrL, HSL and HHL are spliced into the
''' prose, so they should be set before the call.
''' </summary>
Module Module5
    Public Sub PrintIntro5()
        '***************************************************PART 5*****************************************
        Dim Ttext1 As String

        Send("<font size =2>")
        ' The heading is built before part is incremented, so it shows the current number. With
        ' part = 5 it reads 'PART 5: Obtaining Assistance', and part becomes 6 for the next
        ' numbered section.
        Ttext1 = "<strong><h3><font size =2>PART " & part & ": Obtaining Assistance</h3></strong>"
        part = part + 1
        Send("</font>")

        Send("<br>")
        Send("<strong>")
        ' Ttext1 still holds the heading built earlier. The increment between building and sending
        ' it does not change the text.
        Send(Ttext1)
        Send("</strong>")

        Send("")
        Send("<p><font size =2></p>")
        Send("<p><font size =2></p>")
        Send("<p><font size =2></p>")

        Ttext1 = "Assistance can be obtained in two ways:"
        Send("<br>")
        Send(Ttext1)
        Send("<br>")

        Send("<ul>")

        ' & treats Nothing as an empty string, so an unset Fname or HsHrL leaves a gap in the
        ' sentence rather than raising an error.
        Ttext1 = "<li><font size =2>When " & Fname & " wants to check " & HsHrL & " LSP results with other people's opinions of " & HsHrL & " learning preferences.</li>"
        Send(Ttext1)

        Send("<p><font size =2></p>")

        Ttext1 = "<li><font size =2>When " & HSL & " is choosing further learning activities.</li>"
        Send(Ttext1)
        Send("</ul>")
        Send("<p><font size =2></p>")

        Send("<p><font size =2></p>")
        Send("<p><font size =2></p>")
        Send("<font size =2>")

        Ttext1 = "Verifying the accuracy of the Learning Styles Profiler"
        Send("<br>")
        Send("<strong>")

        Send(Ttext1)
        Send("<br>")

        Send("</strong>")
        Send("")
        Send("<br>")
        ' HSL appears twice in this paragraph and Fname once, so changing how those values are set
        ' changes all three places.
        Ttext1 = "It is likely that after completion of the LSP, " & Fname & " will want to verify if other people agree with the results, especially if " & HSL & " is unsure of their accuracy. Seeking other opinions is a good thing to do since it encourages insight and discussion. Most importantly of all though, " & HSL & "  should be aware of how easy it is to over-interpret results. Avoid focussing on what might be perceived as negative points and instead see them as self-development points. Moreover no psychological test can claim perfect accuracy and so discussion afterwards often helps put test results in context. Psychological tests provide insight and a useful domain for further discussion but should always be interpreted in conjunction with other information. "

        Send(Ttext1)
        Send("")
        Send("<br>")
        Ttext1 = "Choosing further learning experiences"
        Send("<strong>")
        Send("<br>")
        Send(Ttext1)
        Send("<br>")
        Send("</strong>")
        Send("")
        Send("<br>")

        Ttext1 = "The LSP provides useful information in assisting " & Fname & " choose learning activities that match " & HsHrL & " style of learning.  There are two important ways in which help can be provided.  First, in providing assistance in choosing activities that match " & HsHrL & " preferred learning style.  Second, in helping " & HHL & " choose activities that develop poorer learning styles to help develop the 'all round' learner."
        Send(Ttext1)

        Send("</font>")
        Send("")

    End Sub

End Module

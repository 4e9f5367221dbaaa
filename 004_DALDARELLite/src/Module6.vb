''' <summary>
''' Writes the learning diary section of the report through Send as HTML fragments. The section has
''' a numbered part heading, an introductory paragraph, a five-item list of what functional learning
''' is based on, a four-item list of recommended diary entries and a closing paragraph. Like the
''' other section routines it reads the shared counter part into its heading and then advances it,
''' so calling the section routines in a different order changes the part numbers. Fname is the only
''' shared value placed into the text; all other wording is fixed.
''' </summary>
Module Module6
    Sub PrintIntro6()
        Dim msg, temp As String

        temp = "<p><font size = 2>"
        Send(temp)

        ' With part at 5 the heading reads "PART 5" and part is left at 6. Because the heading is
        ' built before the increment, this section shows the number it was called with.
        msg = "<strong><h3><font size =2>PART " & part & ": Using a learning diary to record progress in learning</h3></strong>"

        part += 1S

        temp = "<br>"
        Send(temp)

        temp = "<strong>"
        Send(temp)

        temp = msg
        Send(temp)

        temp = "</strong>"
        Send(temp)

        temp = ""

        Send(temp)

        temp = "<p></p>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        ' The introductory paragraph is sent between separate "<p>" and "</p>" fragments, so those
        ' two Send calls must stay paired around it.
        temp = "<p>"
        Send(temp)

        msg = "<font size =2>Developing learning strengths and weaknesses requires effort and persistence to overcome established predispositions and habits that have their origin in our neuropsychology. Development therefore requires intentional, conscious and concerted effort.  For more information, see the Manual of the Learning Styles Profiler (published by http://www.brirolor.com). To help in self-development, we encourage insight and discussion. We also believe that maintaining and reviewing a daily record of events in terms of a learning diary will maintain the focus on self-development over a longer period of time. Fundamentally functional learning is based on:"
        temp = msg
        Send(temp)

        temp = "</p>"
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<ul><font size =2>"
        Send(temp)

        msg = "<li><font size = 2> Wanting to have learning experiences (Sensation seeking)</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Directing these experience towards positive goals (Goal oriented achiever)</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Learning to evaluate information independently and scientifically with a view to correcting things in the future (Emotionally intelligent achiever)</li> "
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Learning to have insight into complex issues which results in wise, responsible and reliable activity (Conscientious achiever)</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Learning as much as possible about things and reflecting about them (Deep learning achiever)</li>"
        temp = msg
        Send(temp)

        temp = "</ul>"


        Send(temp)

        temp = ""
        Send(temp)

        temp = "<p>"
        Send(temp)

        ' Fname is read when this string is joined, so it must already hold the name before the
        ' routine is called.
        msg = " <font size =2>The learning diary is specifically aimed at assisting " & Fname & " develop the urge to learn and all four conscious learning styles by means of tracking, recording and reviewing progress.  We recommend:"
        temp = msg
        Send(temp)

        temp = "</p>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<ul><font size =2>"
        Send(temp)

        msg = "<li><font size = 2> Describing at least one learning event in the day.</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Describing the approach taken in relation to learning styles.</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Critiquing the approach taken.</li>"
        temp = msg
        Send(temp)

        msg = "<li><font size = 2> Identifying how a different approach might have been better. Is this different approach dependent upon a weaker learning style? If so, then develop and practice a plan that would involve exposure to these weaker styles.</li>"
        temp = msg
        Send(temp)
        temp = "</ul>"
        Send(temp)

        temp = "<p></font>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<br>"
        Send(temp)

        temp = "<font size =2>"
        Send(temp)

        msg = "It is only through a structured and intense process of self-development that functional learning can be improved. Use this report wisely, talk to people, develop insight and keep a learning diary."
        temp = msg
        Send(temp)

        temp = "</font>"
        Send(temp)

        temp = ""
        Send(temp)

        temp = "<p></p>"
        Send(temp)
    End Sub
End Module

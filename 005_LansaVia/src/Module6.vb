''' <summary>
''' Writes the learning-diary section. It sends, in order, a numbered heading, an introductory
''' paragraph, a five-item list of what functional learning rests on, a four-item list of diary
''' recommendations, and a closing sentence, each as fragments passed to Send. Like PrintIntro5, it
''' reads the shared part counter for its heading and then increments it. If it runs straight after
''' PrintIntro5, its heading carries the next number.
''' </summary>
Module Module6
    Public Sub PrintIntro6()
        Send("<p><font size =2><font size = 2>")
        Dim Ttext1 As String
        ' The heading is built before the increment. With part = 6 it reads 'PART 6: Using a
        ' learning diary to record progress in learning', and part becomes 7.
        Ttext1 = "<strong><font size = 2><h3><font size =2>PART " & part & ": Using a learning diary to record progress in learning</h3></strong>"
        part = part + 1
        Send("<br>")
        Send("<strong>")
        Send(Ttext1)
        Send("</strong>")

        Send("")
        Send("<p><font size =2></p>")
        Send("<br>")
        Send("<p><font size =2><font size = 2>")
        ' The paragraph ends with 'based on:', so the five-item list sent after the closing </p>
        ' completes the sentence. Keep the two together.
        Ttext1 = "Developing learning strengths and weaknesses requires effort and persistence to overcome established predispositions and habits that have their origin in our neuropsychology. Development therefore requires intentional, conscious and concerted effort.  For more information, see the Manual of the Learning Styles Profiler (published by http://www.publisher.example). To help in self-development, we encourage insight and discussion. We also believe that maintaining and reviewing a daily record of events in terms of a learning diary will maintain the focus on self-development over a longer period of time. Fundamentally functional learning is based on:"

        Send(Ttext1)
        Send("</p>")
        Send("")
        Send("<br>")
        Send("<ul>")
        Ttext1 = "<li><font size =2><font size = 2> Wanting to have learning experiences (Sensation seeking)</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Directing these experience towards positive goals (Goal oriented achiever)</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Learning to evaluate information independently and scientifically with a view to correcting things in the future (Emotionally intelligent achiever)</li> "
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Learning to have insight into complex issues which results in wise, responsible and reliable activity (Conscientious achiever)</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Learning as much as possible about things and reflecting about them (Deep learning achiever)</li>"
        Send(Ttext1)
        Send("</ul>")
        Send("")
        Send("<p><font size =2>")

        ' Apart from part in the heading, Fname is the only value spliced into this section. It is
        ' concatenated as it is, and Nothing yields an empty gap.
        Ttext1 = "<font size = 2> The learning diary is specifically aimed at assisting " & Fname & " develop the urge to learn and all four conscious learning styles by means of tracking, recording and reviewing progress.  We recommend:"
        Send(Ttext1)
        Send("</p>")
        Send("<br>")
        Send("<ul>")
        ' The four recommendations follow the order of a diary entry: record an event, describe
        ' the approach, critique it, then plan a different one.
        Ttext1 = "<li><font size =2><font size = 2> Describing at least one learning event in the day.</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Describing the approach taken in relation to learning styles.</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Critiquing the approach taken.</li>"
        Send(Ttext1)
        Ttext1 = "<li><font size =2><font size = 2> Identifying how a different approach might have been better. Is this different approach dependent upon a weaker learning style? If so, then develop and practice a plan that would involve exposure to these weaker styles.</li>"
        Send(Ttext1)
        Send("</ul>")

        Send("<p><font size =2></font>")
        Send("<br>")
        Send("<br>")

        Send("<font size =2>")


        ' This closing sentence is sent last, after the recommendation list and the line breaks,
        ' so it closes the section.
        Ttext1 = "<font size = 2>It is only through a structured and intense process of self-development that functional learning can be improved. Use this report wisely, talk to people, develop insight and keep a learning diary."
        Send(Ttext1)

        Send("</font>")
        Send("")
        Send("<p><font size =2></p>")

    End Sub
End Module

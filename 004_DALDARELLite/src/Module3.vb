''' <summary>
''' Emits the part of the report that helps choose learning opportunities. PrintIntro3 sends a
''' numbered heading and an introduction. Each per-style routine sends a bulleted list of questions
''' to ask about a learning activity, and footer3 sends the closing advice. All output goes through
''' Send as HTML fragments, personalised by concatenating Fname, HSL, HHL and HsHrL from shared
''' state. PrintIntro3 alone reads All_Top and alone changes shared state, by advancing part after
''' using it.
''' </summary>
Module Module3
    ''' <summary>
    ''' Sends five questions; the first names Fname, and the last two share one paragraph pair
    ''' instead of one each.
    ''' </summary>
    Sub activist3()
        Send("<p><font size =2></p>")

        Send("<br>")
        Send("<p><font size =2>")
        Send("<ul><font size =2>")
        Send("<li><font size =2>Will " + Fname + " have the opportunity to leap into the learning activity without a great deal of preparation?</li>")
        Send("")
        Send("</p>")
        Send("<p><font size =2>")
        Send("<li><font size =2>Will the situation be novel and rewarding (i.e. stimulating, fun, absorbing)?</li>")
        Send("")
        Send("</p>")
        Send("<p><font size =2>")
        Send("<li><font size =2>Will there be lots of varied and relatively short term activities that will maintain attention?</li>")
        Send("")
        Send("</p>")
        Send("<p><font size =2>")
        Send("<li><font size =2>Will there be an opportunity to be in the limelight?</li>")
        Send("<li><font size =2>Will 'real learning' in which mistakes are made be valued?</li>")
        Send("")
        Send("</p>")
        Send("</ul>")
        Send("<p><font size =2></p>")
        Send("<p><font size =2></p>")

    End Sub

    ''' <summary>
    ''' Builds the whole footer as one string before sending, so it reaches Send as a single
    ''' fragment. Fname names the person, and HSL and HsHrL fill the later positions.
    ''' </summary>
    Sub footer3()
        Dim FooterText As String = "<font size =2>It would be a good idea for " + Fname + " to pose these questions to the organizer of the learning activity so that " + HSL + " can choose the one most suited to " + HsHrL + " learning style and which will therefore be the most cost-effective form of learning."
        Send(FooterText)
    End Sub
    ''' <summary>
    ''' Each question is sent as an item inside its own paragraph pair, with blank Send calls
    ''' between them as spacing.
    ''' </summary>
    Sub Goal3()
        Send("<p><font size =2></p>")
        Send("<br>")
        Send("<ul><font size =2>")
        Send("<p><font size =2>")
        Send("<li><font size =2>Will " + Fname + " have the opportunity to develop along a planned trajectory?")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size =2>Will the situation be interesting?")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size =2>Will there be lots of tasks, challenges and objectives?")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size =2>Will there be an opportunity to be methodological in approach?")
        Send("")
        Send("</p>")
        Send("</ul>")
        Send("<p></p>")
        Send("<p></p>")
    End Sub

    ''' <summary>
    ''' Sends three questions with the same paragraph-per-item layout, using HSL rather than Fname
    ''' in the second.
    ''' </summary>
    Sub pragmatist3()
        Send("<p></p>")
        Send("<br>")
        Send("<p>")
        Send("<ul><font size =2>")
        Send("<li><font size =2>Will the learning activity particularly focus on strategic and reflective issues?")
        Send("</p>")
        Send("")
        Send("<p>")
        Send("<li><font size =2>Will " + HSL + " have the chance to read around about the subject?")
        Send("</p>")
        Send("")
        Send("<p>")
        Send("<li><font size =2>Will the focus be on understanding as opposed to implementing a solution?")
        Send("</p>")
        Send("")
        Send("</ul>")
        Send("<p></p>")
        Send("<p></p>")

    End Sub
    ''' <summary>
    ''' Sends the section heading and an introduction whose wording depends on All_Top.
    ''' </summary>
    Sub PrintIntro3()
        Dim CaseNumber As Short

        ' part is joined with & so it is concatenated as text, then increased. For example, if
        ' part is 3 the heading reads PART 3, and the next heading built from part would read PART
        ' 4, so each call advances the numbering by one.
        Send("<strong><h3><font size = 2>PART " & part & ": Choosing the optimal learning opportunities</h3></strong>")
        part = part + 1
        Send("<p></p><font size = 2>")
        ' When All_Top is True, a single paragraph replaces both the training-program sentence and
        ' the lead-in to the question list.
        If All_Top = True Then
            Send("<p>Since " + Fname + " is a high scorer in all four conscious learning styles, " + HSL + " will probably benefit from most types of training course. A variety of delivery styles will however stimulate and encourage " + HHL + ", more than a reliance on one single style.")
            Send("<p></p>")
            Send("")
        Else

            Dim DisplayString As String = "<p><font size = 2>A training program of some sort is the most likely form of contact " + HSL + "<font size = 2> will have with a learning experience."
            Send(DisplayString)


            If CaseNumber <> 0 Then

                DisplayString = "<font size = 2>Most courses do not specify the learning style they are aimed at and this must therefore be inferred from the description of the teaching methods.  A useful way to determine if a course is suitable is to speak directly with the coordinator prior to attendance."

                Send(DisplayString)
            End If

            ' This sentence introduces the list of questions that follows, so it appears only when
            ' All_Top is False.
            Send("<font size = 2>The following is a list of important questions " + HSL + " should ask, enabling " + HHL + " to make an informed choice as to whether learning opportunities will be maximized.")
            Send("")
            Send("")
        End If
    End Sub
    ''' <summary>
    ''' Sends the longest list, eight questions; the fourth combines Fname, HsHrL and HSL in one
    ''' sentence.
    ''' </summary>
    Sub reflector3()
        Send("<p></p>")
        Send("<br>")
        Send("<p>")
        Send("<ul><font size =2>")
        Send("<li><font size = 2>Will the training course be well planned and thought through?</li>")
        Send("</p>")
        Send("")
        Send("<p>")
        Send("<li><font size = 2>Will the trainer be very knowledgeable about the subject and its background?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will the subject area be covered in a deep and detailed manner?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will there be plenty of preparation time for " + Fname + " to gather " + HsHrL + " thoughts before " + HSL + " must provide " + HsHrL + " opinion?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will " + HSL + " be given plenty of information and time to assemble a wise point of view?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will there be a wide selection of conflicting information for " + HHL + " to consider?</li>")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will hard work be valued?</li>")
        Send("</p>")
        Send("<p>")
        Send("<li><font size =2>Will others be reliable and take the learning experience seriously?</li>")
        Send("</p>")
        Send("</ul>")
        Send("")

    End Sub

    Sub theorist3()
        Send("<br>")
        Send("<p>")
        Send("<ul><font size =2>")
        Send("<li><font size = 2>Will " + Fname + " be able to work independently and autonomously?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will " + HSL + " be able to think scientifically about the problem?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Is the experience organized into logical and sensible sequences?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will " + HSL + " have the opportunity to get to the heart of the problem and examine the issues which have caused it?</li>")
        Send("")
        Send("</p>")
        Send("<p>")
        Send("<li><font size = 2>Will other participants have this detached and objective approach?</li>")
        Send("</p>")
        Send("</ul>")
        Send("")

    End Sub
End Module

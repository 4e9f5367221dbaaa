''' <summary>
''' Emits the HTML for one learning-style section per routine, through successive Send calls that
''' pass markup fragments in order, so the order of calls inside a routine is the order of the
''' output. Every routine reads the shared All_Top flag. When it is False, the routine adds a
''' personalised lead-in built from Fname or HSL, plus a second list of conditions the person finds
''' hard. When it is True, only the list of favourable conditions is sent. Fname, HSL, HHL, HsHrL
''' and AdjectiveActivist are read from shared state at call time, so they need their values before
''' any routine here runs.
''' </summary>
Module Module2
    ''' <summary>
    ''' AdjectiveActivist is concatenated twice into the lead-in sentence and once into the later
    ''' heading, so the word it holds shapes the grammar of both sentences.
    ''' </summary>
    Sub activist2()
        Send("<font size =2>")
        Send("<br>")
        Send("<br>")
        ' With All_Top True the lead-in is skipped, and the output goes straight from the line
        ' breaks to the favourable list.
        If All_Top = False Then
            Send("With a " + AdjectiveActivist + " appetite for Sensation seeking and enthusiastically engaging in learning experiences " + Fname + " will be able to take " + AdjectiveActivist + " advantage of self-development learning opportunities in which:")
            Send("</font>")
        End If
        Send("")

        Send("<br>")
        Send("<ul><font size =2>")
        ' Bullets that start with HSL use its value as the subject of the sentence; the other
        ' bullets read as clauses completing the lead-in that ends with "in which:".
        Send("<li><font size = 2> " + HSL + " can leap into the learning activity without prior preparation. It is from dealing with a new situation that learning and self-development occurs.</li>")
        Send("<li><font size = 2> learning is rewarded</li>")
        Send("<li><font size = 2> conditions vary so an exploratory approach to solve the solution is optimal</li>")
        Send("<li><font size = 2> successful outcome is difficult to predict as decisions must be made on the basis of inadequate evidence</li>")
        Send("<li><font size = 2> " + HSL + " is provided with fun, variety and a stimulating learning environment and where mistakes are tolerated.</li>")
        Send("<li><font size = 2> " + HSL + " is encouraged to provide direction.</li>")
        Send("<li><font size = 2> " + HSL + " has the opportunity to brainstorm the solution.</li>")
        Send("<li><font size = 2> " + HSL + " can do crisis management.</li>")
        Send("</ul>")

        Send("")

        ' This list of hard situations only makes sense after the personalised lead-in, so with
        ' All_Top True the section ends after the favourable list.
        If All_Top = False Then
            Send("<p><font size =2>As a " + AdjectiveActivist + " Sensation seeker, " + Fname + " will be least likely to learn from, and will find it hard to learn in situations that involve self-development such as where:")
            Send("<br>")
            Send("<ul><font size =2>")
            Send("<li><font size = 2> enthusiasm is not rewarded</li>")
            Send("<li><font size = 2> " + HSL + " has to work in solitary or in a quiet environment.</li>")
            Send("<li><font size = 2> mistakes and learning from mistakes is not tolerated</li>")
            Send("<li><font size = 2> speed of decision making is not of the essence.</li>")
            Send("<li><font size = 2> " + HSL + " has to spend a lot of time preparing for something that does not seem worthwhile.</li>")
            Send("<li><font size = 2> " + HSL + " has to complete repetitive or joyless tasks.</li>")
            Send("</ul>")
            Send("")
            Send("<p><font size =2></p>")
        End If



    End Sub


    ''' <summary>
    ''' Follows the same two-list pattern as activist2 but uses fixed wording instead of
    ''' AdjectiveActivist; HsHrL is placed directly before "strategic plans" in one bullet.
    ''' </summary>
    Sub Goal2()
        Send("<br>")
        ' The font tag is opened and closed inside this block, so skipping it when All_Top is True
        ' leaves no tag from it open.
        If All_Top = False Then
            Send("<font size =2>")
            Send("With a preference for the Goal achievement learning style, " + Fname + " will be able to take full advantage of learning experiences in which:")

            Send("</font>")
        End If
        Send("")

        Send("<br>")
        Send("<ul><font size =2>")
        Send("<li><font size = 2> " + HSL + " can plan ahead and evaluate what needs to be done.</li>")
        Send("<li><font size = 2> self-confidence is seen positively</li>")
        Send("<li><font size = 2> difficult goals need to be set and developed</li>")
        Send("<li><font size = 2> specific goals are set</li>")
        Send("<li><font size = 2> " + HsHrL + " strategic plans are considered important.</li>")
        Send("<li><font size = 2> " + HSL + " is encouraged to take charge and provide direction.</li>")
        Send("<li><font size = 2> " + HSL + " has the opportunity to self-develop.</li>")
        Send("</ul>")
        Send("")
        ' Sent only with All_Top False, matching the lead-in above; the bullets are phrased as
        ' nouns completing "situations that involve:".
        If All_Top = False Then
            Send("<p><font size = 2>As a Goal oriented achiever, " + Fname + " will be least likely to learn from, and will find it hard to learn in situations that involve:")
            Send("<br>")
            Send("<ul><font size = 2>")
            Send("<li><font size = 2> rapid unplanned action</li>")
            Send("<li><font size = 2> relaxed approaches.</li>")

            Send("<li><font size = 2> working with people who are unused to being directed</li>")
            Send("<li><font size = 2> working with people who do not want to progress towards a goal in a planned manner.</li>")
            Send("<li><font size = 2> things which are too easy.</li>")
            Send("</ul>")
            Send("")
            Send("<p><font size =2></p>")
        End If


    End Sub

    ''' <summary>
    ''' Unlike the other routines, the heading of its hard-situations list uses HSL rather than
    ''' Fname. The favourable list's closing &lt;/ul&gt; travels in the same string as its last
    ''' item.
    ''' </summary>
    Sub pragmatist2()
        Send("<br>")
        If All_Top = False Then
            Send("<font size =2>")
            Send("<font size = 2>With a preference for being a Deep learning achiever " + Fname + " will be able to take full advantage of learning experiences in which:")
            Send("</font>")
        End If
        Send("")
        Send("<ul><font size = 2>")
        Send("<li><font size = 2> the learning activity requires thought, careful planning and lots of abstract knowledge.</li>")
        Send("<li><font size = 2> the solution is not straightforward.</li>")
        Send("<li><font size = 2> it takes a long time to get tangible results.</li>")
        Send("<li><font size = 2> deep rooted problems have to be overcome.</li>")
        Send("<li><font size = 2> it is hard to see the outcome.</li></ul>")
        ' The closing empty paragraph is inside this block, so with All_Top True the routine ends
        ' right after the favourable list.
        If All_Top = False Then
            Send("<p><font size = 2>As a Deep learning achiever, " + HSL + " will find it hard to learn from the following types of learning experiences:")
            Send("")
            Send("<ul><font size = 2>")
            Send("<li><font size = 2> the learning activity will lead to a rapid end result.</li>")
            Send("<li><font size = 2> the end result is more practical than intellectual.</li>")
            Send("<li><font size = 2> " + HSL + " has to work directly on the solution without having had a chance to think about it.</li>")
            Send("<li><font size = 2>  others (such as experts) are not available to provide direction and focus when the solution is not clear.</li>")
            Send("</ul>")
            Send("<p><font size =2></p>")
        End If

    End Sub
    Sub reflector2()
        Send("<br>")
        If All_Top = False Then

            Send("<font size =2>")
            Send("<font size =2>With a preference for the Conscientious achiever style, " + HSL + " will learn best from situations that involve the following type of activities:")
            Send("</font>")
        End If
        Send("")
        Send("<ul><font size =2>")
        Send("<li><font size = 2> " + HSL + " is given a position of responsibility.</li>")
        Send("<li><font size = 2> " + HSL + " is allowed to assess the situation and thereby make an informed opinion before being asked to give feedback.</li>")
        Send("<li><font size = 2> " + HSL + " is encouraged to conduct a thorough investigation and report an accurate and well thought out analysis of the results.</li>")
        Send("<li><font size = 2> it is not necessary to come to a fast and perhaps erroneous opinion.</li>")
        Send("<li><font size = 2> when it is important to be wise before resolution as opposed to after it.</li>")
        Send("<li><font size = 2> hard work is valued and will lead to sucess.</li>")
        Send("</ul>")
        Send("<br>")

        ' An empty paragraph is sent between the heading and the list, giving a gap before the
        ' bullets.
        If All_Top = False Then
            Send("<font size =2> As a Conscientious Achiever  " + Fname + " will find the following learning experiences challenging:")
            Send("<p><font size =2></p>")

            Send("<ul><font size =2>")
            Send("<li><font size = 2> " + HSL + " is required to make snap decisions without the luxury of prior information or time to fully comprehend the information.</li>")

            Send("<li><font size = 2> " + HSL + " is required to produce spontaneous responses.</li>")
            Send("<li><font size = 2> others dictate how things should be done.")
            Send("<li><font size = 2> " + HSL + " has to produce immediate results and may therefore have to sacrifice quality of research.</li>")
            Send("<li><font size = 2> " + HSL + " is required to take an unethical stance.</li>")
            Send("<li><font size = 2> others undermine or do not value reliability and responsibility.</li>")
            Send("</ul>")
            Send("<p><font size =2></p>")
        End If


        ' This trailing empty Send is outside the All_Top check, so the section always ends with
        ' it.
        Send("")
    End Sub

    ''' <summary>
    ''' Same two-list pattern as the others, but this routine also ends with a summary paragraph
    ''' that none of the other routines send.
    ''' </summary>
    Sub theorist2()
        Send("<br>")
        If All_Top = False Then
            Send("<font size =2>")
            Send("<font size =2>With a preference for the Emotionally intelligent learning style, " + Fname + " will be an excellent learner from activities in which:")
            Send("</font>")
        End If

        Send("")
        Send("<br>")
        Send("<ul><font size =2>")
        Send("<li><font size = 2> independent and autonomous thinking is valued.</li>")
        Send("<li><font size = 2> a problem has a scientific and rationale explanation.</li>")
        Send("<li><font size = 2> " + HSL + " has the time and opportunity to determine underlying logic.</li>")
        Send("<li><font size = 2> " + HSL + " has the opportunity to apply logic to the learning activity.</li>")
        Send("<li><font size = 2> the theory from a solved problem can be translated into the theory for a new problem.</li>")
        Send("<li><font size = 2> emotional consistency is valued.</li>")
        Send("</ul>")
        Send("")
        Send("<br>")
        ' The hard-situations list is sent only with All_Top False, like the equivalent lists in
        ' the other routines.
        If All_Top = False Then
            Send("<font size = 2>As primarily an Emotionally intelligent learner, " + Fname + " will least prefer learning from, and may dislike being involved in activities in which:")
            Send("")
            Send("<br>")
            Send("<ul><font size =2>")
            Send("<li><font size = 2> " + HSL + " must rely upon chance as opposed to good management of the situation.</li>")
            Send("<li><font size = 2> " + HSL + " must defer to irrational or chance decisions made by others.</li>")
            Send("<li><font size = 2> there does not seem to be a rational basis to the learning situation.</li>")
            Send("<li><font size = 2> the content is intuitive or emotionally laden.</li>")
            Send("</ul>")
            Send("")
            Send("<p><font size =2></p>")
        End If

        ' The summary sits outside every All_Top check, so it is sent for both values. It joins
        ' Fname, HHL, HsHrL and HSL into one string, so all four must hold text when this runs.
        Send("<br>")
        Send("<font size =2>" + Fname + " should find these checklists useful in directing " + HHL + " to learning activities which match with " + HsHrL + " learning style, or which suggest learning situations with which " + HSL + " will struggle. Conversely, " + HSL + " needs to remember that engaging in learning activities that " + HSL + " is not ideally suited can, over time, strengthen these learning methods.")
        Send("")
    End Sub
End Module

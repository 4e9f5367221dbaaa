Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modPReport

    ''' <summary>
    ''' Writes exactly one paragraph, because the ElseIf chain stops at the first true test. The
    ''' tests run from most scores above 50 to fewest, and the branches cover 1 + 4 + 6 + 4 + 1 = 16
    ''' cases. That matches the 16 above/not-above combinations of the four norms, so each
    ''' combination lands on its own branch. The test is strictly greater than 50, so a norm of
    ''' exactly 50 counts as not above.
    ''' </summary>
    Public Sub HighSS()

        ' VB's And does not short-circuit, so all four comparisons are evaluated. Norms of 51, 60,
        ' 70 and 55 stop here, while 51, 60, 70 and 50 fall through to the next test.
        If GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Excellent News: The pattern of above average scores across all the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = green>Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and the ability to control it.")

        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced by developing a greater interest in knowledge and through developing a wider interest in affairs. Taking the time to develop a deep understanding of issues will provide the opportunity to reflect and lead to a better sense of how actions lead to consequences and therefore better functional learning.")

        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Generally Good  News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is generally an interest in learning and a general ability to control it. Functional learning will be greatly enhanced through development of emotional independence (i.e. though taking more control of life as opposed to being dependent upon others and chance). " & "Emotional independence is important to achieve because it leads to rationality and resistance to dysfunctional learning. ")

        ElseIf GOAlNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness. These are important to achieve because they lead to sensible decision making which in turn has a whole range of functional consequences such as better productivity and even better health outcomes.")

        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Very Good News: The pattern of above average scores across both the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = blue>Generally Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards functional learning outcomes due to the preponderance of relatively high conscious scales of learning. There is an interest in learning and a general ability to control it. Functional learning will be enhanced through the setting of hard and specific goals and developing the self-confidence in knowing that they can be achieved. Setting goals will lead to greater success and productivity in achieving functional learning outcomes as a result of better direction and focus.")

        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales Goal Oriented Achiever and Conscientious Achiever scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through achieving emotional intelligence which will provide rationality and independence as well as Deep Learning which will provide the ability to reflect and a better sense of how actions lead to subtle condequences.")

        ElseIf GOAlNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness as well as through developing a deeper knowledge which will provide the ability to reflect and understand how actions can have subtle consequences.")


        ElseIf GOAlNorm > 50 And PragmatistNorm > 50 Then

            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning.There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing rationality and emotional independence as a result of developing skills of emotional intelligence as well as social responsibility and conscientiousness.")

        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing a greater interest in knowledge and taking the time to reflect on issues as well as setting hard and specific goals which will provide direction and focus.")

        ElseIf ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing rationality and emotional independence as a result of developing skills of emotional intelligence as well as setting hard and specific goals which will provide direction and focus.")


        ElseIf TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = amber>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high conscious scales of learning. There is an interest in learning and a reasonable ability to control it. Functional learning will be enhanced through developing social responsibility and conscientiousness as well as setting hard and specific goals which will provide direction and focus.")

        ElseIf GOAlNorm > 50 Then
            ' All pairs have been ruled out, so at most one norm is above 50 from here on. The
            ' order of the four single tests therefore cannot change which paragraph is chosen.
            ' Norms of 75, 50, 30 and 20 land here.
            Send("<p><font size =2><font size = 2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = violet>Reasonably Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively sense of high goal orientation which leads to the achievement of hard and specific goals. However there is a danger that the goals chosen will not be functional, so functional learning will be enhanced through being prepared to develop skills at emotional intelligence, conscientiousness and deep learning.")

        ElseIf TheoristNorm > 50 Then
            ' Reached when TheoristNorm is the only norm above 50.
            Send("<p><font size =2><font size = 2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high sense of rationality and emotional independence derived from the emotional intelligence scale. However there is a danger that the emotional independence will not lead to fully functional outcomes so work on enhancing functional learning through developing skills at conscientiousness, deep learning and goal orientation.")

        ElseIf ReflectorNorm > 50 Then
            ' Reached when ReflectorNorm is the only norm above 50.
            Send("<p><font size =2><font size = 2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively high sense of social responsibility and conscientiousness. However the hard work stemming from social responsibility and conscientiousness will be enhanced through developing skills at deep learning, goal orientation and emotional intelligence.")

        ElseIf PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good News: The pattern of relatively high scores across the instinctive and conscious learning scales suggests that " & FName & " is a <strong><font color = violet>Weakly Functional Learner</font></strong>. The urge to explore and learn from Sensation Seeking is directed towards positive and useful outcomes due to the relatively good reflection and high level thinking about issues and affairs derived from the deep learning scale. However, the knowledge does need to be applied and this can be achieved through developing skills at goal orientation, being conscientious and through emotional intelligence.")

        Else
            ' Reached when all four norms are 50 or lower, for example 50, 12, 40 and 33. FName is
            ' spliced near the end of this paragraph rather than at its start.
            Send("<p><font size =2><font size = 2>With a high instinctive urge to learn from sensation seeking, and little redirection of the drive towards positive learning outcomes, there is some risk of <strong><font color = red>dysfunctional learning outcomes </font>. Take notice of the self-development issues described in this report and work on developing control and direction of curiousity and exploratory drives. This can be achieved by developing skills at emotional intelligence, conscientiousness, deep learning and goal orientation. At the same time, take care not to over-interpret the results of this reporting system. In particular, note that the relatively low scores on the conscious scales of learning are changeable and can be developed. By using this report as a building block for the future, " & FName & " can be expected to find a better conclusion next time the Learning Styles Profiler is used.")


        End If
    End Sub
    ''' <summary>
    ''' Same 16-way cascade as HighSS over the same four norms and the same strict threshold of 50,
    ''' but with wording for the low case. Changing a threshold or the branch order in one method
    ''' without the other makes the two reports classify the same norms differently.
    ''' </summary>
    Public Sub LowSS()

        ' Taken only when all four norms are above 50. For example, 51, 51, 51 and 51 land here,
        ' while any one norm at 50 falls through.
        If GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good news. The pattern of above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = green>Highly Competent</font></strong>. Being a relatively high scorer on all the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, goal orientation and emotional intelligence. However the relatively low sensation seeking scale suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, goal orientation and emotional intelligence. However the relatively low deep learning score suggests that more effort needs to be put into reflecting and thinking about issues such that, for example, subtle consequences of actions can be predicted. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Usually Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, and goal orientation. However the relatively low emotional intelligence score suggests some lack of rationality and lack of reliance on self. This can lead to some problems but is open to self-development. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development although at the same time it will also tend to reduce the effects of the relatively low emotional intelligence score.")


        ElseIf GOAlNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of deep learning, goal orientation and emotional intelligence. However the relatively low sense of social responsibility suggests some development needs to develop conscientiousness. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Good news. The general pattern of above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = blue>Generally Competent</font></strong>. The preponderance of relatively high scores on the conscious scales of learning leads to a well rounded person with a good sense of social responsibility, deep learning, and emotional intelligence. However the relatively low goal orientation score suggests a self-development focus on setting hard, specific and acceptable goals which will provide both focus and direction. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")


        ElseIf GOAlNorm > 50 And ReflectorNorm > 50 Then
            ' Reached when exactly GOAlNorm and ReflectorNorm are above 50, since every larger set
            ' containing both was tested first.
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achiever and goal orientation provide a good sense of social responsibility and the focus and direction of goal setting whereas the lower scores emotional intelligence and deep learning suggest a need to develop rationality and interest in reflecting. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")


        ElseIf GOAlNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on emotional intelligence and goal orientation provide independent and rational cognitions as well as the focus and direction of goal setting whereas the lower scores on conscientiousness and deep learning suggest a need to develop social responsibility and interest in reflecting. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")


        ElseIf GOAlNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on deep learning and goal orientation provide the ability to reflect and think about things as well as focus and direction whereas the lower scores on conscientious achievement and emotional intelligence suggest a need to develop social responsibility and rationality. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf ReflectorNorm > 50 And TheoristNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achievement and emotional intelligence provides social responsibility and rationality whereas the relatively lower scores on deep learning and goal orientation suggest a need to develop an interest in reflecting on issues and better drive and focus. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf ReflectorNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the conscientious achievement and deep learning achievement provides social responsibility and wide knowledge whereas the relatively lower scores on emotional intelligence and goals suggest a need to develop a better sense of rationality and better drive and fcous. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf TheoristNorm > 50 And PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>Quite Good news. There are some above average scores on the conscious learning scales suggests that " & FName & " is <strong><font color = amber>Reasonably Competent</font></strong>. The relatively high scores on the emotional intelligence and deep learning provides rationality and wide knowledge whereas the relatively lower scores on conscientiousness and goal orientation suggest a need to develop social responsibility as well as better focus and direction. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")


        ElseIf TheoristNorm > 50 Then
            ' The singles are tested in a different order here than in HighSS, with GOAlNorm last.
            ' Only one norm can still be above 50 at this point, so the order has no effect on
            ' which paragraph is chosen.
            Send("<p><font size =2><font size = 2>There is one above average score on the conscious learning scales which suggests that " & FName & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score on emotional intelligence provides rationality but there is a strong need to develop the other conscious scales so that more productive and useful work is achieved. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf ReflectorNorm > 50 Then
            ' Reached when ReflectorNorm is the only norm above 50.
            Send("<p><font size =2><font size = 2>There is one above average score on the conscious learning scales which suggests that " & FName & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score on conscientious achievement provides social responsibility but there is a strong need to develop the other conscious scales so that all the hard work is rationally planned, focused and reflected upon. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf PragmatistNorm > 50 Then
            Send("<p><font size =2><font size = 2>There is one above average score on the conscious learning scales which suggests that " & FName & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high score deep learning provides knowledge and the ability to reflect but there is a strong need to develop the other conscious scales so that plans are put into action in a focused and rational manner.  The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")

        ElseIf GOAlNorm > 50 Then
            ' Reached when GOAlNorm is the only norm above 50, for example 51, 50, 50 and 50.
            Send("<p><font size =2><font size = 2>There is one above average score on the conscious learning scales which suggests that " & FName & " is <strong><font color = violet>Weakly Competent</font></strong>. The relatively high scores goal oriention provides drive and focus but there is a strong need to develop the other conscious scales so that wise goals are chosen. The relatively low sensation seeking score suggests a low sense of exploration and curiousity. This provides advantages of few mistakes and risky decisions but at the same time there is a tendency to stick with what is known which will tend to limit self-development.")


        Else
            ' Reached when every norm is 50 or lower. This is the only LowSS paragraph that does
            ' not include FName.
            Send("<p><font size =2><font size = 2>With a low instinctive urge to learn from sensation seeking, and little redirection of the drive towards positive learning goals, there is little risk of inappropriate learning but also little sense of well rounded competent self-developed learning. Take notice of the self-development issues described in this report and take care not to over-interpret the results of this reporting system. In particular, note low scores on the conscious scales are changeable.")

        End If

    End Sub
    'Issues relating to Theorists
    Public Sub theorist0_29()
        ' Ng is read only inside the setg block below, where it is passed to RTFTheoristPref.
        Dim Ng As GenType
        Send("<br>")
        ' HSL is spliced into the middle of a sentence and HSU at the start of one, each used as
        ' it stands.
        Send(FName & " has a knack for intuitive and emotionally driven decision-making.  As a result, " & HSL & " tends to think that detached, independent and scientific approaches to problem solving miss the point. " & HSU & " may therefore sometimes be thought of as perceptive. " & FName & " can develop, and adapt better, by becoming less dependent on other people and wishful thinking, whilst also realizing that success and failure are often caused by one's own actions as opposed to the actions of others.")
        Send("")

        ' Initialize runs whether or not setg is True, so Ng holds its initialized value before
        ' the branch can replace it.
        Ng.Initialize()
        ' Everything after the fixed paragraph depends on setg. When setg is False, the method
        ' writes only the break and the paragraph above.
        If setg = True Then
            Ng = SetGenderStr(GNPR.PMale)
            ' The adjective band comes from GNPR.NmScore(4), not from TheoristNorm; index 4
            ' matches the last argument later passed to RTFTheoristPref. The narrowing to Short
            ' happens implicitly under Option Strict Off.
            Dim x As Short = GNPR.NmScore(4)
            ' The bands are 0–29, 30–69 and 70–100. A score outside 0–100 matches none of them,
            ' which leaves TAdj(1) to TAdj(4) holding whatever earlier code put there. A score of
            ' 45 gives "highly", "quite often", "fairly" and "quite".
            If x >= 0 And x <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf x >= 30 And x <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf x >= 70 And x <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"
                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            ' Closes a strong element and adds two line breaks, all before RTFTheoristPref is
            ' called.
            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            ' Receives GNPR, the GenType from SetGenderStr, GTn.Av and the index 4. TAdj is
            ' already filled for this score's band, so any code reading it during the call sees
            ' these words.
            modTeamRTF.RTFTheoristPref(GNPR, Ng, GTn.Av, 4)
        End If
    End Sub
    ''' <summary>
    ''' The adjective logic matches theorist0_29 line for line. Any change to the band limits or
    ''' wording must be repeated in all three theorist methods to keep their output consistent.
    ''' </summary>
    Public Sub theorist30_69()
        Dim Ng As GenType
        If TheoristNorm >= 30 Then
        End If
        If TheoristNorm > 42 Then
        End If
        If TheoristNorm > 55 Then
        End If
        Send("<br>")
        ' HsHrL and HSL are spliced into mid-sentence positions, and FName opens the first and
        ' last sentences.
        Send(FName & " tends to approach problems solving with moderate levels of detachment, scientific thought and logic in " & HsHrL & " life. Although " & HSL & " has learnt to be relatively logical and rational in decision-making, " & HSL & " is also a bit dependent on intuitive solutions, or simply is a bit reliant on colleagues. As a result, " & FName & " does not always independently question the basic issues in a scientific and logical way which would lead to a completely rational approach.")
        Send("")

        ' As in theorist0_29, Ng is initialized before setg is tested and is used only inside that
        ' block.
        Ng.Initialize()
        If setg = True Then
            Ng = SetGenderStr(GNPR.PMale)
            ' The band is chosen from GNPR.NmScore(4), independently of the TheoristNorm checks at
            ' the top of this method.
            Dim x As Short = GNPR.NmScore(4)
            ' Same mapping as in the other theorist methods. For example, 70 gives "very highly",
            ' "generally", "just above" and "very", and a value outside 0–100 leaves TAdj
            ' unchanged.
            If x >= 0 And x <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf x >= 30 And x <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf x >= 70 And x <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"
                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            ' Called only when setg is True, after TAdj is filled and the closing markup and
            ' breaks are written.
            modTeamRTF.RTFTheoristPref(GNPR, Ng, GTn.Av, 4)
        End If
    End Sub
    ''' <summary>
    ''' Declares the and adv as Object, so they stay Nothing unless a threshold below is passed.
    ''' </summary>
    Public Sub theorist70_100()
        Dim the As Object
        Dim adv As Object
        Dim Ng As GenType
        ' The three tests are not exclusive and run in rising order, so the last one passed
        ' decides the values. A TheoristNorm of 85 passes the tests at 70 and 80 but not at 90,
        ' leaving "high" and "very". Below 70, both stay Nothing.
        If TheoristNorm >= 70 Then
            the = "quite high"
            adv = "quite"
        End If
        ' Overwrites the values set at 70 when TheoristNorm is above 80.
        If TheoristNorm > 80 Then
            the = "high"
            adv = "very"
        End If
        ' Overwrites both values again when TheoristNorm is above 90, for example at 95 giving
        ' "very high" and "extremely".
        If TheoristNorm > 90 Then
            the = "very high"
            adv = "extremely"
        End If
        Send("<br>")
        ' HSU opens the second sentence and FName the first and third.
        Send(FName & " has a very independent, scientific and rational approach to problem solving. " & HSU & " tends to have learnt a logical and adaptive explanation that solve most issues in an objective way. " & FName & " is self-reliant and is able to stand apart from the crowd so as to independently question the basic logic behind a problem. This person has learnt to control impulses through emotional intelligence.")
        Send("")

        ' Ng is initialized before setg is checked, as in the other theorist methods.
        Ng.Initialize()
        If setg = True Then
            Ng = SetGenderStr(GNPR.PMale)
            ' The band comes from GNPR.NmScore(4), so it can differ from the TheoristNorm band
            ' used above for the and adv.
            Dim x As Short = GNPR.NmScore(4)
            ' A score of 15 gives "quite highly", "somewhat", "just below" and "a little". A score
            ' outside 0–100 leaves TAdj as earlier code set it.
            If x >= 0 And x <= 29 Then
                TAdj(1) = "quite highly"
                TAdj(2) = "somewhat"
                TAdj(3) = "just below"
                TAdj(4) = "a little"
            ElseIf x >= 30 And x <= 69 Then
                TAdj(1) = "highly"
                TAdj(2) = "quite often"
                TAdj(3) = "fairly"
                TAdj(4) = "quite"
            ElseIf x >= 70 And x <= 100 Then
                TAdj(1) = "very highly"
                TAdj(2) = "generally"
                TAdj(3) = "just above"
                TAdj(4) = "very"
            End If
            Send("</strong>")
            Send("<br/>")
            Send("<br/>")
            ' Receives the same arguments as in the other theorist methods, with TAdj already set
            ' for the NmScore(4) band.
            modTeamRTF.RTFTheoristPref(GNPR, Ng, GTn.Av, 4)
        End If
    End Sub
End Module

''' <summary>
''' Writes fixed HTML bullet lists for a learning report through Send, one string per call, so the
''' order of the Send calls is the order of the markup. The routines named with Blocks list
''' obstacles for a learning style or for goal setting. The routines named Low list development
''' advice, and some of them put the shared Fname value into their first bullet. Each routine opens
''' a list with "&lt;ul&gt;&lt;font size =2&gt;", sends its items, closes the list with
''' "&lt;/ul&gt;" and then sends spacer paragraphs, so a caller can run any of them one after
''' another and no list is left open. None of them returns a value.
''' </summary>
Module Module4

    ''' <summary>
    ''' Emits the seven activist obstacles in the order of the Send calls below.
    ''' </summary>
    Sub activistBlocks()
        ' Under VB.NET rules the trailing As String gives all four variables the String type.
        ' Which variable holds an item has no effect on the output, because each string is sent
        ' before its variable is overwritten.
        Dim msg, msg2, msg3, msg4 As String

        msg = "<ul><font size =2>"

        ' The list has to be opened first because every item below is sent as a separate fragment
        ' and depends on this opening fragment having already been written.
        Send(msg)

        msg2 = "<li><font size = 2> fearful of learning to do new and unfamiliar things in new ways.</li>"
        Send(msg2)
        msg2 = "<li><font size = 2> being unable to take the initiative.</li>"
        Send(msg2)
        msg2 = "<li><font size = 2> being unwilling to 'seize the moment.'</li>"
        Send(msg2)
        msg2 = "<li><font size = 2> being unwilling to do a less than perfect job.</li>"
        Send(msg2)
        msg3 = "<li><font size = 2> fearful of being the first to take action.</li>"
        Send(msg3)

        msg4 = "<li><font size = 2> fearful of leaping into the unknown.</li>"
        Send(msg4)

        msg4 = "<li><font size = 2> fearful of being judged by others.</li>"
        Send(msg4)

        ' Closing the list before the spacer paragraph stops the next section from rendering as
        ' part of this bullet list.
        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = ""
        Send(msg)
    End Sub


    ''' <summary>
    ''' Emits the activist development advice. If Fname is "Sam", the first bullet reads
    ''' "&lt;li&gt;&lt;font size = 2&gt; Sam should do something stimulating...".
    ''' </summary>
    Sub Lowactivist()
        Dim msg1, Msg2 As String

        Msg2 = "<ul><font size =2>"
        Send(Msg2)

        msg1 = "<li><font size = 2> " & Fname & " should do something stimulating, fun and impulsive. See what happens. Enjoy the pleasure, the adrenaline rush and the feeling of having done something rash.</li>"
        ' msg1 is copied into Msg2 before each Send, so Msg2 always holds the fragment that was
        ' written. The two variables share no other state.
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Start with doing something small and of little consequence to maximize confidence and to learn this new style of activity safely. Be sure to choose activities sensibly and perhaps with a mentor.</li>"
        Msg2 = msg1
        Send(Msg2)

        ' This item ends with "Here are a few possibilities:". The three items that follow are
        ' sent as sibling bullets in the same list, not as a nested list.
        msg1 = "<li><font size = 2> Take responsibility for actions and manage ensuing crises. Learn when this new way of doing things is successful and when it is not. Learn to enjoy the crisis and see how this leads to self-development. Start to understand how not engaging in new learning activities leads to little forwards progress in life. Here are a few possibilities:</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Say 'hello' to strangers and pass the time of day with them.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Engage in several different activities all at the same time.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Speak at meetings without preparation and be assertive.</li>"
        Msg2 = msg1
        Send(Msg2)

        Msg2 = "</ul>"
        Send(Msg2)

        ' Three empty paragraphs separate this advice from whatever the caller writes next.
        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

    End Sub


    ''' <summary>
    ''' Emits the six obstacles to setting goals. It uses the same open list, items, close list and
    ''' spacer sequence as activistBlocks.
    ''' </summary>
    Sub GoalBlocks()
        Dim msg, msg2, msg3, msg4 As String

        msg = "<ul><font size =2>"

        Send(msg)

        msg2 = "<li><font size = 2> being under-confident and lacking in feelings of self-worth.</li>"
        Send(msg2)
        msg2 = "<li><font size = 2> putting things off.</li>"
        Send(msg2)
        msg2 = "<li><font size = 2> being too relaxed in life.</li>"
        Send(msg2)
        msg3 = "<li><font size = 2> being fearful of success.</li>"
        Send(msg3)

        msg4 = "<li><font size = 2> not seeing the advantages of setting goals in life.</li>"
        Send(msg4)

        msg4 = "<li><font size = 2> fearful of what others will say.</li>"
        Send(msg4)

        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = ""
        Send(msg)
    End Sub

    ''' <summary>
    ''' Emits the goal-setting advice. Only the first of its four bullets uses Fname; the other
    ''' three name no one.
    ''' </summary>
    Sub LowGoal()
        Dim msg1, Msg2 As String

        Msg2 = "<ul><font size =2>"
        Send(Msg2)

        msg1 = "<li><font size = 2> " & Fname & " should read about time management, importance of setting goals and having objectives.</li>"
        Msg2 = msg1
        Send(Msg2)

        ' The typographic quotes in this literal are passed to Send unchanged, so how they display
        ' depends on the encoding of the output page.
        msg1 = "<li><font size = 2> Understand that it is through setting difficult and specific goals that ‘thinking resources’ are allocated towards achieving them. Goals should however be acceptable and achievable.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Start aiming to achieve objectives. Do not give in as success becomes close. Stay determined until success is achieved. Achieving success will develop self-worth, self-confidence and self-efficacy.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Understand that many people with low self-confidence often give up at the last moment, just before success is achieved, seemingly to justify that lack of self-confidence.</li>"
        Msg2 = msg1
        Send(Msg2)

        Msg2 = "</ul>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

    End Sub
    Sub Lowpragmatist()
        Dim msg, msg2, msg3, msg4 As String

        msg = "<ul><font size =2>"
        Send(msg)

        msg2 = "<li><font size = 2> " & Fname & " could team up with someone who is known for finishing tasks and could use this person as a role model.</li>"
        Send(msg2)

        msg3 = "<li><font size = 2> Ensure that all tasks initiated are followed through and completed. Don't start a new task until the old one is finished.</li>"
        Send(msg3)

        msg4 = "<li><font size = 2> Ignore criticism of others who might object to the implementation of the plan.</li>"
        Send(msg4)

        msg2 = "<li><font size = 2> Find a simple practical activity to do, for example, make all the arrangements to go on a holiday, do some redecoration, or write a short story.</li>"
        Send(msg2)

        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)
    End Sub

    ''' <summary>
    ''' Emits four reflector advice bullets. None of them uses Fname, so the same fragments are sent
    ''' on every call.
    ''' </summary>
    Sub Lowreflector()
        Dim msg1, Msg2 As String

        Msg2 = "<ul><font size =2>"
        Send(Msg2)

        msg1 = "<li><font size = 2> Stop and think before you act. Think the plan through. Take all the factors into account. Develop responsibility and wise strategies for dealing with problems.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Think about how a solution might have been improved upon. Identify and dwell on the errors that were made and think how things could have been done better.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Do a piece of work and get colleagues to review it. Think deeply about their comments and then rewrite it. The comments might or might not have been useful, but the exercise will still have been useful.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Be on time for appointments and meet deadlines. Learn to plan ahead to avoid last minute crises that could have reasonably been foreseen.</li>"
        Msg2 = msg1
        Send(Msg2)

        Msg2 = "</ul>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)
    End Sub

    ''' <summary>
    ''' Emits eight theorist advice bullets. Like Lowreflector it reads no shared value, so the
    ''' sequence of fragments is fixed.
    ''' </summary>
    Sub Lowtheorist()
        Dim msg1, Msg2 As String

        Msg2 = "<ul><font size =2>"
        Send(Msg2)

        msg1 = "<li><font size = 2> Do something independently or autonomously.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Ignore the urge to rely on luck, intuition or non-scientific approaches.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Learn to look for scientific evidence in favour of an action. Search for rationality. </li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Try puzzles that involve logic. Put effort into solving the puzzles in a logical way.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Each day, spend time trying to understand why colleagues do things and what their rationale is.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Reject self-deceptions and plausible but incorrect explanations. Be honest about causes and effects of what happens.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> Stop relying on others.</li>"
        Msg2 = msg1
        Send(Msg2)

        msg1 = "<li><font size = 2> See how to take control of the situation in a positive way.</li>"
        Msg2 = msg1
        Send(Msg2)

        Msg2 = "</ul>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)

        Msg2 = "<p></p>"
        Send(Msg2)
    End Sub


    Sub pragmatistBlocks()
        Dim msg As String

        msg = "<ul><font size =2>"

        Send(msg)

        msg = "<li><font size = 2> Failing to focus more on expedience and functionality than understanding.</li>"
        Send(msg)

        msg = "<li><font size = 2> Failure to focus more on the solution to practical problems as opposed to seeing complexities when they do not exist.</li>"
        Send(msg)

        msg = "<li><font size = 2> Not maintaining focus on the current problem as opposed to losing focus, being distracted and going off at a tangent.</li>"
        Send(msg)

        msg = "<li><font size = 2> Not looking for success as opposed to being very thorough.</li>"
        Send(msg)

        msg = "<li><font size = 2> Not solving the problems as opposed to seeking to understand them.</li>"
        Send(msg)

        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)
    End Sub

    Sub reflectorBlocks()
        Dim msg As String

        msg = "<ul><font size =2>"

        Send(msg)

        msg = "<li><font size = 2> Feeling too stressed and rushed to solve the problem.</li>"
        Send(msg)

        msg = "<li><font size = 2> Having too many tasks to do in too short a time.</li>"
        Send(msg)

        msg = "<li><font size = 2> Having difficulty in being able to focus on the main issue.</li>"
        Send(msg)

        msg = "<li><font size = 2> Mixing with irresponsible people.</li>"
        Send(msg)

        msg = "<li><font size = 2> Being frustrated by people are not reliable.</li>"
        Send(msg)

        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)
    End Sub

    ''' <summary>
    ''' Emits the four theorist obstacles, the shortest of the Blocks lists in this module.
    ''' </summary>
    Sub theoristBlocks()
        Dim msg As String

        msg = "<ul><font size =2>"

        Send(msg)

        msg = "<li><font size = 2> Being dependent on others.</li>"
        Send(msg)

        msg = "<li><font size = 2> Not following a scientific approach.</li>"
        Send(msg)

        msg = "<li><font size = 2> Having a liking for chance, astrology or similar.</li>"
        Send(msg)

        msg = "<li><font size = 2> Having a dislike of rationality.</li>"
        Send(msg)

        msg = "</ul>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)

        msg = "<p></p>"
        Send(msg)
    End Sub

End Module

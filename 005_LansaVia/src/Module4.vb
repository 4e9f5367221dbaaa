''' <summary>
''' Writes HTML bullet lists for a learning-preference report and fills a numbered table of scale
''' labels. Each Blocks sub sends a list of obstacle phrases. Each Low sub sends a list of suggested
''' activities, and some put Fname into the first item. Every list sub sends &lt;ul&gt;, then one
''' &lt;li&gt; fragment per Send call, then &lt;/ul&gt;, then spacer paragraphs, so the order of the
''' Send calls is the order of the items. Apart from reading Fname and writing loadingscale, the
''' subs use only local variables, so they can run in any order.
''' </summary>
Module Module4


    ''' <summary>
    ''' Sends seven obstacle items. The list is closed with &lt;/ul&gt; before the spacer paragraph,
    ''' so the spacer sits outside the list. Like GoalBlocks, it ends with one empty paragraph and
    ''' then an empty fragment. The Low subs end with three empty paragraphs instead.
    ''' </summary>
    Sub activistBlocks()



        ' In VB.NET every name in a Dim list takes the trailing As String, so all eight locals are
        ' Strings. Each value is sent as soon as it is assigned, so reusing one variable for
        ' several items does not change the output.
        Dim ttReport, pragst2, refst1, theost1, actst1, rst1, pst1, tst1 As String
        ' The opening tag has to reach Send before any <li> fragment, because the list is built
        ' from fragments sent in order.
        ttReport = "<ul>"
        Call Send(ttReport)
        actst1 = "<li><font size =2> fearful of learning to do new and unfamiliar things in new ways.</li>"
        Call Send(actst1)
        actst1 = "<li><font size =2> being unable to take the initiative.</li>"
        Call Send(actst1)

        actst1 = "<li><font size =2> being unwilling to 'seize the moment.'</li>"
        Call Send(actst1)
        actst1 = "<li><font size =2> being unwilling to do a less than perfect job.</li>"
        Call Send(actst1)
        ' Items five to seven go through other variables, but each is sent right after it is set,
        ' so the output is still one seven-item list.
        pragst2 = "<li><font size =2> fearful of being the first to take action.</li>"
        Call Send(pragst2)
        refst1 = "<li><font size =2> fearful of leaping into the unknown.</li>"
        Call Send(refst1)
        theost1 = "<li><font size =2> fearful of being judged by others.</li>"
        Call Send(theost1)
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = ""
        Call Send(ttReport)

    End Sub
    ''' <summary>
    ''' Sends six suggestion items. Each text is copied into ttReport before it is sent, so ttReport
    ''' always holds the last fragment sent. Only the first item depends on Fname. If Fname is
    ''' Nothing, &amp; treats it as an empty string and the item reads ' should do something...'.
    ''' </summary>
    Sub Lowactivist()

        Dim myT, ttReport, pragst5, refst5, theost5, actst5, rst5, pst5, tst5 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        ' With Fname = "Learner" the fragment becomes '<li><font size =2> Learner should do
        ' something stimulating, fun and impulsive. ...</li>'.
        actst5 = "<li><font size =2> " & Fname & " should do something stimulating, fun and impulsive. See what happens. Enjoy the pleasure, the adrenaline rush and the feeling of having done something rash.</li>"
        ttReport = actst5
        Call Send(ttReport)
        actst5 = "<li><font size =2> Start with doing something small and of little consequence to maximize confidence and to learn this new style of activity safely. Be sure to choose activities sensibly and perhaps with a mentor.</li>"
        ttReport = actst5
        Call Send(ttReport)
        ' This item ends with 'Here are a few possibilities:', so the next three items must stay
        ' directly after it to read as its examples.
        actst5 = "<li><font size =2> Take responsibility for actions and manage ensuing crises. Learn when this new way of doing things is successful and when it is not. Learn to enjoy the crisis and see how this leads to self-development. Start to understand how not engaging in new learning activities leads to little forwards progress in life. Here are a few possibilities:</li>"
        ttReport = actst5
        Call Send(ttReport)
        actst5 = "<li><font size =2> Say 'hello' to strangers and pass the time of day with them.</li>"
        ttReport = actst5
        Call Send(ttReport)
        actst5 = "<li><font size =2> Engage in several different activities all at the same time.</li>"
        ttReport = actst5
        Call Send(ttReport)
        actst5 = "<li><font size =2> Speak at meetings without preparation and be assertive.</li>"
        ttReport = actst5
        Call Send(ttReport)
        ' Closing the list and then sending three empty paragraphs is the same tail that the other
        ' Low subs use.
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)

    End Sub
    ''' <summary>
    ''' Sends six obstacle items and ends the same way as activistBlocks: one empty paragraph, then
    ''' an empty fragment.
    ''' </summary>
    Sub GoalBlocks()

        Dim ttReport, pragst3, refst2, theost2, goalst1, rst2, pst2, tst2 As String
        ttReport = "<ul>"
        Call Send(ttReport)
        goalst1 = "<li><font size =2> being under-confident and lacking in feelings of self-worth.</li>"
        Call Send(goalst1)
        goalst1 = "<li><font size =2> putting things off.</li>"
        Call Send(goalst1)
        goalst1 = "<li><font size =2> being too relaxed in life.</li>"
        Call Send(goalst1)
        ' The variable changes from goalst1 to refst2, theost2 and pst2, but each value is sent
        ' immediately, so the items keep their order.
        refst2 = "<li><font size =2> being fearful of success.</li>"
        Call Send(refst2)
        theost2 = "<li><font size =2> not seeing the advantages of setting goals in life.</li>"
        Call Send(theost2)
        pst2 = "<li><font size =2> fearful of what others will say.</li>"
        Call Send(pst2)
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = ""
        Call Send(ttReport)

    End Sub
    ''' <summary>
    ''' Sends four suggestion items. Only the first splices in Fname, so every other line of the
    ''' output is fixed text.
    ''' </summary>
    Sub LowGoal()

        Dim myT, ttReport, pragst5, refst5, theost5, goalst5, rst5, pst5, tst5 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        ' Fname is concatenated without checks. With Fname = "Learner" the item begins 'Learner
        ' should read about time management'.
        goalst5 = "<li><font size =2> " & Fname & " should read about time management, importance of setting goals and having objectives.</li>"
        ttReport = goalst5
        Call Send(ttReport)
        goalst5 = "<li><font size =2> Understand that it is through setting difficult and specific goals that ‘thinking resources’ are allocated towards achieving them. Goals should however be acceptable and achievable.</li>"
        ttReport = goalst5
        Call Send(ttReport)

        goalst5 = "<li><font size =2> Start aiming to achieve objectives. Do not give in as success becomes close. Stay determined until success is achieved. Achieving success will develop self-worth, self-confidence and self-efficacy.</li>"
        ttReport = goalst5


        Call Send(ttReport)
        ' This item comments on the 'do not give in' advice in the item before it, so the two
        ' should stay next to each other.
        goalst5 = "<li><font size =2> Understand that many people with low self-confidence often give up at the last moment, just before success is achieved, seemingly to justify that lack of self-confidence.</li>"
        ttReport = goalst5


        Call Send(ttReport)

        ' The list is closed only after all four items are sent. Inserting an item after this line
        ' would place it outside the <ul>.
        ttReport = "</ul>"

        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)

    End Sub
    ''' <summary>
    ''' Sends four suggestion items. Fname appears only in the first; the other three are the same
    ''' for every reader.
    ''' </summary>
    Sub Lowpragmatist()

        Dim myT, ttReport, pragst5, refst5, theost5, goalst5, rst5, pst5, tst5 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        ' With Fname = "Learner" this reads 'Learner could team up with someone who is known for
        ' finishing tasks...'.
        pragst5 = "<li><font size =2> " & Fname & " could team up with someone who is known for finishing tasks and could use this person as a role model.</li>"
        ttReport = pragst5
        Call Send(ttReport)
        pragst5 = "<li><font size =2> Ensure that all tasks initiated are followed through and completed. Don't start a new task until the old one is finished.</li>"
        ttReport = pragst5
        Call Send(ttReport)
        pragst5 = "<li><font size =2> Ignore criticism of others who might object to the implementation of the plan.</li>"
        ttReport = pragst5
        Call Send(ttReport)
        pragst5 = "<li><font size =2> Find a simple practical activity to do, for example, make all the arrangements to go on a holiday, do some redecoration, or write a short story.</li>"
        ttReport = pragst5
        Call Send(ttReport)
        ' Same closing sequence as the other Low subs: </ul> and then three empty paragraphs.
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
    End Sub

    ''' <summary>
    ''' Sends four suggestion items with no spliced values, so its output never depends on Fname.
    ''' </summary>
    Sub Lowreflector()

        Dim myT, ttReport, pragst4, refst4, theost4, actst4, rst4, pst4, tst4 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        refst4 = "<li><font size =2> Stop and think before you act. Think the plan through. Take all the factors into account. Develop responsibility and wise strategies for dealing with problems.</li>"
        ttReport = refst4
        Call Send(ttReport)
        refst4 = "<li><font size =2> Think about how a solution might have been improved upon. Identify and dwell on the errors that were made and think how things could have been done better.</li>"
        ttReport = refst4
        Call Send(ttReport)
        refst4 = "<li><font size =2> Do a piece of work and get colleagues to review it. Think deeply about their comments and then rewrite it. The comments might or might not have been useful, but the exercise will still have been useful.</li>"
        ttReport = refst4
        Call Send(ttReport)
        refst4 = "<li><font size =2> Be on time for appointments and meet deadlines. Learn to plan ahead to avoid last minute crises that could have reasonably been foreseen.</li>"
        ttReport = refst4
        Call Send(ttReport)

        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
    End Sub
    ''' <summary>
    ''' Sends the longest suggestion list here: eight fixed items, none of which uses Fname. The
    ''' ending matches the other Low subs.
    ''' </summary>
    Sub Lowtheorist()

        Dim myT, ttReport, pragst4, refst4, theost4, actst4, rst4, theost5, pst4, tst4 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        theost4 = "<li><font size =2> Do something independently or autonomously.</li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> Ignore the urge to rely on luck, intuition or non-scientific approaches.</li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> Learn to look for scientific evidence in favour of an action. Search for rationality. </li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> Try puzzles that involve logic. Put effort into solving the puzzles in a logical way.</li>"
        ttReport = theost4
        Call Send(ttReport)

        ' The last four items go through the same theost4 variable. Each is sent before the next
        ' assignment overwrites it.
        theost4 = "<li><font size =2> Each day, spend time trying to understand why colleagues do things and what their rationale is.</li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> Reject self-deceptions and plausible but incorrect explanations. Be honest about causes and effects of what happens.</li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> Stop relying on others.</li>"
        ttReport = theost4
        Call Send(ttReport)
        theost4 = "<li><font size =2> See how to take control of the situation in a positive way.</li>"
        ttReport = theost4
        Call Send(ttReport)

        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
    End Sub
    ''' <summary>
    ''' Sends five obstacle items and then three spacer paragraphs. Unlike activistBlocks and
    ''' GoalBlocks, it sends no trailing empty fragment.
    ''' </summary>
    Sub pragmatistBlocks()

        Dim ttReport, pragst1, tst0 As String
        ttReport = "<ul>"
        Call Send(ttReport)
        pragst1 = "<li><font size =2> Failing to focus more on expedience and functionality than understanding.</li>"
        Call Send(pragst1)
        pragst1 = "<li><font size =2> Failure to focus more on the solution to practical problems as opposed to seeing complexities when they do not exist.</li>"
        Call Send(pragst1)
        pragst1 = "<li><font size =2> Not maintaining focus on the current problem as opposed to losing focus, being distracted and going off at a tangent.</li>"
        Call Send(pragst1)
        pragst1 = "<li><font size =2> Not looking for success as opposed to being very thorough.</li>"
        Call Send(pragst1)
        ' The fifth item uses tst0 instead of pragst1. The output is the same, because each value
        ' is sent right after it is assigned.
        tst0 = "<li><font size =2> Not solving the problems as opposed to seeking to understand them.</li>"
        Call Send(tst0)

        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
    End Sub

    ''' <summary>
    ''' Sends five obstacle items through one reused variable and then three spacer paragraphs. No
    ''' value is spliced in.
    ''' </summary>
    Sub reflectorBlocks()

        Dim ttReport, refst5 As String
        ttReport = "<ul>"
        Call Send(ttReport)
        refst5 = "<li><font size =2> Feeling too stressed and rushed to solve the problem.</li>"
        Call Send(refst5)
        refst5 = "<li><font size =2> Having too many tasks to do in too short a time.</li>"
        Call Send(refst5)
        refst5 = "<li><font size =2> Having difficulty in being able to focus on the main issue.</li>"
        Call Send(refst5)
        refst5 = "<li><font size =2> Mixing with irresponsible people.</li>"
        Call Send(refst5)
        refst5 = "<li><font size =2> Being frustrated by people are not reliable.</li>"
        Call Send(refst5)
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
    End Sub

    ''' <summary>
    ''' Sends four obstacle items and then three spacer paragraphs. All of the text is fixed.
    ''' </summary>
    Sub theoristBlocks()

        Dim ttReport, theost6 As String

        ttReport = "<ul>"
        Call Send(ttReport)
        theost6 = "<li><font size =2> Being dependent on others.</li>"
        Call Send(theost6)
        theost6 = "<li><font size =2> Not following a scientific approach.</li>"
        Call Send(theost6)
        theost6 = "<li><font size =2> Having a liking for chance, astrology or similar.</li>"
        Call Send(theost6)
        theost6 = "<li><font size =2> Having a dislike of rationality.</li>"
        Call Send(theost6)
        ttReport = "</ul>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"
        Call Send(ttReport)
        ttReport = "<p><font size =2></p>"

        Call Send(ttReport)
    End Sub

    ''' <summary>
    ''' Fills loadingscale(1..75) with strings of the form "label,digit". The labels repeat in a
    ''' fixed cycle of five: Initiator, Goal, Reasoner, Implementer, Analyst. For index i, position
    ''' (i - 1) Mod 5 picks the label. For example, index 38 gives 37 Mod 5 = 2, which is Reasoner,
    ''' as set below. Fifteen full cycles fill all 75 entries.
    ''' </summary>
    Sub SetLoadingScales()

        ' Only indices 1 to 75 are written. Index 0, if the array has one, is left as it was. The
        ' array needs an upper bound of at least 75, or the write to index 75 throws
        ' IndexOutOfRangeException.
        loadingscale(1) = "Initiator,0"
        loadingscale(2) = "Goal,0"
        ' Reasoner rows are the only ones with 1 after the comma. That gives 15 such entries, at
        ' indices 3, 8, ..., 73, which are the ones where i Mod 5 = 3.
        loadingscale(3) = "Reasoner,1"
        loadingscale(4) = "Implementer,0"
        loadingscale(5) = "Analyst,0"
        loadingscale(6) = "Initiator,0"
        loadingscale(7) = "Goal,0"
        loadingscale(8) = "Reasoner,1"
        loadingscale(9) = "Implementer,0"
        loadingscale(10) = "Analyst,0"
        loadingscale(11) = "Initiator,0"
        loadingscale(12) = "Goal,0"
        loadingscale(13) = "Reasoner,1"
        loadingscale(14) = "Implementer,0"
        loadingscale(15) = "Analyst,0"
        loadingscale(16) = "Initiator,0"
        loadingscale(17) = "Goal,0"
        loadingscale(18) = "Reasoner,1"
        loadingscale(19) = "Implementer,0"
        loadingscale(20) = "Analyst,0"
        loadingscale(21) = "Initiator,0"
        loadingscale(22) = "Goal,0"
        loadingscale(23) = "Reasoner,1"
        loadingscale(24) = "Implementer,0"
        loadingscale(25) = "Analyst,0"
        loadingscale(26) = "Initiator,0"
        loadingscale(27) = "Goal,0"
        loadingscale(28) = "Reasoner,1"
        loadingscale(29) = "Implementer,0"
        loadingscale(30) = "Analyst,0"
        loadingscale(31) = "Initiator,0"
        loadingscale(32) = "Goal,0"
        loadingscale(33) = "Reasoner,1"
        loadingscale(34) = "Implementer,0"
        loadingscale(35) = "Analyst,0"
        loadingscale(36) = "Initiator,0"
        loadingscale(37) = "Goal,0"
        loadingscale(38) = "Reasoner,1"
        loadingscale(39) = "Implementer,0"
        loadingscale(40) = "Analyst,0"
        loadingscale(41) = "Initiator,0"
        loadingscale(42) = "Goal,0"
        loadingscale(43) = "Reasoner,1"
        loadingscale(44) = "Implementer,0"
        loadingscale(45) = "Analyst,0"
        loadingscale(46) = "Initiator,0"
        loadingscale(47) = "Goal,0"
        loadingscale(48) = "Reasoner,1"
        loadingscale(49) = "Implementer,0"
        loadingscale(50) = "Analyst,0"
        loadingscale(51) = "Initiator,0"
        loadingscale(52) = "Goal,0"
        loadingscale(53) = "Reasoner,1"
        loadingscale(54) = "Implementer,0"
        loadingscale(55) = "Analyst,0"
        loadingscale(56) = "Initiator,0"
        loadingscale(57) = "Goal,0"
        loadingscale(58) = "Reasoner,1"
        loadingscale(59) = "Implementer,0"
        loadingscale(60) = "Analyst,0"
        loadingscale(61) = "Initiator,0"
        loadingscale(62) = "Goal,0"
        loadingscale(63) = "Reasoner,1"
        loadingscale(64) = "Implementer,0"
        loadingscale(65) = "Analyst,0"
        loadingscale(66) = "Initiator,0"
        loadingscale(67) = "Goal,0"
        loadingscale(68) = "Reasoner,1"
        loadingscale(69) = "Implementer,0"
        loadingscale(70) = "Analyst,0"
        loadingscale(71) = "Initiator,0"
        loadingscale(72) = "Goal,0"
        loadingscale(73) = "Reasoner,1"
        loadingscale(74) = "Implementer,0"
        ' Index 75 ends the fifteenth cycle with Analyst. A further cycle would need indices 76 to
        ' 80 and a larger array.
        loadingscale(75) = "Analyst,0"
    End Sub
End Module

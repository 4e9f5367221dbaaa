' Loads the fixed data for a 75-item questionnaire answered True or False into module-level state
' shared by every procedure of DALDARELMain, and picks a set of pronoun strings from the value of
' Sex. SetLoadingScales, SetComments and SetSectionQuestions only assign constants. They can run
' in any order, and a second call rewrites the same values. SetSex reads Sex, so it must run after
' Sex is assigned and again whenever Sex changes. One numbering scheme ties everything together:
' an item number n from 1 to 75 indexes loadingscale, comment and Reason directly, and n Mod 5
' decides which of the five section arrays lists n. With Option Explicit On, each name assigned
' here must be declared at module scope, and each array must already be sized to hold its highest
' index before these procedures run.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module DALDARELMain
    ''' <summary>
    ''' Writes six pronoun strings into module-level fields, based only on the field Sex, and reads
    ''' no other state. The fields keep their values until the next call, so a later change to Sex
    ''' has no effect on them until SetSex runs again.
    ''' </summary>
    Public Sub SetSex()
        ' UCase makes the test case-insensitive, so "M" and "m" take the first branch. Every other
        ' value, such as "F" or "M" with a leading space, falls to the Else branch. Feminine words
        ' are therefore the default for any unmatched value, rather than an error.
        If UCase(Sex) = "M" Then
            ' Masculine set, one word per field: capitalised subject, lowercase subject, object,
            ' lowercase possessive, capitalised possessive and reflexive. The Else branch fills
            ' the same six fields, so no field keeps a word from an earlier call.
            HSU = "He"
            HSL = "he"
            HHL = "him"
            HsHrL = "his"
            ' HsHrU differs from HsHrL only in its first letter, just as HSU differs from HSL. In
            ' both branches the capitalised and lowercase fields must be kept in step when a word
            ' is changed.
            HsHrU = "His"
            HHS = "himself"
        Else
            ' Feminine set. HHL and HsHrL both receive "her", so in this branch swapping one field
            ' for the other gives the same text. In the masculine branch the two fields give
            ' different words ("him" and "his").
            HSU = "She"
            HSL = "she"
            HHL = "her"
            ' HsHrU is assigned before HsHrL here and after it in the other branch. The order
            ' makes no difference because the two assignments are independent.
            HsHrU = "Her"
            HsHrL = "her"
            HHS = "herself"
        End If
    End Sub

    ''' <summary>
    ''' Fills loadingscale(1) through loadingscale(75) with one "label,digit" string per item. The
    ''' five labels repeat in a fixed cycle fifteen times, so the label of item n follows from n Mod
    ''' 5 alone. Index 0 is never written. Each string holds both the label and a 0 or 1, so a
    ''' reader of loadingscale has to split it at the comma to get either part, and no label may
    ''' contain a comma.
    ''' </summary>
    Public Sub SetLoadingScales()
        ' Items with n Mod 5 = 1 get "Initiator". These are exactly the numbers that
        ' SetSectionQuestions puts into activistQuestion, such as 1, 6 and 71.
        loadingscale(1) = "Initiator,0"
        ' Items with n Mod 5 = 2 get "Goal", and the same numbers fill GoalQuestion.
        loadingscale(2) = "Goal,0"
        ' Only the "Reasoner" entries carry 1; the other four labels carry 0 in all fifteen
        ' cycles. The same numbers 3, 8 and so on up to 73 fill theoristQuestion. Their comment
        ' texts in SetComments speak of a 'True' answer (a 'Yes' answer for item 8), while the
        ' other items whose comment text names an answer speak of 'False'.
        loadingscale(3) = "Reasoner,1"
        loadingscale(4) = "Implementer,0"
        ' Multiples of five get "Analyst" and make up reflectorQuestion, so n Mod 5 = 0 belongs to
        ' this label rather than to a sixth one.
        loadingscale(5) = "Analyst,0"
        ' Second cycle: items 6 to 10 repeat the labels and digits of items 1 to 5. Every later
        ' block of five does the same, up to items 71 to 75.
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
        ' Worked case: 38 Mod 5 = 3, so item 38 is "Reasoner,1". Correspondingly,
        ' theoristQuestion(8) is 38, because 5 × 8 − 2 = 38.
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
        ' Item 75 ends the fifteenth cycle. If loadingscale has an upper bound below 75, an
        ' IndexOutOfRangeException is raised on this line or an earlier one, and the entries
        ' before that point stay written.
        loadingscale(75) = "Analyst,0"
    End Sub

    ''' <summary>
    ''' Stores two texts for each item from 1 to 75. comment(n) always holds the text that opens
    ''' with "Reason:", and Reason(n) always holds the text that opens with "Development:", whatever
    ''' the array names suggest. Both arrays use the same index as loadingscale and the section
    ''' arrays, so an item's label, texts and section line up by number. The texts are plain
    ''' constants: nothing here formats them, inserts pronouns or looks at an answer, and index 0 is
    ''' never written.
    ''' </summary>
    Public Sub SetComments()
        ' Item 1 is the first activistQuestion entry. Its text puts typographic single quotes
        ' around False, while items such as 3 and 8 use straight quotes, so any search or replace
        ' on the quote character has to allow for both forms.
        comment(1) = "Reason: A ‘False’ answer indicates passion may be lacking for furthering  knowledge."
        ' Each Reason entry pairs with the comment entry of the same index. An edit that renumbers
        ' one array must renumber the other the same way, or the texts of neighbouring items fall
        ' out of step.
        Reason(1) = "Development: Acquiring new knowledge in areas of expertise is very valuable.  Try to view development as an investment."
        comment(2) = "Reason: A ‘False’ answer indicates that you like to avoid tricky situations that can lead to self-development."
        Reason(2) = "Development: Try to view challenges as opportunities to learn rather than focussing on the potential to flounder.  Focus on the outcome.  Consider the benefits of overcoming new challenges that will extend current skills."
        ' Item 3 opens the theoristQuestion set. Its text describes a 'True' answer, matching the
        ' "Reasoner,1" entry in loadingscale, and items 13, 18, 23 and so on up to 73 follow the
        ' same pattern.
        comment(3) = "Reason: A 'True' answer indicates a focus on the present and a lack of interest in abstract issues. It is possible to feel emotionally in control to the extent that the problems of the future do seem worthwhile to consider."
        Reason(3) = "Development: Learning about many things which are not easy to control is useful.  Thinking beyond what is tangible can provide new learning opportunities. Development of imaginative problem-solving skills leads to greater emotional control."
        comment(4) = "Reason: A ‘False’ answer indicates a focus on practical success orientation, but insufficient love of learning concerning the deeper issues."
        Reason(4) = "Development: Most projects generally benefit from deep learning of issues. Try to conceptualize and understand the question at different levels, as opposed to focussing on the solution."
        comment(5) = "Reason: A ‘False’ answer suggests need for development of autonomy, rationality and responsibility."
        Reason(5) = "Development: Try to learn to be more scientific in self-evaluation so that  strengths as well as weaknesses are considered. This objectivity will help build confidence in self as well."
        comment(6) = "Reason: A ‘False’ answer indicates a desire for safety and a lack of innovation and imagination which is beneficial to creative learning."
        Reason(6) = "Development: Don’t be afraid to think outside the square.  Learning and progress evolves when new ideas are formulated."
        comment(7) = "Reason: A ‘False’ answer indicates a lack of desire to set higher goals that will lead to improved performance."
        Reason(7) = "Development: See skills and performance as something that can always be improved upon.  As people become better in seeing performance as changeable and something that can be developed, so more resources are allocated to achieving these goals."
        ' Item 8 is the only theoristQuestion item whose text names a 'Yes' answer instead of
        ' 'True'.
        comment(8) = "Reason: A 'Yes' answer indicates being dismissive of issues that appear to be outside of one’s immediate personal control."
        Reason(8) = "Development: Try to be more open to knowledge, try focussing on solutions to abstract problems. This will lead to a greater sense of emotional control."
        comment(9) = "Reason: A ‘False’ answer suggests a practical focus which, while initially beneficial, does not allow you to learn through deep reflection."
        Reason(9) = "Development: Allow yourself time to reflect on past experiences and dreams for the future.  At the same time remember that dreams must become goals to promote practical success in pursuits."
        comment(10) = "Reason: A ‘False’ answer suggests avoidance of a planned approach that suggests conscientiousness could be developed. It takes a responsible person to carefully consider advantages and disadvantages."
        Reason(10) = "Development: Try to understand the issues associated with problems. There are lots of ways to help you to consider alternatives. One way to do this is by SWOT analysis in which issues are divided up into Strengths, Weaknesses, Opportunities and Threats."
        comment(11) = "Reason: A ‘False’ answer indicates that little pleasure is gained from new learning opportunities. This may result in a commitment to projects that stop the pursuit of new and exciting learning opportunities."
        Reason(11) = "Development: Try to focus on the excitement of undertaking new projects while the opportunity exists.  You may need to be selective in your choice of projects to ensure positive outcomes."
        comment(12) = "Reason: A ‘False’ answer indicates communication of thoughts and knowledge with others needs development.  Clear communication is a good indicator of conceptualization which is required to identify objectives that need to be achieved."
        Reason(12) = "Development: Try to focus on the relevant and the order in which  information is presented. Study other people and see how they communicate. Do public talking as a way of developing communication flow."
        comment(13) = "Reason: A ‘True’ answer indicates a real-world view that is engulfed by a sense of powerlessness. This lack of emotional control will make learning difficult since there will be a tendency to avoid learning opportunities."
        Reason(13) = "Development: Try to see yourself as a 'ship commander'.  While it is important to take into account the thoughts and feelings of others, ultimately people must take charge of their own lives.  This is achieved through emotional control which in itself comes from learning to be more independent, objective, scientific and rational."
        comment(14) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(14) = "Development:  Try to learn more about people by thinking about why people do the things that they do. There are lots of books and resources on this topic."
        comment(15) = "Reason: A ‘False’ answer suggests an impulsive urge to overlook the processes which are required to make thorough evaluations."
        Reason(15) = "Development: Try to act more patiently and responsibly to ensure that  goals are met.  Focus on formation of an appropriate plan."
        comment(16) = "Reason: A ‘False’ answer indicates insufficient pleasure associated with extending learning to new domains."
        Reason(16) = "Development: Try to engage in activities that are unfamiliar.  Remember that exploring beyond your comfort zone can lead to exciting opportunities. Doing new things is interesting and pleasurable once initial fears are overcome."
        comment(17) = "Reason: A ‘False’ answer indicates self-confidence and skills associated with being in a fast-paced environment."
        Reason(17) = "Development:  Try to develop self confidence. This will lead to more allocation of resources to the problem with the result that it is possible to keep up with what is happening.  Stay focused on the end goal and don’t worry if minor details of the process are missed along the way."
        comment(18) = "Reason: A 'True' answer indicates a lack of control and logic in understanding the world."
        Reason(18) = "Development: Learn to be more scientific, detached and emotionally intelligent in the way you approach the world. Rules are easier to understand if the logic behind them is learnt."
        comment(19) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(19) = "Development: Try to pause more often whilst attempting to reach a conclusion. Self-reflection will show new opportunities and solutions which are more useful than those which are immediately seized upon."
        comment(20) = "Reason: A ‘False’ answer indicates a lack of patience, planning and responsibility. Ultimately, ‘delay of gratification’ leads to achievement."
        Reason(20) = "Development: Try to focus on developing a plan that will get you to your end goal."
        comment(21) = "Reason: A ‘False’ answer indicates a lack of focus on enjoying the ‘here and now’ which is ultimately where we will have our learning opportunities."
        Reason(21) = "Development:  Try to focus on enjoying the present since it is a known entity and this is where the basis of learning originates. Enjoy it!"
        ' Item 22, a GoalQuestion entry, is one of three items (with 37 and 42) whose comment text
        ' names neither 'True' nor 'False'.
        comment(22) = "Reason: The first to speak sets the agenda and the goals of the meeting. Being the first to speak does not necessarily mean that it is unplanned."
        Reason(22) = "Development:  Plan beforehand and be the first. Being the first will encourage goal development."
        comment(23) = "Reason: A ‘True’ answer suggests externalization of failure as opposed to internalization. This implies learning to avoid issues as opposed to the emotionally intelligent method which is learning to deal with issues."
        Reason(23) = "Development: Develop a scientific and logical understanding of the problem so that it can be better solved next time."
        comment(24) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(24) = "Development: Try to focus more on abstract problems as this will tend to lead to greater and more varied learning while undertaking a project. It is important to consider solutions with no practical value since they will often be useful in different contexts in the future."
        comment(25) = "Reason: A ‘False’ answer shows a careless approach to decision making. It seems unlikely that significant learning has been achieved without the insight learning that comes from careful thought."
        Reason(25) = "Development: Try to understand that you can use past experiences or seemingly irrelevant information to carefully develop plans and learning opportunities. Think back to what actions have resulted in past successes and use this information to form plans for the future. Think through the results of actions to see end consequences."
        comment(26) = "Reason: A ‘False’ answer indicates a lack of motivation to further learning. Without seeking sensations and experiences, learning opportunities will be lost."
        Reason(26) = "Development: Try to view new experiences as an opportunity for growth.  It is important to further knowledge and to not remain stagnant."
        comment(27) = "Reason: A ‘False’ answer indicates an insufficient drive to reach end goals.  While steps in the process are important, this response indicates a lack of focus on goal achievement."
        Reason(27) = "Development: Try to focus on reaching the end goal.  Remember that a good result does not always require perfection at every point in the process."
        comment(28) = "Reason: A ‘True’ answer indicates an avoidant learning style in which things are left to chance instead of developing a logical and detached perspective."
        Reason(28) = "Development: Avoiding control is not an adaptive learning style as the long-term consequences are rarely positive. Start trying to achieve control by internalizing success and developing a reasoned perspective on life."
        comment(29) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(29) = "Development: Try reflecting about your life experiences and knowledge in various different ways (such as by poetry) so that greater insight learning takes place."
        comment(30) = "Reason: A ‘False’ answer shows a careless approach, and one which does not integrate information to develop the most logical agenda. Careful, responsible and conscientious planning will get to the solution faster."
        Reason(30) = "Development:  Try to understand the benefit of using information that you have at your disposal.  Combine what you know about the routes and timetables to result in a more successful trip. At the same time however understand that spontaneity can also create learning experiences even if it does lack conscientiousness."
        comment(31) = "Reason: A ‘False’ answer indicates that you seem not to be inquisitive about applying your knowledge and skills to a variety of contexts."
        Reason(31) = "Development: Try to see the similarities that exist between tasks and mechanisms with which you are not familiar, and those that you know a lot about.  This should extend your skill set and allow you to pursue a wider variety of learning opportunities which have a practical application."
        comment(32) = "Reason: A ‘False’ answer indicates a focus on generating perfect plans, rather than achieving goals."
        Reason(32) = "Development: Remember that, while it is important to reach a quality solution, this rarely happens without weighing up the pros and cons of possible alternatives and then moving on to a solution.  Be willing to brainstorm with your colleagues and reach a solution more quickly.  Try not to inhibit your suggestions through fear of rejection"
        comment(33) = "Reason: A ‘True’ answer suggests avoidance of logic and reason. The past is seen as trapping you and more important than the present or the future.  This suggests lack of a scientific perspective and emotional intelligence in learning."
        Reason(33) = "Development: Genes and childhood experience are important causes of how we behave, but no activity is pre-destined and all can be changed given sufficient sense of purpose and assistance. Recognition of this point is an important first step along this path. We are not trapped by the past."
        comment(34) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(34) = "Development: Try not to limit your focus to only those problems of direct concern."
        comment(35) = "Reason: A ‘False’ answer indicates relatively low conscientiousness, which is associated with low insight and low ability to maintain a learning experience."
        Reason(35) = "Development: Conscientiousness is one of the best predictors of success across a range of criteria. In general, it is not really possible to have too little of it. Development of conscientiousness comes from insight learning and integration of complex information."
        comment(36) = "Reason: A ‘False’ answer indicates that a low instinctive drive to pursue new opportunities to learn."
        Reason(36) = "Development: Try to view new sensations as opportunities to develop yourself.  Don’t be afraid of new situations."
        ' Item 37, another GoalQuestion entry, gives a general explanation instead of reading a
        ' True or False answer, as item 22 does.
        comment(37) = "Reason: A good goal orientation involves setting specific goals so that resources are allocated towards achieving them. Lack of specificity means that resources will be incorrectly allocated."
        Reason(37) = "Development:  Be very specific. Do not say ‘I’ll try my best,’ or ‘I will work harder. ’ Instead specify exactly what the goal is."
        comment(38) = "Reason: A ‘True’ answer suggests a lack of independence and rationality in the way that information is processed. Emotionally intelligent learners are in control."
        Reason(38) = "Development:   Learn to avoid processing information emotionally but instead try to use reason and logic to understand the situation."
        comment(39) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(39) = "Development: Information is very important. Try to focus on understanding situations, rather than channelling all of your energy into making certain outcomes happen."
        comment(40) = "Reason: A ‘False’ answer indicates poor respect for other people, which in turn suggests poor insight learning about social rules and the need to develop better organization."
        Reason(40) = "Development: Be on time through better planning!"
        comment(41) = "Reason: A ‘False’ response indicates little adventurousness in thinking.  This will confine learning to familiar contexts, thereby limiting it."
        Reason(41) = "Development: Try to think in a less inhibited manner.  Be more flamboyant and this will allow idea to flow more naturally.  Do not be afraid of peoples’ reactions to your ideas but develop self-confidence."
        ' Item 42 is the third GoalQuestion item whose text names no answer.
        comment(42) = "Reason: Setting of hard goals leads to higher performance and failure to achieve hard goals suggest low self-efficacy (i.e. low self-confidence)."
        Reason(42) = "Development: Set hard but achievable goals and allocate your resources towards achieving them. Setting impossible goals will only deflate self-confidence more whilst setting easy goals is unlikely to be very useful in itself."
        comment(43) = "Reason: A ‘True’ answer suggests avoidance of decision-making."
        Reason(43) = "Development: Evaluate options scientifically and make a reasoned evaluation. This will always provide greater success than chance."
        comment(44) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(44) = "Development: Recognize that learning abstract things is useful. Learn to think deeply about things by questioning all aspects of what is of interest."
        comment(45) = "Reason: A ‘False’ answer indicates poor insight into socially learnt activities and insight learning is a great predictor of success."
        Reason(45) = "Development:  Try developing insight into why keeping commitments is worthwhile and what the costs of not doing so are. By this means, the process of insight learning may well start to be developed."
        comment(46) = "Reason: A ‘False’ response indicates a cautious, safe approach to things.  While this may be initially beneficial, it does not allow much opportunity for self-development learning experiences."
        Reason(46) = "Development: Planning for the future is important for being secure and for good performance. But also recognize the learning self-development opportunities which a bit more spontaneity might bring.  Spend more time engaging in a variety of challenging activities that are currently available to you."
        comment(47) = "Reason: A ‘False’ answer suggests low self-confidence and failure to set goals that will lead to success."
        Reason(47) = "Development: Set hard and specific goals to get what is wanted and develop the confidence to go out and get it."
        comment(48) = "Reason: A ‘True’ answer suggests avoidance of learning that leads to a unbalanced and emotional view of the world."
        Reason(48) = "Development: Try to develop a less emotional outlook by focussing more on a reasoned assessment of the facts. Objectivity will lead to greater emotional intelligence."
        comment(49) = "Reason: A ‘False’ answer indicates a disinterest in reflecting on the reasons why such sites are wonderful or exciting."
        Reason(49) = "Development:  Try to engage in more reflective thinking to develop an appreciation of such things. Imagine what it would have been like actually living in ancient times."
        comment(50) = "Reason: A ‘False’ answer indicates poor insight into socially learnt activities. A conscientious achiever has learnt the complex reasons why being reliable is a good thing."
        Reason(50) = "Development: Being reliable is learnt through understanding complex social interactions. Try developing insight into why keeping commitments is worthwhile and the costs of not doing it. By this means, the process of insight learning may well develop."
        comment(51) = "Reason: A ‘False’ answer indicates a cautious approach.  While this attitude may be beneficial on some level, it restricts self-development learning opportunities and misses out on the point that decisive action can be functional."
        Reason(51) = "Development:  Try to pursue opportunities as they arise.  Remember that in some instances it is possible to miss out through failure to act in a timely manner."
        comment(52) = "Reason: A ‘False’ answer indicates a lack of self-confidence or self-efficacy.   This will inhibit ability to pursue new learning opportunities."
        Reason(52) = "Development: Try to recall times associated with having succeeded at tasks and use these memories to boost self-confidence.  Focus on achieving the end goal, rather than being caught up in minor hurdles along the way and what other people think and say."
        comment(53) = "Reason: A ‘True’ answer suggests avoidance of learning to deal with problems as a result of non-objective concerns. High emotional intelligent achievers have sufficient self-control to work independently of external influences."
        Reason(53) = "Development: Greater objectivity and scientific evaluation of data will lead to the conclusion that things do not always turn up to cause changes of plans."
        comment(54) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(54) = "Development: Try to focus on solving complex problems rather than attending only to those that you know you can solve.  Deep reflection on the harder tasks will provide you with a valuable learning experience."
        comment(55) = "Reason: A ‘False’ answer suggests that complex social rules have not been learnt. This reflects low insight learning associated with poor ability to collate complex social information."
        Reason(55) = "Development: Determine the consequences to the person who lost the valuable 'something.' What if this person was you?  What does such an insight suggest?"
        comment(56) = "Reason: A ‘False’ answer suggests a person unused to making the best of a crisis."
        Reason(56) = "Development: Try doing things under time pressure. Try worrying less about consequences and instead focus resources on getting the job done. It is simply amazing how much can be achieved in very little time given focus."
        comment(57) = "Reason: A ‘False’ answer indicates a lack of self-confidence in abilities.  This will inhibit ability to pursue new learning opportunities."
        Reason(57) = "Development: Try to view success as possible and achievable.  Focus on the end goal and the allocation of resources in order to motivate appropriate actions."
        comment(58) = "Reason: A ‘True’ answer suggests avoidance of objectivity and logic about sense of self."
        Reason(58) = "Development: Learn to make a reasoned judgment about what is and is not possible and from this evaluation begin to see that a sense of direction in life is worthwhile."
        comment(59) = "Reason: A ‘False’ answer indicates a practical approach to life and a reluctance to engage in deep thinking and reflection."
        Reason(59) = "Development: Consider spending more time engaged in reflective thinking.  You can often learn more from a situation or event by replaying it in your mind and contemplating components which were originally overlooked or unquestioningly absorbed."
        comment(60) = "Reason: A ‘False’ answer indicates lack of insight learning due to faulty about the consequences of dental problems. Not going to the dentist does not lead to fewer dental problems!"
        Reason(60) = "Development: Learn about the consequences of not having regular check-ups. Such insights will help learn the need for engaging in pro-active activity that prevents the occurrence of problems (something that people are not, as a rule, very good at)."
        comment(61) = "Reason:  A ‘False’ answer indicates a careful, reflective approach.  While this approach may be beneficial to avoiding mistakes made in haste, it limits self-development learning through sensation seeking experiences in which fast evaluations provide learning opportunities."
        Reason(61) = "Development:  Try to be less cautious in your approach to situations.  There are so many worthwhile self-development opportunities that come from being involved in a situation."
        comment(62) = "Reason:  A ‘False’ answer indicates poor self-confidence (i.e. poor self-efficacy).  This will limit the amount of resources which you can put into the problem."
        Reason(62) = "Development: Develop focus and confidence through setting hard and specific goals which are achievable."
        comment(63) = "Reason: A ‘True’ answer indicates that you do not use knowledge to guide actions but instead rely upon random chance or some other thing.  Past experiences may not have been learnt so that they can influence future actions."
        Reason(63) = "Development: Try to be more reasoned and emotionally intelligent in things that are done through controlling the environment.  Use past successes to guide actions, rather than acting on chance."
        comment(64) = "Reason:  A ‘False’ answer suggests a lack of interest in learning about what others have written about."
        Reason(64) = "Development: Read books! It is a good learning opportunity!"
        comment(65) = "Reason: A ‘False’ answer suggests little insight into the problems which being unreliable can cause. Insight learning is a complex and abstract social process which provides direction towards functional learning."
        Reason(65) = "Development: Learn to be higher in reliability and therefore develop a belief in self which will lead to greater conscientious achievement."
        comment(66) = "Reason: A ‘False’ answer indicates that you are uncomfortable pursuing activities that are unfamiliar to you.  You run the risk of missing out on opportunities to further your learning if you are slow to participate in activities about which you do not know all of the facts."
        Reason(66) = "Development: Try to be more open to unfamiliar activities.  It is important to make the most of an opportunity while it exists.  Remember that once you have commenced the activity you can still find out more about the situation at a later time."
        comment(67) = "Reason: A ‘False’ answer indicates a lack of self-confidence in your abilities.  This may inhibit your ability to pursue new learning opportunities."
        Reason(67) = "Development: Try to focus on the end goal and not to worry about minor hurdles along the way.  Don’t get caught up in worrying about things not going according to plan. Don’t worry about what people might think of you. Instead focus on the satisfaction which goal achievement will bring."
        comment(68) = "Reason: A ‘True’ answer reflects an attitude (i.e. a thought) that doing something unplanned is fun.  While the spontaneous instinct to learn is good, our thoughts direct the learning towards success by developing plans etc."
        Reason(68) = "Development: Try to operate more as a hypothesis tester, rather than leaving things to chance.  Plan your activities and learn which processes work and which are not useful."
        comment(69) = "Reason: A ‘False’ answer indicates more of a focus on applications in the real world, with little attention to abstract issues. It is however through the consideration of abstract issues that deep learning occurs."
        Reason(69) = "Development: Learning about many things is useful.  Try to see the value in understanding abstract concepts and arguments.  You can learn a lot from these, and they are then useful for application to real world projects."
        comment(70) = "Reason: A ‘False’ answer indicates an imbalanced perception of situations which may lead to an inaccurate decision or understanding of the situation."
        Reason(70) = "Development: Try to consider all aspects of a problem or situation.  You can learn more about an issue by viewing it from different angles."
        comment(71) = "Reason: A ‘False’ answer shows a careful approach but also one in which learning opportunities are not initiated. It seems likely that learning and self-development opportunities are being avoided."
        Reason(71) = "Development: Give new learning opportunities a chance, by being a bit more open to the unknown."
        comment(72) = "Reason: A ‘False’ answer shows insecurity in ability to succeed at difficult tasks."
        Reason(72) = "Development: Try to focus on past successes and find confidence based on ability.  Remember that overcoming difficulties will result in performance and growth that cannot be achieved through complacency."
        comment(73) = "Reason: A ‘True’ answer indicates a haphazard adoption of novel ideas, and does not demonstrate reasoned and emotionally intelligent action."
        Reason(73) = "Development: There are always advantages with new ideas but keep them in context by considering the problems association with the new ideas. In other words, be scientific and logical in the reasoning which is applied."
        comment(74) = "Reason: A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection."
        Reason(74) = "Development: Don’t be afraid to acquire knowledge for which there seems to be no immediate application.  Try to understand the value of varied knowledge which may or may not have an application at some later time."
        ' Item 75 is the last reflectorQuestion entry and the highest index written. If either
        ' array is sized below 75, it fails at this point or earlier.
        comment(75) = "Reason: A ‘False’ answer indicates a focus on outcomes with insufficient attention to important planning in the process."
        Reason(75) = "Development: Try to consider decision making as a series of steps instead of jumping to the end goal.  Good decisions are made based on good information.  Try to conscientiously weigh up the information you have at your disposal."
    End Sub

    ''' <summary>
    ''' Sorts the item numbers 1 to 75 into five arrays of fifteen, one per section, by taking every
    ''' fifth number from a fixed starting value: entry k of a section equals 5 × (k − 1) plus the
    ''' section's first item. Together the five arrays list each of the 75 numbers exactly once, and
    ''' each item's section matches the label loadingscale gives it. Entries sit at indexes 1 to 15,
    ''' and index 0 of each array is never written.
    ''' </summary>
    Public Sub SetSectionQuestions()
        ' activistQuestion holds 1, 6 and so on up to 71, the items with n Mod 5 = 1 that
        ' loadingscale labels "Initiator". For example, entry 8 is 5 × 7 + 1 = 36.
        activistQuestion(1) = 1
        activistQuestion(2) = 6
        activistQuestion(3) = 11
        activistQuestion(4) = 16
        activistQuestion(5) = 21
        activistQuestion(6) = 26
        activistQuestion(7) = 31
        activistQuestion(8) = 36
        activistQuestion(9) = 41
        activistQuestion(10) = 46
        activistQuestion(11) = 51
        activistQuestion(12) = 56
        activistQuestion(13) = 61
        activistQuestion(14) = 66
        ' Entry 15 is 71 = 5 × 14 + 1, the last item in this section.
        activistQuestion(15) = 71

        ' GoalQuestion holds 2, 7 and so on up to 72, the items loadingscale labels "Goal"; entry
        ' k equals 5k − 3.
        GoalQuestion(1) = 2
        GoalQuestion(2) = 7
        GoalQuestion(3) = 12
        GoalQuestion(4) = 17
        GoalQuestion(5) = 22
        GoalQuestion(6) = 27
        GoalQuestion(7) = 32
        GoalQuestion(8) = 37
        GoalQuestion(9) = 42
        GoalQuestion(10) = 47
        GoalQuestion(11) = 52
        GoalQuestion(12) = 57
        GoalQuestion(13) = 62
        GoalQuestion(14) = 67
        GoalQuestion(15) = 72

        ' reflectorQuestion holds the multiples of five from 5 to 75, which loadingscale labels
        ' "Analyst". It is filled before theoristQuestion even though its numbers come last in
        ' each block of five; this changes nothing, since each array is written independently.
        reflectorQuestion(1) = 5
        reflectorQuestion(2) = 10
        reflectorQuestion(3) = 15
        reflectorQuestion(4) = 20
        reflectorQuestion(5) = 25
        reflectorQuestion(6) = 30
        reflectorQuestion(7) = 35
        reflectorQuestion(8) = 40
        reflectorQuestion(9) = 45
        reflectorQuestion(10) = 50
        reflectorQuestion(11) = 55
        reflectorQuestion(12) = 60
        reflectorQuestion(13) = 65
        reflectorQuestion(14) = 70
        reflectorQuestion(15) = 75

        ' theoristQuestion holds 3, 8 and so on up to 73: the items whose loadingscale entry is
        ' "Reasoner,1" and whose comment texts speak of a 'True' or 'Yes' answer. Entry k equals
        ' 5k − 2.
        theoristQuestion(1) = 3
        theoristQuestion(2) = 8
        theoristQuestion(3) = 13
        theoristQuestion(4) = 18
        theoristQuestion(5) = 23
        theoristQuestion(6) = 28
        theoristQuestion(7) = 33
        theoristQuestion(8) = 38
        theoristQuestion(9) = 43
        theoristQuestion(10) = 48
        theoristQuestion(11) = 53
        theoristQuestion(12) = 58
        theoristQuestion(13) = 63
        theoristQuestion(14) = 68
        theoristQuestion(15) = 73

        pragmatistQuestion(1) = 4
        pragmatistQuestion(2) = 9
        pragmatistQuestion(3) = 14
        pragmatistQuestion(4) = 19
        pragmatistQuestion(5) = 24
        pragmatistQuestion(6) = 29
        pragmatistQuestion(7) = 34
        pragmatistQuestion(8) = 39
        pragmatistQuestion(9) = 44
        pragmatistQuestion(10) = 49
        pragmatistQuestion(11) = 54
        pragmatistQuestion(12) = 59
        pragmatistQuestion(13) = 64
        pragmatistQuestion(14) = 69
        ' Entry 15 is 74. After this line all five arrays are full, and every number from 1 to 75
        ' appears in exactly one of them.
        pragmatistQuestion(15) = 74
    End Sub

End Module

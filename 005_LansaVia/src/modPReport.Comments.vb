' Fills the per-question feedback texts and the section tables for a learning-styles report, and
' sends the report's closing HTML. SetComments stores two strings for each question index from 1
' to 75: an interpretation of the answer in comment and a suggestion in Reason.
' SetSectionQuestions records which 15 of those 75 indices belong to each of five sections. The
' indices step by five, so every index from 1 to 75 lands in exactly one section. Both methods
' only assign array elements, so they must run before any code reads those elements, and calling
' them again rebuilds the same values. closingstatement passes the closing statement, disclaimer
' and footer to Send as fixed HTML fragments, in the order the markup must appear.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.compatibility
Partial Module modPReport
	
    ''' <summary>
    ''' Each entry is built in two steps: a plain assignment stores the prefix, then &amp; appends
    ''' the question-specific text. Because the plain assignment always comes first, a second call
    ''' resets every entry rather than appending a second copy of the text. Indices run from 1 to 75
    ''' with no gaps, and element 0 is never written. Both arrays need an upper bound of at least
    ''' 75; otherwise the first out-of-range assignment raises an IndexOutOfRangeException and every
    ''' later entry stays unset.
    ''' </summary>
    Sub SetComments()
        ' Question 1 shows the pattern every block follows. comment(n) ends up as "Reason: "
        ' followed by how an answer is read, and Reason(n) ends up as "Development: " followed by
        ' advice. For n = 1, the finished comment string starts "Reason: A ‘False’ answer". The
        ' array named Reason therefore holds the Development text, so to change a text, edit by
        ' index and prefix rather than by array name.
        comment(1) = "Reason: "
        Reason(1) = "Development: "
        ' The parentheses around the literal leave its value unchanged, and & just joins the
        ' prefix and the text. The curly single quotes are ordinary characters inside the string,
        ' not comment marks, so they appear in the result exactly as typed.
        comment(1) = comment(1) & ("A ‘False’ answer indicates passion may be lacking for furthering  knowledge.")
        Reason(1) = Reason(1) & ("Acquiring new knowledge in areas of expertise is very valuable.  Try to view development as an investment.")

        ' Index 2 is the first Goal Setting item: SetSectionQuestions stores 2 in GoalQuestion(1),
        ' and 7, 12 and so on up to 72 belong to the same section.
        comment(2) = "Reason: "
        Reason(2) = "Development: "
        comment(2) = comment(2) & ("A ‘False’ answer indicates that you like to avoid tricky situations that can lead to self-development.")
        ' This literal starts with a space, so the finished Reason(2) has two spaces after
        ' "Development:", while Reason(1) has one. Several other entries, such as 4, 14, 17 and
        ' 21, also start their Reason text with a space.
        Reason(2) = Reason(2) & (" Try to view challenges as opportunities to learn rather than focussing on the potential to flounder.  Focus on the outcome.  Consider the benefits of overcoming new challenges that will extend current skills.")

        ' Index 3 is theoristQuestion(1). Every theorist index (3, 8, 13 and so on up to 73) has
        ' comment text about a 'True' answer, or 'Yes' for index 8. Almost every other index
        ' describes a 'False' answer, so check this reversal before moving a text to another
        ' index.
        comment(3) = "Reason: "
        Reason(3) = "Development: "
        comment(3) = comment(3) & ("A 'True' answer indicates a focus on the present and a lack of interest in abstract issues. It is possible to feel emotionally in control to the extent that the problems of the future do seem worthwhile to consider.")
        Reason(3) = Reason(3) & ("Learning about many things which are not easy to control is useful.  Thinking beyond what is tangible can provide new learning opportunities. Development of imaginative problem-solving skills leads to greater emotional control.")

        comment(4) = "Reason: "
        Reason(4) = "Development: "
        comment(4) = comment(4) & ("A ‘False’ answer indicates a focus on practical success orientation, but insufficient love of learning concerning the deeper issues.")
        Reason(4) = Reason(4) & (" Most projects generally benefit from deep learning of issues. Try to conceptualize and understand the question at different levels, as opposed to focussing on the solution.")

        ' Index 5 is reflectorQuestion(1). Reflector indices are the multiples of 5, so index n
        ' belongs to that section exactly when n Mod 5 = 0; for example, 35 Mod 5 = 0.
        comment(5) = "Reason: "
        Reason(5) = "Development: "
        comment(5) = comment(5) & ("A ‘False’ answer suggests need for development of autonomy, rationality and responsibility.")
        Reason(5) = Reason(5) & ("Try to learn to be more scientific in self-evaluation so that  strengths as well as weaknesses are considered. This objectivity will help build confidence in self as well.")

        ' Index 6 = 5 × 2 − 4, which makes it activistQuestion(2). Every activist index leaves
        ' remainder 1 when divided by 5.
        comment(6) = "Reason: "
        Reason(6) = "Development: "
        comment(6) = comment(6) & ("A ‘False’ answer indicates a desire for safety and a lack of innovation and imagination which is beneficial to creative learning.")
        Reason(6) = Reason(6) & ("Don’t be afraid to think outside the square.  Learning and progress evolves when new ideas are formulated.")

        comment(7) = "Reason: "
        Reason(7) = "Development: "
        comment(7) = comment(7) & ("A ‘False’ answer indicates a lack of desire to set higher goals that will lead to improved performance.")
        Reason(7) = Reason(7) & ("See skills and performance as something that can always be improved upon.  As people become better in seeing performance as changeable and something that can be developed, so more resources are allocated to achieving these goals.")

        ' Index 8 is a theorist item whose text names a 'Yes' answer instead of 'True'. The
        ' wording is the only difference; the entry is built the same way as the others.
        comment(8) = "Reason: "
        Reason(8) = "Development: "
        comment(8) = comment(8) & ("A 'Yes' answer indicates being dismissive of issues that appear to be outside of one’s immediate personal control.")
        Reason(8) = Reason(8) & ("Try to be more open to knowledge, try focussing on solutions to abstract problems. This will lead to a greater sense of emotional control.")

        comment(9) = "Reason: "
        Reason(9) = "Development: "
        comment(9) = comment(9) & ("A ‘False’ answer suggests a practical focus which, while initially beneficial, does not allow you to learn through deep reflection.")
        Reason(9) = Reason(9) & ("Allow yourself time to reflect on past experiences and dreams for the future.  At the same time remember that dreams must become goals to promote practical success in pursuits.")

        ' Index 10 = 5 × 2, so it is reflectorQuestion(2). Reason(10) spells out what SWOT stands
        ' for inside the string itself, so the report needs no other place to explain the term.
        comment(10) = "Reason: "
        Reason(10) = "Development: "
        comment(10) = comment(10) & ("A ‘False’ answer suggests avoidance of a planned approach that suggests conscientiousness could be developed. It takes a responsible person to carefully consider advantages and disadvantages.")
        Reason(10) = Reason(10) & ("Try to understand the issues associated with problems. There are lots of ways to help you to consider alternatives. One way to do this is by SWOT analysis in which issues are divided up into Strengths, Weaknesses, Opportunities and Threats.")

        comment(11) = "Reason: "
        Reason(11) = "Development: "
        comment(11) = comment(11) & ("A ‘False’ answer indicates that little pleasure is gained from new learning opportunities. This may result in a commitment to projects that stop the pursuit of new and exciting learning opportunities.")
        Reason(11) = Reason(11) & ("Try to focus on the excitement of undertaking new projects while the opportunity exists.  You may need to be selective in your choice of projects to ensure positive outcomes.")

        comment(12) = "Reason: "
        Reason(12) = "Development: "
        comment(12) = comment(12) & ("A ‘False’ answer indicates communication of thoughts and knowledge with others needs development.  Clear communication is a good indicator of conceptualization which is required to identify objectives that need to be achieved.")
        Reason(12) = Reason(12) & ("Try to focus on the relevant and the order in which  information is presented. Study other people and see how they communicate. Do public talking as a way of developing communication flow.")

        comment(13) = "Reason: "
        Reason(13) = "Development: "
        comment(13) = comment(13) & ("A ‘True’ answer indicates a real-world view that is engulfed by a sense of powerlessness. This lack of emotional control will make learning difficult since there will be a tendency to avoid learning opportunities.")
        Reason(13) = Reason(13) & ("Try to see yourself as a 'ship commander'.  While it is important to take into account the thoughts and feelings of others, ultimately people must take charge of their own lives.  This is achieved through emotional control which in itself comes from learning to be more independent, objective, scientific and rational.")

        comment(14) = "Reason: "
        Reason(14) = "Development: "
        comment(14) = comment(14) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(14) = Reason(14) & (" Try to learn more about people by thinking about why people do the things that they do. There are lots of books and resources on this topic.")

        comment(15) = "Reason: "
        Reason(15) = "Development: "
        comment(15) = comment(15) & ("A ‘False’ answer suggests an impulsive urge to overlook the processes which are required to make thorough evaluations.")
        Reason(15) = Reason(15) & ("Try to act more patiently and responsibly to ensure that  goals are met.  Focus on formation of an appropriate plan.")

        comment(16) = "Reason: "
        Reason(16) = "Development: "
        comment(16) = comment(16) & ("A ‘False’ answer indicates insufficient pleasure associated with extending learning to new domains.")
        Reason(16) = Reason(16) & ("Try to engage in activities that are unfamiliar.  Remember that exploring beyond your comfort zone can lead to exciting opportunities. Doing new things is interesting and pleasurable once initial fears are overcome.")

        ' Index 17 = 5 × 4 − 3, so it is GoalQuestion(4).
        comment(17) = "Reason: "
        Reason(17) = "Development: "
        comment(17) = comment(17) & ("A ‘False’ answer indicates self-confidence and skills associated with being in a fast-paced environment.")
        Reason(17) = Reason(17) & (" Try to develop self confidence. This will lead to more allocation of resources to the problem with the result that it is possible to keep up with what is happening.  Stay focused on the end goal and don’t worry if minor details of the process are missed along the way.")

        ' Index 18 = 5 × 4 − 2, so it is theoristQuestion(4), and its comment follows the theorist
        ' pattern of a 'True' answer.
        comment(18) = "Reason: "
        Reason(18) = "Development: "
        comment(18) = comment(18) & ("A 'True' answer indicates a lack of control and logic in understanding the world.")
        Reason(18) = Reason(18) & ("Learn to be more scientific, detached and emotionally intelligent in the way you approach the world. Rules are easier to understand if the logic behind them is learnt.")

        comment(19) = "Reason: "
        Reason(19) = "Development: "
        comment(19) = comment(19) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(19) = Reason(19) & ("Try to pause more often whilst attempting to reach a conclusion. Self-reflection will show new opportunities and solutions which are more useful than those which are immediately seized upon.")

        comment(20) = "Reason: "
        Reason(20) = "Development: "
        comment(20) = comment(20) & ("A ‘False’ answer indicates a lack of patience, planning and responsibility. Ultimately, ‘delay of gratification’ leads to achievement.")
        Reason(20) = Reason(20) & ("Try to focus on developing a plan that will get you to your end goal.")

        comment(21) = "Reason: "
        Reason(21) = "Development: "
        comment(21) = comment(21) & ("A ‘False’ answer indicates a lack of focus on enjoying the ‘here and now’ which is ultimately where we will have our learning opportunities.")
        Reason(21) = Reason(21) & (" Try to focus on enjoying the present since it is a known entity and this is where the basis of learning originates. Enjoy it!")

        ' Index 22 (GoalQuestion(5)) is one of three entries, with 37 and 42, whose comment names
        ' no answer value at all. They are built the same way as the rest; only their wording does
        ' not say which answer leads to the text.
        comment(22) = "Reason: "
        Reason(22) = "Development: "
        comment(22) = comment(22) & ("The first to speak sets the agenda and the goals of the meeting. Being the first to speak does not necessarily mean that it is unplanned.")
        Reason(22) = Reason(22) & (" Plan beforehand and be the first. Being the first will encourage goal development.")

        comment(23) = "Reason: "
        Reason(23) = "Development: "
        comment(23) = comment(23) & ("A ‘True’ answer suggests externalization of failure as opposed to internalization. This implies learning to avoid issues as opposed to the emotionally intelligent method which is learning to deal with issues.")
        Reason(23) = Reason(23) & ("Develop a scientific and logical understanding of the problem so that it can be better solved next time.")

        comment(24) = "Reason: "
        Reason(24) = "Development: "
        comment(24) = comment(24) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(24) = Reason(24) & ("Try to focus more on abstract problems as this will tend to lead to greater and more varied learning while undertaking a project. It is important to consider solutions with no practical value since they will often be useful in different contexts in the future.")

        comment(25) = "Reason: "
        Reason(25) = "Development: "
        comment(25) = comment(25) & ("A ‘False’ answer shows a careless approach to decision making. It seems unlikely that significant learning has been achieved without the insight learning that comes from careful thought.")
        Reason(25) = Reason(25) & ("Try to understand that you can use past experiences or seemingly irrelevant information to carefully develop plans and learning opportunities. Think back to what actions have resulted in past successes and use this information to form plans for the future. Think through the results of actions to see end consequences.")

        comment(26) = "Reason: "
        Reason(26) = "Development: "
        comment(26) = comment(26) & ("A ‘False’ answer indicates a lack of motivation to further learning. Without seeking sensations and experiences, learning opportunities will be lost.")
        Reason(26) = Reason(26) & ("Try to view new experiences as an opportunity for growth.  It is important to further knowledge and to not remain stagnant.")

        comment(27) = "Reason: "
        Reason(27) = "Development: "
        comment(27) = comment(27) & ("A ‘False’ answer indicates an insufficient drive to reach end goals.  While steps in the process are important, this response indicates a lack of focus on goal achievement.")
        Reason(27) = Reason(27) & ("Try to focus on reaching the end goal.  Remember that a good result does not always require perfection at every point in the process.")

        comment(28) = "Reason: "
        Reason(28) = "Development: "
        comment(28) = comment(28) & ("A ‘True’ answer indicates an avoidant learning style in which things are left to chance instead of developing a logical and detached perspective.")
        Reason(28) = Reason(28) & ("Avoiding control is not an adaptive learning style as the long-term consequences are rarely positive. Start trying to achieve control by internalizing success and developing a reasoned perspective on life.")

        comment(29) = "Reason: "
        Reason(29) = "Development: "
        comment(29) = comment(29) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(29) = Reason(29) & ("Try reflecting about your life experiences and knowledge in various different ways (such as by poetry) so that greater insight learning takes place.")

        ' Several texts refer to the scenario of their own question: index 30 to routes and
        ' timetables, 49 to sites, 55 to a lost valuable and 60 to the dentist. Each index is
        ' therefore tied to one particular question, and reordering the questions means moving
        ' these entries along with them.
        comment(30) = "Reason: "
        Reason(30) = "Development: "
        comment(30) = comment(30) & ("A ‘False’ answer shows a careless approach, and one which does not integrate information to develop the most logical agenda. Careful, responsible and conscientious planning will get to the solution faster.")
        Reason(30) = Reason(30) & (" Try to understand the benefit of using information that you have at your disposal.  Combine what you know about the routes and timetables to result in a more successful trip. At the same time however understand that spontaneity can also create learning experiences even if it does lack conscientiousness.")

        comment(31) = "Reason: "
        Reason(31) = "Development: "
        comment(31) = comment(31) & ("A ‘False’ answer indicates that you seem not to be inquisitive about applying your knowledge and skills to a variety of contexts.")
        Reason(31) = Reason(31) & ("Try to see the similarities that exist between tasks and mechanisms with which you are not familiar, and those that you know a lot about.  This should extend your skill set and allow you to pursue a wider variety of learning opportunities which have a practical application.")

        comment(32) = "Reason: "
        Reason(32) = "Development: "
        comment(32) = comment(32) & ("A ‘False’ answer indicates a focus on generating perfect plans, rather than achieving goals.")
        Reason(32) = Reason(32) & ("Remember that, while it is important to reach a quality solution, this rarely happens without weighing up the pros and cons of possible alternatives and then moving on to a solution.  Be willing to brainstorm with your colleagues and reach a solution more quickly.  Try not to inhibit your suggestions through fear of rejection")

        comment(33) = "Reason: "
        Reason(33) = "Development: "
        comment(33) = comment(33) & ("A ‘True’ answer suggests avoidance of logic and reason. The past is seen as trapping you and more important than the present or the future.  This suggests lack of a scientific perspective and emotional intelligence in learning.")
        Reason(33) = Reason(33) & ("Genes and childhood experience are important causes of how we behave, but no activity is pre-destined and all can be changed given sufficient sense of purpose and assistance. Recognition of this point is an important first step along this path. We are not trapped by the past.")

        comment(34) = "Reason: "
        Reason(34) = "Development: "
        comment(34) = comment(34) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(34) = Reason(34) & ("Try not to limit your focus to only those problems of direct concern.")

        comment(35) = "Reason: "
        Reason(35) = "Development: "
        comment(35) = comment(35) & ("A ‘False’ answer indicates relatively low conscientiousness, which is associated with low insight and low ability to maintain a learning experience.")
        Reason(35) = Reason(35) & ("Conscientiousness is one of the best predictors of success across a range of criteria. In general, it is not really possible to have too little of it. Development of conscientiousness comes from insight learning and integration of complex information.")

        comment(36) = "Reason: "
        Reason(36) = "Development: "
        comment(36) = comment(36) & ("A ‘False’ answer indicates that a low instinctive drive to pursue new opportunities to learn.")
        Reason(36) = Reason(36) & ("Try to view new sensations as opportunities to develop yourself.  Don’t be afraid of new situations.")

        ' Index 37 = 5 × 8 − 3, so it is GoalQuestion(8), and it is one of the entries whose
        ' comment does not name an answer.
        comment(37) = "Reason: "
        Reason(37) = "Development: "
        comment(37) = comment(37) & ("A good goal orientation involves setting specific goals so that resources are allocated towards achieving them. Lack of specificity means that resources will be incorrectly allocated.")
        Reason(37) = Reason(37) & (" Be very specific. Do not say ‘I’ll try my best,’ or ‘I will work harder. ’ Instead specify exactly what the goal is.")

        comment(38) = "Reason: "
        Reason(38) = "Development: "
        comment(38) = comment(38) & ("A ‘True’ answer suggests a lack of independence and rationality in the way that information is processed. Emotionally intelligent learners are in control.")
        Reason(38) = Reason(38) & ("  Learn to avoid processing information emotionally but instead try to use reason and logic to understand the situation.")

        comment(39) = "Reason: "
        Reason(39) = "Development: "
        comment(39) = comment(39) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(39) = Reason(39) & ("Information is very important. Try to focus on understanding situations, rather than channelling all of your energy into making certain outcomes happen.")

        ' Index 40 = 5 × 8, so it is reflectorQuestion(8). Its advice about punctuality fits only
        ' the question asked at this index.
        comment(40) = "Reason: "
        Reason(40) = "Development: "
        comment(40) = comment(40) & ("A ‘False’ answer indicates poor respect for other people, which in turn suggests poor insight learning about social rules and the need to develop better organization.")
        Reason(40) = Reason(40) & ("Be on time through better planning!")

        comment(41) = "Reason: "
        Reason(41) = "Development: "
        comment(41) = comment(41) & ("A ‘False’ response indicates little adventurousness in thinking.  This will confine learning to familiar contexts, thereby limiting it.")
        Reason(41) = Reason(41) & ("Try to think in a less inhibited manner.  Be more flamboyant and this will allow idea to flow more naturally.  Do not be afraid of peoples’ reactions to your ideas but develop self-confidence.")

        ' Index 42 = 5 × 9 − 3, so it is GoalQuestion(9), the third entry whose comment names no
        ' answer value.
        comment(42) = "Reason: "
        Reason(42) = "Development: "
        comment(42) = comment(42) & ("Setting of hard goals leads to higher performance and failure to achieve hard goals suggest low self-efficacy (i.e. low self-confidence).")
        Reason(42) = Reason(42) & ("Set hard but achievable goals and allocate your resources towards achieving them. Setting impossible goals will only deflate self-confidence more whilst setting easy goals is unlikely to be very useful in itself.")

        comment(43) = "Reason: "
        Reason(43) = "Development: "
        comment(43) = comment(43) & ("A ‘True’ answer suggests avoidance of decision-making.")
        Reason(43) = Reason(43) & ("Evaluate options scientifically and make a reasoned evaluation. This will always provide greater success than chance.")

        comment(44) = "Reason: "
        Reason(44) = "Development: "
        comment(44) = comment(44) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(44) = Reason(44) & ("Recognize that learning abstract things is useful. Learn to think deeply about things by questioning all aspects of what is of interest.")

        comment(45) = "Reason: "
        Reason(45) = "Development: "
        comment(45) = comment(45) & ("A ‘False’ answer indicates poor insight into socially learnt activities and insight learning is a great predictor of success.")
        Reason(45) = Reason(45) & (" Try developing insight into why keeping commitments is worthwhile and what the costs of not doing so are. By this means, the process of insight learning may well start to be developed.")

        comment(46) = "Reason: "
        Reason(46) = "Development: "
        comment(46) = comment(46) & ("A ‘False’ response indicates a cautious, safe approach to things.  While this may be initially beneficial, it does not allow much opportunity for self-development learning experiences.")
        Reason(46) = Reason(46) & ("Planning for the future is important for being secure and for good performance. But also recognize the learning self-development opportunities which a bit more spontaneity might bring.  Spend more time engaging in a variety of challenging activities that are currently available to you.")

        comment(47) = "Reason: "
        Reason(47) = "Development: "
        comment(47) = comment(47) & ("A ‘False’ answer suggests low self-confidence and failure to set goals that will lead to success.")
        Reason(47) = Reason(47) & ("Set hard and specific goals to get what is wanted and develop the confidence to go out and get it.")

        comment(48) = "Reason: "
        Reason(48) = "Development: "
        comment(48) = comment(48) & ("A ‘True’ answer suggests avoidance of learning that leads to a unbalanced and emotional view of the world.")
        Reason(48) = Reason(48) & ("Try to develop a less emotional outlook by focussing more on a reasoned assessment of the facts. Objectivity will lead to greater emotional intelligence.")

        comment(49) = "Reason: "
        Reason(49) = "Development: "
        comment(49) = comment(49) & ("A ‘False’ answer indicates a disinterest in reflecting on the reasons why such sites are wonderful or exciting.")
        Reason(49) = Reason(49) & (" Try to engage in more reflective thinking to develop an appreciation of such things. Imagine what it would have been like actually living in ancient times.")

        ' Reason(50) and Reason(45) share much of their wording but are separate literals, so
        ' editing one leaves the other unchanged.
        comment(50) = "Reason: "
        Reason(50) = "Development: "
        comment(50) = comment(50) & ("A ‘False’ answer indicates poor insight into socially learnt activities. A conscientious achiever has learnt the complex reasons why being reliable is a good thing.")
        Reason(50) = Reason(50) & ("Being reliable is learnt through understanding complex social interactions. Try developing insight into why keeping commitments is worthwhile and the costs of not doing it. By this means, the process of insight learning may well develop.")

        comment(51) = "Reason: "
        Reason(51) = "Development: "
        comment(51) = comment(51) & ("A ‘False’ answer indicates a cautious approach.  While this attitude may be beneficial on some level, it restricts self-development learning opportunities and misses out on the point that decisive action can be functional.")
        Reason(51) = Reason(51) & (" Try to pursue opportunities as they arise.  Remember that in some instances it is possible to miss out through failure to act in a timely manner.")

        comment(52) = "Reason: "
        Reason(52) = "Development: "
        comment(52) = comment(52) & ("A ‘False’ answer indicates a lack of self-confidence or self-efficacy.   This will inhibit ability to pursue new learning opportunities.")
        Reason(52) = Reason(52) & ("Try to recall times associated with having succeeded at tasks and use these memories to boost self-confidence.  Focus on achieving the end goal, rather than being caught up in minor hurdles along the way and what other people think and say.")

        comment(53) = "Reason: "
        Reason(53) = "Development: "
        comment(53) = comment(53) & ("A ‘True’ answer suggests avoidance of learning to deal with problems as a result of non-objective concerns. High emotional intelligent achievers have sufficient self-control to work independently of external influences.")
        Reason(53) = Reason(53) & ("Greater objectivity and scientific evaluation of data will lead to the conclusion that things do not always turn up to cause changes of plans.")

        comment(54) = "Reason: "
        Reason(54) = "Development: "
        comment(54) = comment(54) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(54) = Reason(54) & ("Try to focus on solving complex problems rather than attending only to those that you know you can solve.  Deep reflection on the harder tasks will provide you with a valuable learning experience.")

        comment(55) = "Reason: "
        Reason(55) = "Development: "
        comment(55) = comment(55) & ("A ‘False’ answer suggests that complex social rules have not been learnt. This reflects low insight learning associated with poor ability to collate complex social information.")
        Reason(55) = Reason(55) & ("Determine the consequences to the person who lost the valuable 'something.' What if this person was you?  What does such an insight suggest?")

        ' Index 56 = 5 × 12 − 4, so it is activistQuestion(12).
        comment(56) = "Reason: "
        Reason(56) = "Development: "
        comment(56) = comment(56) & ("A ‘False’ answer suggests a person unused to making the best of a crisis.")
        Reason(56) = Reason(56) & ("Try doing things under time pressure. Try worrying less about consequences and instead focus resources on getting the job done. It is simply amazing how much can be achieved in very little time given focus.")

        comment(57) = "Reason: "
        Reason(57) = "Development: "
        comment(57) = comment(57) & ("A ‘False’ answer indicates a lack of self-confidence in abilities.  This will inhibit ability to pursue new learning opportunities.")
        Reason(57) = Reason(57) & ("Try to view success as possible and achievable.  Focus on the end goal and the allocation of resources in order to motivate appropriate actions.")

        comment(58) = "Reason: "
        Reason(58) = "Development: "
        comment(58) = comment(58) & ("A ‘True’ answer suggests avoidance of objectivity and logic about sense of self.")
        Reason(58) = Reason(58) & ("Learn to make a reasoned judgment about what is and is not possible and from this evaluation begin to see that a sense of direction in life is worthwhile.")

        comment(59) = "Reason: "
        Reason(59) = "Development: "
        comment(59) = comment(59) & ("A ‘False’ answer indicates a practical approach to life and a reluctance to engage in deep thinking and reflection.")
        Reason(59) = Reason(59) & ("Consider spending more time engaged in reflective thinking.  You can often learn more from a situation or event by replaying it in your mind and contemplating components which were originally overlooked or unquestioningly absorbed.")

        comment(60) = "Reason: "
        Reason(60) = "Development: "
        comment(60) = comment(60) & ("A ‘False’ answer indicates lack of insight learning due to faulty about the consequences of dental problems. Not going to the dentist does not lead to fewer dental problems!")
        Reason(60) = Reason(60) & ("Learn about the consequences of not having regular check-ups. Such insights will help learn the need for engaging in pro-active activity that prevents the occurrence of problems (something that people are not, as a rule, very good at).")

        ' The comment literals for indices 61, 62 and 64 start with a space, so each finished
        ' string has two spaces after "Reason:".
        comment(61) = "Reason: "
        Reason(61) = "Development: "
        comment(61) = comment(61) & (" A ‘False’ answer indicates a careful, reflective approach.  While this approach may be beneficial to avoiding mistakes made in haste, it limits self-development learning through sensation seeking experiences in which fast evaluations provide learning opportunities.")
        Reason(61) = Reason(61) & (" Try to be less cautious in your approach to situations.  There are so many worthwhile self-development opportunities that come from being involved in a situation.")

        comment(62) = "Reason: "
        Reason(62) = "Development: "
        comment(62) = comment(62) & (" A ‘False’ answer indicates poor self-confidence (i.e. poor self-efficacy).  This will limit the amount of resources which you can put into the problem.")
        Reason(62) = Reason(62) & ("Develop focus and confidence through setting hard and specific goals which are achievable.")

        comment(63) = "Reason: "
        Reason(63) = "Development: "
        comment(63) = comment(63) & ("A ‘True’ answer indicates that you do not use knowledge to guide actions but instead rely upon random chance or some other thing.  Past experiences may not have been learnt so that they can influence future actions.")
        Reason(63) = Reason(63) & ("Try to be more reasoned and emotionally intelligent in things that are done through controlling the environment.  Use past successes to guide actions, rather than acting on chance.")

        comment(64) = "Reason: "
        Reason(64) = "Development: "
        comment(64) = comment(64) & (" A ‘False’ answer suggests a lack of interest in learning about what others have written about.")
        Reason(64) = Reason(64) & ("Read books! It is a good learning opportunity!")

        comment(65) = "Reason: "
        Reason(65) = "Development: "
        comment(65) = comment(65) & ("A ‘False’ answer suggests little insight into the problems which being unreliable can cause. Insight learning is a complex and abstract social process which provides direction towards functional learning.")
        Reason(65) = Reason(65) & ("Learn to be higher in reliability and therefore develop a belief in self which will lead to greater conscientious achievement.")

        comment(66) = "Reason: "
        Reason(66) = "Development: "
        comment(66) = comment(66) & ("A ‘False’ answer indicates that you are uncomfortable pursuing activities that are unfamiliar to you.  You run the risk of missing out on opportunities to further your learning if you are slow to participate in activities about which you do not know all of the facts.")
        Reason(66) = Reason(66) & ("Try to be more open to unfamiliar activities.  It is important to make the most of an opportunity while it exists.  Remember that once you have commenced the activity you can still find out more about the situation at a later time.")

        comment(67) = "Reason: "
        Reason(67) = "Development: "
        comment(67) = comment(67) & ("A ‘False’ answer indicates a lack of self-confidence in your abilities.  This may inhibit your ability to pursue new learning opportunities.")
        Reason(67) = Reason(67) & ("Try to focus on the end goal and not to worry about minor hurdles along the way.  Don’t get caught up in worrying about things not going according to plan. Don’t worry about what people might think of you. Instead focus on the satisfaction which goal achievement will bring.")

        ' Index 68 = 5 × 14 − 2, so it is theoristQuestion(14). Its comment describes a 'True'
        ' answer, as every theorist entry does.
        comment(68) = "Reason: "
        Reason(68) = "Development: "
        comment(68) = comment(68) & ("A ‘True’ answer reflects an attitude (i.e. a thought) that doing something unplanned is fun.  While the spontaneous instinct to learn is good, our thoughts direct the learning towards success by developing plans etc.")
        Reason(68) = Reason(68) & ("Try to operate more as a hypothesis tester, rather than leaving things to chance.  Plan your activities and learn which processes work and which are not useful.")

        comment(69) = "Reason: "
        Reason(69) = "Development: "
        comment(69) = comment(69) & ("A ‘False’ answer indicates more of a focus on applications in the real world, with little attention to abstract issues. It is however through the consideration of abstract issues that deep learning occurs.")
        Reason(69) = Reason(69) & ("Learning about many things is useful.  Try to see the value in understanding abstract concepts and arguments.  You can learn a lot from these, and they are then useful for application to real world projects.")

        comment(70) = "Reason: "
        Reason(70) = "Development: "
        comment(70) = comment(70) & ("A ‘False’ answer indicates an imbalanced perception of situations which may lead to an inaccurate decision or understanding of the situation.")
        Reason(70) = Reason(70) & ("Try to consider all aspects of a problem or situation.  You can learn more about an issue by viewing it from different angles.")

        ' Index 71 = 5 × 15 − 4, so it is activistQuestion(15), the last slot of that table.
        comment(71) = "Reason: "
        Reason(71) = "Development: "
        comment(71) = comment(71) & ("A ‘False’ answer shows a careful approach but also one in which learning opportunities are not initiated. It seems likely that learning and self-development opportunities are being avoided.")
        Reason(71) = Reason(71) & ("Give new learning opportunities a chance, by being a bit more open to the unknown.")

        comment(72) = "Reason: "
        Reason(72) = "Development: "
        comment(72) = comment(72) & ("A ‘False’ answer shows insecurity in ability to succeed at difficult tasks.")
        Reason(72) = Reason(72) & ("Try to focus on past successes and find confidence based on ability.  Remember that overcoming difficulties will result in performance and growth that cannot be achieved through complacency.")

        comment(73) = "Reason: "
        Reason(73) = "Development: "
        comment(73) = comment(73) & ("A ‘True’ answer indicates a haphazard adoption of novel ideas, and does not demonstrate reasoned and emotionally intelligent action.")
        Reason(73) = Reason(73) & ("There are always advantages with new ideas but keep them in context by considering the problems association with the new ideas. In other words, be scientific and logical in the reasoning which is applied.")

        comment(74) = "Reason: "
        Reason(74) = "Development: "
        comment(74) = comment(74) & ("A ‘False’ answer indicates a practical success orientation, but one which is limited by a reluctance to engage in deep thinking and reflection.")
        Reason(74) = Reason(74) & (" Don’t be afraid to acquire knowledge for which there seems to be no immediate application.  Try to understand the value of varied knowledge which may or may not have an application at some later time.")

        ' Index 75 = 5 × 15 is the highest index written and the last reflector item. Each section
        ' table holds exactly 15 entries, so a 76th question would need a larger bound on comment
        ' and Reason and a new slot in one of the tables.
        comment(75) = "Reason: "
        Reason(75) = "Development: "
        comment(75) = comment(75) & ("A ‘False’ answer indicates a focus on outcomes with insufficient attention to important planning in the process.")
        Reason(75) = Reason(75) & ("Try to consider decision making as a series of steps instead of jumping to the end goal.  Good decisions are made based on good information.  Try to conscientiously weigh up the information you have at your disposal.")

    End Sub

    Sub SetSectionQuestions()

        'Activist Questions
        'The Activist Section (asking questions 1,6,11,16,21,26,31,36,41,46,51,56,61,66,71)
        activistQuestion(1) = 1
        ' Activist values continue in steps of five from 1; each leaves remainder 1 when divided
        ' by 5, for example 46 Mod 5 = 1.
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
        activistQuestion(15) = 71

        'Goal Setting (asking questions 2, 7,12,17,22,27,32,37,42,47,52,57,62,67,72)
        GoalQuestion(1) = 2
        ' Goal Setting values leave remainder 2 when divided by 5, so GoalQuestion(k) = 5k − 3; k
        ' = 8 gives 37.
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

        'Observation
        reflectorQuestion(1) = 5
        ' The Observation heading covers reflectorQuestion, whose values are the multiples of 5 up
        ' to 75. These lines are listed third, but each table is indexed on its own, so the order
        ' of these blocks does not affect the result.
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

        'The Theorists' Section (asking questions 3,8,13,18,23,28,33,38,43,48,53,58,63,68,73)
        theoristQuestion(1) = 3
        ' Theorist values leave remainder 3 when divided by 5, and they are exactly the indices
        ' whose comment texts describe a 'True' or 'Yes' answer.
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

        'Pragmatists' Section (asking questions 4,9,14,19,24,29,34,39,44,49,54,59,64,69,74)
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
        pragmatistQuestion(15) = 74


    End Sub

    ''' <summary>
    ''' Sends fixed HTML only and computes nothing, so every call produces the same output. Each
    ''' fragment goes to Send in a separate call, in document order, so moving a call moves its
    ''' markup on the page.
    ''' </summary>
    Sub closingstatement()
        Send("<p><font size =2></p>")
        ' The reportData div is sent and closed immediately with nothing inside. This method
        ' writes no content into it, so its id is the only thing it contributes at this point.
        Send("<div id='reportData'>")
        Send("</div>")

        ' This heading starts the closing text; the paragraph tags that follow wrap the
        ' explanatory statement sent next.
        Send("<h3><font size = 2><strong>Closing Statement</strong></h3>")
        Send("<p><font size =2>")
        Send("<p><font size =2><font size = 2>")
        ' The statement refers to five learning styles, which matches the five section tables that
        ' SetSectionQuestions fills.
        Send("The five learning styles reflect different parts of the process of learning but are inter-connected. Each style leads to a particular type of activity which can, on rare occasions, appear to be similar. Be sure therefore to read the text carefully because otherwise subtleties can be missed! Moreover, all answers to the questions reflect a style of learning of one sort or another, which may be adaptive to some environments. Be sure therefore to keep results in perspective and be prepared to seek expert assistance should you need it.")
        Send("</p>")

        Send("<p><font size =2>")
        ' The liability disclaimer is a single literal, so its wording can only be changed here.
        Send("The authors of the questionnaire and of this report writer have made every effort to make their work as accurate as possible. However the authors, distributors and publishers can take no responsibility for the accuracy of this report nor any use of the report. Sole liability for over-interpretation and incorrect use of this report and questionnaire lie with the user of this product.")
        Send("</p></font>")
        ' The run of line breaks and the horizontal rule push the footer below the body text.
        Send("<br /><br /><br /><br /><br /><br /><br /><br /><hr/>")
        ' The product label is a fixed literal rather than a value read from elsewhere, so
        ' changing it means editing this string.
        Send("<h6>Learning Styles Profiler version (LSP-III V11.02)</h6>")
        ' The doubled quotes around each alt value are how a double quote is written inside a VB
        ' string literal. The href uses single quotes, which need no escaping.
        Send("<h6>For full set of terms and conditions, please see the <a href = 'http://www.brirolor.example/terms&conditions.asp' alt=""Terms and Conditions"">Brirolor website</a></h6>")
        Send("<h6>This Program is copyright  &copy;2005</h6><br />")
        Send("<p><font size =2>The Learning Styles Profiler is marketed by <a href = 'http://www.brirolor.example' alt=""goto homepage"">Brirolor.</a></p>")
        ' These two closing tags have no matching opening tag in this method. The containers they
        ' close must already be open when closingstatement is called, and anything sent after this
        ' falls outside them.
        Send("</div>")
        Send("</div>")
        ' A final line break is sent after the containers have been closed.
        Send("<br>")

    End Sub

End Module

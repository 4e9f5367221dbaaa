Partial Module modQuestionSet

    ''' <summary>
    ''' Fills slots 1 to 132 of QS with this set's wording. Slot 0 and any slot above 132 are never
    ''' written here, so they keep whatever an earlier call left in them. Slots 1 to 132 are all
    ''' overwritten, so calling this after another set replaces that set's wording in those slots.
    ''' </summary>
    Public Sub setquestionsetUK6()




        ' The questions run in six rounds of 22 with a repeating theme per position. For example,
        ' 1, 23, 45, 67, 89 and 111 all ask about pace and energy, and 2, 24, 46, 68, 90 and 112
        ' ask about mixing with people. Inserting, removing or swapping a question moves every
        ' later item out of its place in that cycle, so change wording in place and keep the
        ' index. Every string ends with one trailing space; new wording should keep it so all
        ' entries stay uniform.
        QS(1) = "Do you normally tend to do things at a rapid rate? "

        QS(2) = "Do you like to have many social engagements? "

        ' Position 3 of the cycle, shared with 25, 47, 69, 91 and 113, which ask how temper shows
        ' itself, from swearing and outrageous threats to exaggerating a story.
        QS(3) = "Is your anger quick? "

        ' Position 4, shared with 26, 48, 70, 92 and 114, about giving or taking direction in a
        ' group; 4, 48 and 92 are worded toward holding back, while 26, 70 and 114 are worded
        ' toward taking charge.
        QS(4) = "Would you rather take orders than give them? "

        ' Position 5, shared with 27, 49, 71, 93 and 115, which ask about drive, pride in work,
        ' ambition and getting on in the world.
        QS(5) = "Do you pursue your work with relentless determination? "

        ' Position 6, shared with 28, 50, 72, 94 and 116, about holding fixed views or pressing
        ' them on others; 28 is phrased instead as learning from other cultures.
        QS(6) = "Do you think it would be a good thing if everybody shared the same ideas? "

        ' This item is worded the opposite way from the others in its position of the cycle: 29,
        ' 51 and 73 ask about aggression while this one asks about being even-tempered, so a yes
        ' here points the other way. 25, 69, 16, 104, 85 and 87 are reversed in the same manner
        ' within their own positions.
        QS(7) = "Are you considered an even-tempered person? "

        ' Position 8, shared with 30, 52, 74, 96 and 118, about self-doubt and self-worth; 30 is
        ' phrased as being sure of oneself.
        QS(8) = "Do you often have doubts about your abilities? "

        ' Position 9, shared with 31, 53, 75, 97 and 119, about sadness and low mood; 53 is
        ' phrased as being satisfied with life.
        QS(9) = "Are you often overcome by sadness? "

        ' Position 10, shared with 32, 54, 76, 98 and 120, about worry, strain and nervousness.
        QS(10) = "Are you inclined to get yourself all worked up over nothing? "

        ' Position 11, shared with 33, 55, 77, 99 and 121, about feeling that life is steered by
        ' other people or outside forces rather than by oneself.
        QS(11) = "Do you often feel that you don't have enough control over the direction your life is taking? "

        ' Position 12, shared with 34, 56, 78, 100 and 122, about health worries and bodily
        ' complaints such as faintness and palpitations.
        QS(12) = "Do you worry a lot about catching disease? "

        ' Position 13, shared with 35, 57, 79, 101 and 123, about guilt, conscience and going back
        ' over the past.
        QS(13) = "Do you often feel a strong need to confess something that you have done? "

        ' Position 14, shared with 36, 58, 80, 102 and 124, about tidiness, routine checking and
        ' upset when habits are disturbed.
        QS(14) = "Is it very important to you that everything should always be neat? "

        ' Position 15, shared with 37, 59, 81, 103 and 125, about taking chances and enjoying
        ' risk.
        QS(15) = "Would life with no danger in it be too dull for you? "

        ' Position 16, shared with 38, 60, 82, 104 and 126, about acting or speaking without
        ' stopping to think.
        QS(16) = "Before making up your mind, do you carefully consider all the advantages? "

        ' Position 17, shared with 39, 61, 83, 105 and 127, about putting things off, forgetting,
        ' inconsistency and being relied upon.
        QS(17) = "Do you often leave things to the last minute? "

        ' Position 18, shared with 40, 62, 84, 106 and 128, which weigh concern for other people's
        ' feelings against looking after one's own interests.
        QS(18) = "Would you put yourself out a great deal to help somebody who was suffering an emotional hurt? "

        ' Position 19, shared with 41, 63, 85, 107 and 129, about seeking thrills such as
        ' parachuting, fast driving, mountain climbing and space travel.
        QS(19) = "Would you like to learn to fly an airplane? "

        ' Position 20, shared with 42, 64, 86, 108 and 130; the wording in this position ranges
        ' from crying and engines to fighting games, boxing, rough activity and war stories.
        QS(20) = "Do you ever cry? "

        ' Position 21, shared with 43, 65, 87, 109 and 131, about interest in learning, research,
        ' history and serious ideas.
        QS(21) = "Are you keen about learning things even though they may have no relevance to your everyday life? "

        ' Every 22nd item (22, 44, 66, 88, 110 and 132) asks whether the respondent has ever
        ' committed a small, common lapse, rather than about a trait like the items around it.
        ' Keep new wording for these slots in that form so the six stay alike.
        QS(22) = "Have you ever taken the praise for something you knew someone else had really done? "

        ' The second round begins here. QS(n) and QS(n + 22) share a cycle position, so the
        ' position of any index n is ((n - 1) Mod 22) + 1; for 23 that is (22 Mod 22) + 1 = 1, the
        ' pace item again.
        QS(23) = "Are you happiest when you get involved in some project that calls for rapid action? "

        QS(24) = "Are you more distant than most people? "

        QS(25) = "When you are angry with someone do you wait until you have calmed down before tackling them about the incident? "

        QS(26) = "Do you express your opinions very forcefully? "

        QS(27) = "Do you strive very hard to get ahead? "

        QS(28) = "Do you think that other cultures have a lot to teach us about how to live? "

        QS(29) = "Are there times when you feel as though you would like to pick a fight with somebody? "

        QS(30) = "In general, are you pretty sure of yourself? "

        QS(31) = "Do you often feel depressed when you wake up in the mornings? "

        QS(32) = "Is life often a strain for you? "

        QS(33) = "Do you often feel that you have little influence over the things that happen to you? "

        QS(34) = "Do you frequently feel faint? "

        QS(35) = "Do you often feel as though you have done something wrong even though this feeling is not really justified? "

        QS(36) = "Do you feel very uncomfortable if your personal space gets untidy? "

        QS(37) = "Do you find that you have often crossed a road leaving your more careful companions on the other side? "

        QS(38) = "Do you generally do things without stopping to think? "

        QS(39) = "Does it often take you a long time to get started on something? "

        QS(40) = "Is love more important to you than success? "

        QS(41) = "Would you like to try parachute jumping? "

        QS(42) = "Are you curious about the working of engines? "

        QS(43) = "Would you enjoy working on a project that involved a great deal of library research? "

        QS(44) = "Were you ever greedy by helping yourself to more than your share of anything? "

        ' Third round: (44 Mod 22) + 1 = 1, so index 45 is the pace item of this round.
        QS(45) = "Do other people regard you as a very lively person? "

        QS(46) = "Do you like mixing with lots of other people? "

        QS(47) = "Are you prone to exaggeration when relating a story to your friends? "

        QS(48) = "Do you prefer to stay in the background rather than push yourself forward? "

        QS(49) = "Do you take an unusual amount of pride in your work? "

        QS(50) = "Do you believe there is only one right way of doing things? "

        QS(51) = "Have you ever felt as though you would genuinely like to physically hurt somebody? "

        QS(52) = "Are you often inclined to question your worth as a person? "

        QS(53) = "In general would you say that you are satisfied with your life? "

        QS(54) = "Do you often worry unreasonably over things that do not really matter? "

        QS(55) = "Do you often have the feeling that other people are using you? "

        QS(56) = "Do you suffer a great deal from nervous exhaustion? "

        QS(57) = "Do you often think back on how badly you have treated people in the past? "

        QS(58) = "Do you routinely check that all the lights are off before you go to bed? "

        QS(59) = "Would you enjoy fast driving? "

        QS(60) = "Do you mostly speak before thinking things out? "

        QS(61) = "Do you sometimes have a tendency to be inconsistent in your work? "

        QS(62) = "Do you usually take care of your own interests before worrying about those of other people? "

        QS(63) = "Do you sometimes do slightly dangerous things just for the sensation it gives you? "

        QS(64) = "As a child did you enjoy games involving fighting? "

        QS(65) = "Are you bored by museums that feature archaeology? "

        ' (65 Mod 22) + 1 = 22, so this closes round three with a lapse item; the parentheses and
        ' their contents are part of the shown text.
        QS(66) = "Have you ever taken anything (even a pin) that belonged to someone else? "

        ' Fourth round starts here, pairing with 1, 23 and 45.
        QS(67) = "Are you usually full of energy? "

        QS(68) = "Do you often long for social interaction? "

        QS(69) = "Would you say that your temper is well controlled? "

        QS(70) = "If you were working on a committee would you tend to take charge of things? "

        QS(71) = "Would you describe yourself as an ambitious person? "

        QS(72) = "Do you determine nearly all of your conduct in relation to a single great cause? "

        QS(73) = "Do you sometimes get so annoyed that you break crockery? "

        QS(74) = "Do you suffer from inferiority feelings? "

        QS(75) = "Is it a long time since you last felt really happy? "

        QS(76) = "Do you worry unnecessarily over things that might happen? "

        QS(77) = "Do you often feel that you are a victim of outside forces that you cannot control? "

        QS(78) = "Are you often bothered by palpitations of the heart? "

        QS(79) = "Are you often bothered by your conscience? "

        QS(80) = "Are you obsessional about locking up drawers? "

        QS(81) = "When odds are against you, do you still usually think it worth taking a chance? "

        QS(82) = "Do you often get into difficulty because you do things without thinking? "

        QS(83) = "Do you often forget little things that you are supposed to do? "

        QS(84) = "Would you befriend someone you did not really like if you thought he/she might be a useful contact? "

        QS(85) = "Would mountain climbing be too dangerous for you to consider as a sport for yourself? "

        QS(86) = "Do you enjoy watching competitive physical sports such as boxing? "

        QS(87) = "Do you like work that involves action rather than profound thought? "

        QS(88) = "Have you ever cheated at a game? "

        ' Fifth round starts here; (88 Mod 22) + 1 = 1.
        QS(89) = "Do you like to have a lot of things to do all the time? "

        QS(90) = "Do you like to be in the middle of things socially speaking? "

        QS(91) = "Do you tend to swear loudly if you trip over something? "

        QS(92) = "Do you sometimes wish you could be more assertive? "

        QS(93) = "Is achievement one of your primary values? "

        QS(94) = "Do you attempt to convert others to your own point of view on matters of morality? "

        QS(95) = "When you get very angry do you do a lot of physical things like stamping your feet? "

        QS(96) = "Are you often reticent with other people because you think they will not like you? "

        QS(97) = "Do things often seem hopeless to you? "

        QS(98) = "Are you anxious about something most of the time? "

        QS(99) = "Do you often find life difficult to cope with? "

        QS(100) = "Do you worry a great deal about your health? "

        QS(101) = "Are you often troubled by feelings of guilt? "

        QS(102) = "Are you easily irritated by things that are out of place? "

        QS(103) = "Do you quite enjoy taking risks? "

        QS(104) = "Do you usually think carefully before doing anything? "

        ' The single quotes around let things slide are literal text; inside a Visual Basic string
        ' only a double quote would have to be doubled.
        QS(105) = "Do you ever have a tendency to 'let things slide'? "

        QS(106) = "Do you tend to get very closely involved with other people so that you share their troubles? "

        ' Both speed figures sit inside one string, so a change to one unit has to be matched in
        ' the other by hand.
        QS(107) = "Would you like to ride in a racing car at 250 kilometres (150 miles) per hour? "

        QS(108) = "Do you like to engage in rough physical activity? "

        QS(109) = "Are you overcome by a sense of wonder when you visit historical monuments? "

        QS(110) = "Have you ever blamed someone for doing something you knew was really your fault? "

        ' The sixth and last round starts here; from 111 to 132 each index is its first-round
        ' partner plus 110, so QS(111) pairs with QS(1) and QS(132) with QS(22).
        QS(111) = "Are you often bubbling over with excess energy? "

        QS(112) = "Would you be very unhappy if you were prevented from making numerous social contacts? "

        QS(113) = "Are you given to making outrageous threats even though you have no intention of carrying them out? "

        QS(114) = "Do you usually make the decisions when you are with a group of people? "

        QS(115) = "Is it extremely important to you to get on in the world? "

        QS(116) = "Do you have very clear ideas about what is right? "

        QS(117) = "Do you ever get so angry with other people that you shout at them? "

        QS(118) = "Do you often think of yourself as a failure? "

        QS(119) = "Do you often feel down in the dumps? "

        QS(120) = "Are you a nervous person? "

        QS(121) = "Do you often get the feeling that it's no use trying to get anywhere in life? "

        QS(122) = "Are you considered a sickly person? "

        QS(123) = "Do you spend a great deal of time going over things that have happened in the past? "

        QS(124) = "Are you very upset if your daily habits are disturbed by unforseen events? "

        QS(125) = "Would you prefer a job involving change even though it was risky? "

        QS(126) = "Do you get so excited by new ideas that you never think of the possible snags? "

        QS(127) = "Can you always be fully relied upon? "

        QS(128) = "Can you easily disregard the feelings of other people in order to deal more expediently with them? "

        QS(129) = "If you were offered an opportunity to go round the moon in a space ship would you accept? "

        QS(130) = "Do you like war stories? "

        QS(131) = "Do you enjoy essays on serious philosophical subjects? "

        ' Last slot this routine writes: (131 Mod 22) + 1 = 22, ending round six on a lapse item.
        QS(132) = "Have you ever taken advantage of someone? "

    End Sub

End Module

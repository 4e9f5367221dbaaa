' Writes the learning-preference section of an HTML report, one block per learning style. Each
' routine pushes fixed markup and sentences through Send, which appends every string as its own
' line to file number 1. The routines splice module-level values such as Fname, HSL, HsHrL, HHL
' and AdjectiveActivist into their sentences, so those values must be set, and file 1 must be open
' for output, before any routine runs. The shared flag All_Top decides how much each routine
' writes. When it is False, each routine adds a lead-in sentence and a second list of situations
' the person finds hard; when it is True, mostly the list of favourable situations is written. The
' routines do not call each other, so the order of the output is the order in which the caller
' runs them.
Option Strict Off
Option Explicit On

Module Module2
	
	''' <summary>
	''' Writes the activist-style block: a font tag and two line breaks, an optional lead-in that
	''' uses AdjectiveActivist twice, eight favourable bullets, and, when All_Top is False, six
	''' unfavourable bullets.
	''' </summary>
	Public Sub activist2()
		Dim st As String
		
		st = "<font size =2>"
		Send(st)
		
		st = "<br>"
		Send(st)
		st = "<br>"
		Send(st)
		
		' When All_Top is True, the lead-in and its </font> are both skipped, so the list follows
		' the two breaks directly.
		If All_Top = False Then
			st = "With a " & AdjectiveActivist & " appetite for Sensation seeking and enthusiastically engaging in learning experiences " & Fname & " will be able to take " & AdjectiveActivist & " advantage of self-development learning opportunities in which:"
			st = st
			Send(st)
			st = "</font>"
			Send(st)
		End If
		' Sending an empty string still writes a blank line to the file. Browsers ignore it, so it
		' only spaces out the HTML source and does not change the rendered page.
		st = ""
		Send(st)
		
		st = "<br>"
		Send(st)
		' The <ul> is assigned here and written by the next Send, so the list always opens before
		' its first item, whatever All_Top is.
		st = "<ul>"
		
		Send(st)
		' Each bullet opens its own font tag inside the <li>. HSL is inserted verbatim with a
		' space on each side, so its text must read correctly as the start of the sentence.
		st = "<li><font size =2> " & HSL & " can leap into the learning activity without prior preparation. It is from dealing with a new situation that learning and self-development occurs.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> learning is rewarded</li>"
		st = st
		Send(st)
		st = "<li><font size =2> conditions vary so an exploratory approach to solve the solution is optimal</li>"
		st = st
		Send(st)
		st = "<li><font size =2> successful outcome is difficult to predict as decisions must be made on the basis of inadequate evidence</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " is provided with fun, variety and a stimulating learning environment and where mistakes are tolerated.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " is encouraged to provide direction.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " has the opportunity to brainstorm the solution.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " can do crisis management.</li>"
		st = st
		Send(st)
		st = "</ul>"
		Send(st)
		st = ""
		Send(st)
		
		' The second paragraph, its six-item list and the trailing empty paragraph are all inside
		' this branch, so a person flagged All_Top gets no list of hard situations.
		If All_Top = False Then
			st = "<p><font size =2><font size =2>As a " & AdjectiveActivist & " Sensation seeker, " & Fname & " will be least likely to learn from, and will find it hard to learn in situations that involve self-development such as where:"
			Send(st)
			st = "<br>"
			Send(st)
			st = "<ul>"
			Send(st)
			st = "<li><font size =2> enthusiasm is not rewarded</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " has to work in solitary or in a quiet environment.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> mistakes and learning from mistakes is not tolerated</li>"
			st = st
			Send(st)
			st = "<li><font size =2> speed of decision making is not of the essence.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " has to spend a lot of time preparing for something that does not seem worthwhile.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " has to complete repetitive or joyless tasks.</li>"
			st = st
			Send(st)
			st = "</ul>"
			Send(st)
			st = ""
			Send(st)
			st = "<p><font size =2><font size =2></p>"
			Send(st)
		End If
	End Sub
	''' <summary>
	''' Writes the goal-achievement block in the same shape as activist2: a fixed lead-in with no
	''' adjective, seven favourable bullets, and, when All_Top is False, five situations that hinder
	''' learning.
	''' </summary>
	Public Sub Goal2()
		Dim st As String
		st = "<br>"
		Send(st)
		
		' Unlike activist2, this routine writes its opening font tag inside this branch. With
		' All_Top True, no font tag is written before the list.
		If All_Top = False Then
			st = "<font size =2>"
			Send(st)
			st = "With a preference for the Goal achievement learning style, " & Fname & " will be able to take full advantage of learning experiences in which:"
			st = st
			Send(st)
			st = "</font>"
			Send(st)
		End If
		st = ""
		Send(st)
		st = "<br>"
		Send(st)
		st = "<ul>"
		Send(st)
		st = "<li><font size =2> " & HSL & " can plan ahead and evaluate what needs to be done.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> self-confidence is seen positively</li>"
		st = st
		Send(st)
		st = "<li><font size =2> difficult goals need to be set and developed</li>"
		st = st
		Send(st)
		st = "<li><font size =2> specific goals are set</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HsHrL & " strategic plans are considered important.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " is encouraged to take charge and provide direction.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " has the opportunity to self-develop.</li>"
		st = st
		Send(st)
		st = "</ul>"
		Send(st)
		st = ""
		Send(st)
		
		' The closing empty paragraph is written only in this branch. With All_Top True, the block
		' ends right after the first list and a blank line.
		If All_Top = False Then
			st = "<p><font size =2><font size =2>As a Goal oriented achiever, " & Fname & " will be least likely to learn from, and will find it hard to learn in situations that involve:"
			st = st
			Send(st)
			st = "<br>"
			Send(st)
			st = "<ul>"
			Send(st)
			st = "<li><font size =2> rapid unplanned action</li>"
			st = st
			Send(st)
			st = "<li><font size =2> relaxed approaches.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> working with people who are unused to being directed</li>"
			st = st
			Send(st)
			st = "<li><font size =2> working with people who do not want to progress towards a goal in a planned manner.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> things which are too easy.</li>"
			st = st
			Send(st)
			st = "</ul>"
			Send(st)
			st = ""
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
		End If
	End Sub
	
	''' <summary>
	''' Writes the deep-learning block: five favourable bullets always, then, when All_Top is False,
	''' four situations that are hard to learn from.
	''' </summary>
	Public Sub pragmatist2()
		Dim st As String
		
		st = "<br>"
		Send(st)
		
		If All_Top = False Then
			st = "<font size =2>"
			Send(st)
			st = "With a preference for being a Deep learning achiever " & Fname & " will be able to take full advantage of learning experiences in which:"
			st = st
			Send(st)
			st = "</font>"
			Send(st)
		End If
		st = ""
		Send(st)
		st = "<ul>"
		Send(st)
		st = "<li><font size =2><font size =2> the learning activity requires thought, careful planning and lots of abstract knowledge.</li>"
		st = st
		Send(st)
		st = "<li><font size =2><font size =2> the solution is not straightforward.</li>"
		st = st
		Send(st)
		st = "<li><font size =2><font size =2> it takes a long time to get tangible results.</li>"
		st = st
		Send(st)
		st = "<li><font size =2><font size =2> deep rooted problems have to be overcome.</li>"
		st = st
		Send(st)
		' The closing </ul> is part of this last item's string rather than a separate Send. Any
		' text changed here must keep it, or the list stays open.
		st = "<li><font size =2><font size =2> it is hard to see the outcome.</li></ul>"
		st = st
		Send(st)
		
		' The lead-in for the second list names the person through HSL rather than Fname, unlike
		' the first lead-in.
		If All_Top = False Then
			st = "<p><font size =2><font size =2>As a Deep learning achiever, " & HSL & " will find it hard to learn from the following types of learning experiences:"
			st = st
			Send(st)
			st = ""
			Send(st)
			st = "<ul>"
			Send(st)
			st = "<li><font size =2><font size =2> the learning activity will lead to a rapid end result.</li>"
			st = st
			Send(st)
			st = "<li><font size =2><font size =2> the end result is more practical than intellectual.</li>"
			st = st
			Send(st)
			st = "<li><font size =2><font size =2> " & HSL & " has to work directly on the solution without having had a chance to think about it.</li>"
			st = st
			Send(st)
			st = "<li><font size =2><font size =2>  others (such as experts) are not available to provide direction and focus when the solution is not clear.</li>"
			st = st
			Send(st)
			st = "</ul>"
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
		End If
	End Sub
	
	''' <summary>
	''' Writes the conscientious-achiever block: six favourable bullets always, then a six-item list
	''' of challenging situations when All_Top is False. It always finishes with a blank line.
	''' </summary>
	Public Sub reflector2()
		Dim st As String
		
		st = "<br>"
		Send(st)
		
		If All_Top = False Then
			st = "<font size =2>"
			Send(st)
			st = "<font size =2>With a preference for the Conscientious achiever style, " & HSL & " will learn best from situations that involve the following type of activities:"
			st = st
			Send(st)
			st = "</font>"
			Send(st)
		End If
		st = ""
		Send(st)
		st = "<ul>"
		Send(st)
		
		st = "<li><font size =2> " & HSL & " is given a position of responsibility.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " is allowed to assess the situation and thereby make an informed opinion before being asked to give feedback.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " is encouraged to conduct a thorough investigation and report an accurate and well thought out analysis of the results.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> it is not necessary to come to a fast and perhaps erroneous opinion.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> when it is important to be wise before resolution as opposed to after it.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> hard work is valued and will lead to sucess.</li>"
		st = st
		Send(st)
		st = "</ul>"
		Send(st)
		' The line break is written whatever All_Top is, so it separates this block from whatever
		' follows even when the challenging list is skipped.
		st = "<br>"
		Send(st)
		
		If All_Top = False Then
			st = " As a Conscientious Achiever  " & Fname & " will find the following learning experiences challenging:"
			st = st
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
			st = "<ul>"
			Send(st)
			st = "<li><font size =2> " & HSL & " is required to make snap decisions without the luxury of prior information or time to fully comprehend the information.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " is required to produce spontaneous responses.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> others dictate how things should be done."
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " has to produce immediate results and may therefore have to sacrifice quality of research.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " is required to take an unethical stance.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> others undermine or do not value reliability and responsibility.</li>"
			st = st
			Send(st)
			st = "</ul>"
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
		End If
		st = ""
		Send(st)
	End Sub
	
	''' <summary>
	''' Writes the emotional-intelligence block: six favourable bullets, an optional four-item list
	''' of disliked activities, and then a summary paragraph about using all the checklists.
	''' </summary>
	Public Sub theorist2()
		Dim st As String
		
		st = "<br>"
		Send(st)
		
		If All_Top = False Then
			st = "<font size =2>"
			Send(st)
			st = "<font size =2>With a preference for the Emotionally intelligent learning style, " & Fname & " will be an excellent learner from activities in which:"
			st = st
			Send(st)
			st = "</font>"
			Send(st)
		End If
		
		st = ""
		Send(st)
		st = "<br>"
		Send(st)
		st = "<ul>"
		Send(st)
		st = "<li><font size =2> independent and autonomous thinking is valued.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> a problem has a scientific and rationale explanation.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " has the time and opportunity to determine underlying logic.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> " & HSL & " has the opportunity to apply logic to the learning activity.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> the theory from a solved problem can be translated into the theory for a new problem.</li>"
		st = st
		Send(st)
		st = "<li><font size =2> emotional consistency is valued.</li>"
		st = st
		Send(st)
		st = "</ul>"
		Send(st)
		st = ""
		Send(st)
		
		' This break is written whatever All_Top is, so a person flagged All_Top still gets one
		' break between the favourable list and the summary.
		st = "<br>"
		Send(st)
		If All_Top = False Then
			st = "As primarily an Emotionally intelligent learner, " & Fname & " will least prefer learning from, and may dislike being involved in activities in which:"
			st = st
			Send(st)
			st = ""
			Send(st)
			st = "<br>"
			Send(st)
			st = "<ul>"
			Send(st)
			st = "<li><font size =2> " & HSL & " must rely upon chance as opposed to good management of the situation.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> " & HSL & " must defer to irrational or chance decisions made by others.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> there does not seem to be a rational basis to the learning situation.</li>"
			st = st
			Send(st)
			st = "<li><font size =2> the content is intuitive or emotionally laden.</li>"
			st = st
			Send(st)
			st = "</ul>"
			Send(st)
			st = ""
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
		End If
		
		' The summary is written outside any All_Top check, so it is always written whenever
		' theorist2 runs. No other routine here writes this summary.
		st = "<br>"
		Send(st)
		' The summary mixes Fname with HHL, HsHrL and HSL in one long string, so all four values
		' must be set before theorist2 runs.
		st = "" & Fname & " should find these checklists useful in directing " & HHL & " to learning activities which match with " & HsHrL & " learning style, or which suggest learning situations with which " & HSL & " will struggle. Conversely, " & HSL & " needs to remember that engaging in learning activities that " & HSL & " is not ideally suited can, over time, strengthen these learning methods."
		
		Send(st)
		st = ""
		Send(st)
	End Sub
	''' <summary>
	''' All routines in both modules write through here. PrintLine writes inp followed by a line
	''' terminator to file number 1, which is hardcoded, so the caller must open that file for
	''' output first. The routine only reads inp, so passing it ByRef leaves the caller's string
	''' unchanged.
	''' </summary>
	Public Sub Send(ByRef inp As String)
		Dim FileHan As Integer
		FileHan = 1
		PrintLine(FileHan, inp)
	End Sub
End Module

' Writes the report section that helps the person choose training courses. PrintIntro3 writes a
' numbered heading and an introduction, each style routine writes a short set of questions to ask
' before attending, and footer3 adds closing advice. All output goes through Send, so file number
' 1 must be open, and values such as Fname, HSL, HHL, HsHrL and part must be set beforehand. Only
' PrintIntro3 reads All_Top or changes shared state: it advances the part counter so the next
' section heading gets the next number.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module3
	
	''' <summary>
	''' Writes the activist questions. Each question sits in its own paragraph, opened with two font
	''' tags and ending in a blank line and &lt;/p&gt;. The fourth paragraph holds two questions on
	''' consecutive file lines, so the browser renders them as one run of text.
	''' </summary>
	Public Sub activist3()
		Dim st As String
		st = "<p><font size =2></p>"
		Send(st)
		st = "<br>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will " & Fname & " have the opportunity to leap into the learning activity without a great deal of preparation?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will the situation be novel and rewarding (i.e. stimulating, fun, absorbing)?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will there be lots of varied and relatively short term activities that will maintain attention?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will there be an opportunity to be in the limelight?"
		st = st
		Send(st)
		st = "Will 'real learning' in which mistakes are made be valued?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		' The two empty paragraphs at the end only add vertical spacing before the next block of
		' questions.
		st = "<p><font size =2><font size =2></p>"
		Send(st)
		st = "<p><font size =2><font size =2></p>"
		Send(st)
	End Sub
	
	''' <summary>
	''' Writes the closing advice as one line, with no paragraph or font markup of its own, so it
	''' takes whatever formatting is still open in the output.
	''' </summary>
	Public Sub footer3()
		Dim st As String
		st = "It would be a good idea for " & Fname & " to pose these questions to the organizer of the learning activity so that " & HSL & " can choose the one most suited to " & HsHrL & " learning style and which will therefore be the most cost-effective form of learning."
		Send(st)
	End Sub
	
	''' <summary>
	''' Writes four goal-achievement questions in the same paragraph pattern as activist3, then two
	''' empty paragraphs for spacing.
	''' </summary>
	Public Sub Goal3()
		Dim st As String
		st = "<p><font size =2><font size =2></p>"
		Send(st)
		st = "<br>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will " & Fname & " have the opportunity to develop along a planned trajectory?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will the situation be interesting?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will there be lots of tasks, challenges and objectives?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2>"
		Send(st)
		st = "Will there be an opportunity to be methodological in approach?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2><font size =2></p>"
		Send(st)
		st = "<p><font size =2></p>"
		Send(st)
	End Sub
	
	''' <summary>
	''' Writes three deep-learning questions. Here the blank line comes after &lt;/p&gt; rather than
	''' before it, which makes no difference once the HTML is rendered.
	''' </summary>
	Public Sub pragmatist3()
		Dim st As String
		st = "<p><font size =2></p>"
		Send(st)
		st = "<br>"
		Send(st)
		st = "<p><font size =2><font size = 2>"
		Send(st)
		st = "Will the learning activity particularly focus on strategic and reflective issues?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
		st = "<p><font size =2><font size = 2>"
		Send(st)
		st = "Will " & HSL & " have the chance to read around about the subject?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
		st = "<p><font size =2><font size = 2>"
		Send(st)
		st = "Will the focus be on understanding as opposed to implementing a solution?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
		st = "<p><font size =2></p>"
		Send(st)
		st = "<p><font size =2></p>"
		Send(st)
	End Sub
	
	''' <summary>
	''' Writes the section heading with the current part number and then advances part. For example,
	''' part = 3 gives "PART 3: Choosing the optimal learning opportunities" and leaves part at 4
	''' for the next numbered heading.
	''' </summary>
	Public Sub PrintIntro3()
		Dim i As Short
		Dim st As String
		st = "<strong><h3><font size =2>PART " & part & ": Choosing the optimal learning opportunities</h3></strong>"
		Send(st)
		part = part + 1
		st = "<p><font size =2></p><font size = 2>"
		Send(st)
		
		' For an All_Top person, a single paragraph recommends a variety of delivery styles.
		' Otherwise, the text introduces the list of questions that the style routines write next.
		If All_Top = True Then
			st = "<p><font size =2>Since " & Fname & " is a high scorer in all four conscious learning styles, " & HSL & " will probably benefit from most types of training course. A variety of delivery styles will however stimulate and encourage " & HHL & ", more than a reliance on one single style."
			Send(st)
			st = "<p><font size =2></p>"
			Send(st)
			st = ""
			Send(st)
		Else
			st = "<p><font size =2><font size = 2>A training program of some sort is the most likely form of contact " & HSL & " will have with a learning experience."
			st = st
			Send(st)
			If i <> 0 Then
				st = "Most courses do not specify the learning style they are aimed at and this must therefore be inferred from the description of the teaching methods.  A useful way to determine if a course is suitable is to speak directly with the coordinator prior to attendance."
				st = st
				Send(st)
			End If
			st = "The following is a list of important questions " & HSL & " should ask, enabling " & HHL & " to make an informed choice as to whether learning opportunities will be maximized."
			st = st
			Send(st)
			st = ""
			Send(st)
			st = ""
			Send(st)
		End If
	End Sub
	
	''' <summary>
	''' Writes eight reflector questions about planning, trainer knowledge and preparation time.
	''' Fname, HsHrL, HSL and HHL are spliced into three of them.
	''' </summary>
	Public Sub reflector3()
		Dim st As String
		st = "<p><font size =2></p>"
		Send(st)
		st = "<br>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will the training course be well planned and thought through?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will the trainer be very knowledgeable about the subject and its background?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will the subject area be covered in a deep and detailed manner?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will there be plenty of preparation time for " & Fname & " to gather " & HsHrL & " thoughts before " & HSL & " must provide " & HsHrL & " opinion?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will " & HSL & " be given plenty of information and time to assemble a wise point of view?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will there be a wide selection of conflicting information for " & HHL & " to consider?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will hard work be valued?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will others be reliable and take the learning experience seriously?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
	End Sub
	''' <summary>
	''' Writes five theorist questions. Unlike the other style routines, it starts with a line break
	''' only, without the empty leading paragraph.
	''' </summary>
	Public Sub theorist3()
		Dim st As String
		st = "<br>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will " & Fname & " be able to work independently and autonomously?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will " & HSL & " be able to think scientifically about the problem?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Is the experience organized into logical and sensible sequences?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will " & HSL & " have the opportunity to get to the heart of the problem and examine the issues which have caused it?"
		st = st
		Send(st)
		st = ""
		Send(st)
		st = "</p>"
		Send(st)
		st = "<p><font size =2>"
		Send(st)
		st = "Will other participants have this detached and objective approach?"
		st = st
		Send(st)
		st = "</p>"
		Send(st)
		st = ""
		Send(st)
	End Sub
End Module

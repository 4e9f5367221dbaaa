' Runs one questionnaire session. Questionset_Main checks the entry form, loads the chosen
' question set, copies the respondent's details into module fields and decides which scales and
' how many items to ask. SendQuestions then moves the shared index qu through items 1 to 440,
' showing only items whose scale is in the chosen list until the quota is met. When qu reaches
' 441, GoToAnalysis takes a profile credit and WriteScores stores the respondent and all 440
' answers as a new Profiles row in EPP.mdb. SendFirstPage resets qu to 1, and the private New
' fields must be filled before WriteScores runs.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modQuestionSet
	''' <summary>
	''' Respondent details, copied from the entry form by Questionset_Main and written into the new
	''' profile by WriteScores.
	''' </summary>
	Dim NewOccupation As String
	Dim NewEthnicity As String
	Dim NewAge As String
	''' <summary>
	''' WriteScores may add a "#n" suffix to this when the address is already stored.
	''' </summary>
	Dim NewReplyTo As String
    ''' <summary>
    ''' SendQuestions compares this with NoOfQuestions to stop showing items once the quota is
    ''' reached, and uses it as the slot index into LastQuestions.
    ''' </summary>
    Public nQuestionsAsked As Short
    ''' <summary>
    ''' Both are written into the new profile, and last_qtype is also copied to every profile that
    ''' shares the password.
    ''' </summary>
    Public last_questionset As String
    Public last_qtype As String
    Public strNormDir As String
	Public bBrowser As Boolean
	Public e1value() As Integer
	Public e2value() As Integer
	Public e3value() As Integer
	Public e4value() As Integer
	Public e5value() As Integer
	Public e6value() As Integer
	Public e7value() As Integer
	Public n1value() As Integer
	Public n2value() As Integer
	Public n3value() As Integer
	Public n4value() As Integer
	Public n5value() As Integer
	Public n6value() As Integer
	Public n7value() As Integer
	Public p1value() As Integer
	Public p2value() As Integer
	Public p3value() As Integer
	Public p4value() As Integer
	Public p5value() As Integer
	Public p6value() As Integer
	Public p7value() As Integer
	Public E1norm() As Integer
	Public E2norm() As Integer
	Public E3norm() As Integer
	Public E4norm() As Integer
	Public E5norm() As Integer
	Public E6norm() As Integer
	Public E7norm() As Integer
	Public N1norm() As Integer
	Public N2norm() As Integer
	Public N3norm() As Integer
	Public N4norm() As Integer
	Public N5norm() As Integer
	Public N6norm() As Integer
	Public N7norm() As Integer
	Public P1norm() As Integer
	Public P2norm() As Integer
	Public P3norm() As Integer
	Public P4norm() As Integer
	Public P5norm() As Integer
	Public P6norm() As Integer
	Public P7norm() As Integer
	Public Evalue() As Double
	Public Enorm() As Double
	Public Nvalue() As Double
	Public Nnorm() As Double
	Public Pvalue() As Double
	Public Pnorm() As Double
	Public Lvalue() As Double
	Public Lnorm() As Double
	Sub WriteScores()
		Dim r As Object
		Dim Enter_1st As Object
		Dim qd As DAO.QueryDef

        ' Opens EPP.mdb under ProgramPath in the default workspace; the database and workspace are
        ' closed at the end of the method.
        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(ProgramPath & "\EPP.mdb", False, False, System.Reflection.Missing.Value)

		Dim bDisplayOptions As Boolean
		Dim NextK As Short
		' Matches rows whose ReplyTo equals the new address or is that address followed by "#", so earlier suffixed
		' copies such as "x#1" are counted as well.
		Querie = "PARAMETERS pReplyTo Text ( 255 ); SELECT * FROM Profiles WHERE ReplyTo = [pReplyTo] or ReplyTo LIKE [pReplyTo] & '[#]*'"
		' The address goes in as a parameter value, not as part of the SQL text, and [#] makes "#"
		' literal because in Jet LIKE a bare # matches any digit.
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pReplyTo").Value = NewReplyTo & ""
        rs = qd.OpenRecordset()
		NextK = 0
		' Counts the matches by walking to EOF. For example, stored rows "a@b" and "a@b#1" give
		' NextK = 2, so the new address becomes "a@b#2".
		Do Until rs.EOF
			rs.MoveNext()
			NextK = NextK + 1
		Loop 
		If NextK > 0 Then
			MsgBox("A person with the input email address of [" & NewReplyTo & "] is already in the database. To make the present profile identifiable as being different from the previous profile(s), the email address has been adjusted and is recorded as [" & NewReplyTo & "#" & NextK & "]")
			NewReplyTo = NewReplyTo & "#" & NextK
		End If
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Profiles WHERE Password = [pPassword]"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pPassword").Value = Password & ""
        ' Opened only as an updatable recordset to append to; the existing rows it selects are not
        ' edited.
        Profiles = qd.OpenRecordset()
		scantext(NewFullname)

		Profiles.AddNew()
        Profiles.Fields("FullName").Value = NewFullname
        Profiles.Fields("LastName").Value = NewSirname
        Profiles.Fields("FirstName").Value = Newfirstname
		Profiles.Fields("Sex").Value = NewSex
        Profiles.Fields("Replyto").Value = NewReplyTo
        Profiles.Fields("Password").Value = Password
		Profiles.Fields("Age").Value = NewAge
        Profiles.Fields("Ethnicity").Value = NewEthnicity
		Profiles.Fields("Occupation").Value = NewOccupation
		Profiles.Fields("Questiontype").Value = Questiontype
		Profiles.Fields("QuestionSet").Value = QuestionSetGiven
		Profiles.Fields("Last_QuestionSet").Value = last_questionset
		Profiles.Fields("last_qtype").Value = last_qtype
		Profiles.Fields("QuestionSetUsed").Value = AdministratorsPage.drpQuestionSetStnd.Text
        ' A Yes/No field is never Null: a fresh row reads False, so it is not set to True here.
        If IsDBNull(Profiles.Fields("Display_Options").Value) Then
            bDisplayOptions = True
            Profiles.Fields("Display_Options").Value = bDisplayOptions
        End If
		
		' Qtype holds "short", "long", or the name of the custom set.
		If ShortQ Then
			Profiles.Fields("Qtype").Value = "short"
		ElseIf LongQ Then 
			Profiles.Fields("Qtype").Value = "long"
		Else
			Profiles.Fields("Qtype").Value = AdministratorsPage.drpQuestionSet.Text
		End If
        ' Stores answers QLL(1..440) as four strings of 110 values each, with a comma after every
        ' value including the last. Items that were skipped hold 0, as set by SendQuestions.
        For r = 1 To 110
            Enter_1st = Enter_1st & QLL(r) & ","
        Next 
		Profiles.Fields("FirstQuarter").Value = Enter_1st
		Enter_1st = ""
		For r = 111 To 220
            Enter_1st = Enter_1st & QLL(r) & ","
		Next 
		Profiles.Fields("SecondQuarter").Value = Enter_1st
		Enter_1st = ""
		For r = 221 To 330
            Enter_1st = Enter_1st & QLL(r) & ","
		Next 
		Profiles.Fields("ThirdQuarter").Value = Enter_1st
		Enter_1st = ""
		For r = 331 To 440
            Enter_1st = Enter_1st & QLL(r) & ","
		Next 
		Profiles.Fields("FourthQuarter").Value = Enter_1st
		Enter_1st = ""

        ' The new row is saved and closed before the bulk update, so the update below also reaches
        ' it.
        Profiles.Update(1, False)
        Profiles.Close()
		' Sets last_qtype on every profile whose Password matches, not only on the new row.
		Querie = "PARAMETERS pLastQtype Text ( 255 ), pPassword Text ( 255 ); Update Profiles set last_qtype = [pLastQtype] WHERE Password = [pPassword]"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pLastQtype").Value = last_qtype & ""
		qd.Parameters("pPassword").Value = Password & ""
		qd.Execute()
        db.Close()
        ws.Close()

	End Sub
	
	
	''' <summary>
	''' The credit is taken before the scores are written and before the completion screen is shown.
	''' </summary>
	Sub GoToAnalysis()
		KeyDisplay.RemoveOneProfileCredit()
		WriteScores()
		Question.Hide()
		ProfileComplete.Show()
	End Sub
	
	Public Sub Questionset_Main()
		Dim OneOfThree As Object
		Dim Candidate As String
		' Each test compares the exact dropdown text, so any text not listed here loads no set. No
		' loader runs unless one of the three options is checked.
		If AdministratorsPage.ShortLong(0).Checked Or AdministratorsPage.ShortLong(1).Checked Or AdministratorsPage.ShortLong(2).Checked Then
			If AdministratorsPage.drpQuestionSetStnd.Text = "UK English (20)   (default)" Then
				SetQuestionSet()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "UK English (12)" Then
				setquestionsetUK12()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "UK English (6)" Then
				setquestionsetUK6()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "UK English Simple (20)" Then
				SetQuestionSetSimple()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "US English Simple (20)" Then
				SetQuestionSetSimpleUS()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "US English (20)" Then
				SetQuestionSetUS()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "US English (12)" Then
				setquestionsetUS12()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "US English (6)" Then
				setquestionsetUS6()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "Spanish (20)" Then
                SetQuestionSetSpanish20()
            End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "Spanish (12)" Then
				setquestionnaireSpanish12()
			End If
			If AdministratorsPage.drpQuestionSetStnd.Text = "Spanish (6)" Then
				SetquestionnaireSpanish6()
			End If
            If AdministratorsPage.drpQuestionSetStnd.Text = "Indonesian (20)" Then
                SetQuestionSetIndonesian20()
            End If
            If AdministratorsPage.drpQuestionSetStnd.Text = "Indonesian (12)" Then
                setquestionsetIndonesion12()
            End If
            If AdministratorsPage.drpQuestionSetStnd.Text = "Indonesian (6)" Then
                setquestionnaireIndonesian6()
            End If
        End If
		
		' All five fields are required, and whitespace alone counts as empty. On failure only the
		' message appears, and nothing is stored or shown.
		If Len(Trim(QuestionaireMainScreen.FirstName.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.Surname.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.txtReplyTo.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.txtAge.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.txtOccupation.Text)) = 0 Then
			OneOfThree = MsgBox("Some information is missing from the previous page - all fields are mandatory.  Please complete the form and re-submit.")
		Else
			NewFirstname = Trim(QuestionaireMainScreen.FirstName.Text)
			NewSirname = Trim(QuestionaireMainScreen.Surname.Text)
			NewFullname = NewFirstname & " " & NewSirname
			' Any gender other than "Male" is stored as "F".
			If AdministratorsPage.cmbGender.Text = "Male" Then
				NewSex = "M"
			Else
				NewSex = "F"
			End If
			NewReplyTo = Trim(QuestionaireMainScreen.txtReplyTo.Text)
			NewAge = Trim(QuestionaireMainScreen.txtAge.Text)
			NewOccupation = Trim(QuestionaireMainScreen.txtOccupation.Text)
            NewEthnicity = Trim(AdministratorsPage.txtEthnicity.Text)
			For x = 0 To MainForm.Candidate.Items.Count - 1
				If MainForm.Candidate.Items.Item(CInt(x)) <> "none" Then
					If Candidate = VB.Mid(MainForm.Candidate.Items.Item(CInt(x)), InStr(1, MainForm.Candidate.Items.Item(CInt(x)), ";") + 1) Then
						OneOfThree = MsgBox("This Individual Already Exists in the Database as a CLIENT", MsgBoxStyle.OKOnly, "Already Exists")
						Exit Sub
					End If
				End If
			Next x
			Question.Show()
			QuestionaireMainScreen.Hide()

            Call setloadingscales()
			
			ShortQ = False
			LongQ = False
			CustQ = False
			' The short form uses ten scale codes with 20 items each, giving 200. A set name
			' containing "6" gives 60 and one containing "12" gives 120. "(20)" contains neither,
			' so it stays at 200.
			If AdministratorsPage.ShortLong(0).Checked Then
				ShortQ = True
				Questionnaire = "E1 E2 E4 N1 N2 N3 P1 P2 P3 L"
				NoOfQuestions = 200
				If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "6") <> 0 Then
					NoOfQuestions = 60
				End If
				If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "12") <> 0 Then 
					NoOfQuestions = 120
				End If
				QuestionSetGiven = AdministratorsPage.drpQuestionSetStnd.Text
			ElseIf AdministratorsPage.ShortLong(1).Checked Then
				' The long form uses 22 scale codes, so the quotas are 440 = 22×20, 132 = 22×6 and
				' 264 = 22×12.
				LongQ = True
				Questionnaire = "E1 E2 E3 E4 E5 E6 E7 N1 N2 N3 N4 N5 N6 N7 P1 P2 P3 P4 P5 P6 P7 L"
				NoOfQuestions = 440
				If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "6") <> 0 Then
					NoOfQuestions = 132
				End If
				If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "12") <> 0 Then
					NoOfQuestions = 264
				End If
				QuestionSetGiven = AdministratorsPage.drpQuestionSetStnd.Text
			Else
				QuestionSetGiven = AdministratorsPage.drpQuestionSet.Text
				CustQ = True
                ff = FreeFile()
                ' If the file is missing, a message is shown and the method exits without calling
                ' SendQuestions.
                If Dir(ProgramPath & "/" & AdministratorsPage.drpQuestionSet.Text & ".qs") = "" Then
                    MsgBox("This questionset does not exist - please select one from the drop-down menu only")
                    Exit Sub
                Else
                    FileOpen(ff, ProgramPath & "/" & AdministratorsPage.drpQuestionSet.Text & ".qs", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
                    Input(ff, Questiontype)
                    Input(ff, Questionnaire)
                    Input(ff, NoOfQuestions)
                    FileClose(ff)
                    If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "6") <> 0 Then
                        ' This counts the codes in Questionnaire as two characters plus a space
                        ' each. For example, "E1 N1 P1" is 8 characters, (8+1)/3 = 3 codes, and
                        ' 3×6 = 18 items.
                        NoOfQuestions = CShort(((Len(Questionnaire) + 1) / 3) * 6)
                    End If
                    If InStr(1, AdministratorsPage.drpQuestionSetStnd.Text, "12") <> 0 Then
                        NoOfQuestions = CShort(((Len(Questionnaire) + 1) / 3) * 12)
                    End If
                End If
			End If
			back_prs = True
			SendQuestions()
		End If
	End Sub
	
	''' <summary>
	''' Resets the item index so the next session starts from item 1.
	''' </summary>
	Public Sub SendFirstPage()
		qu = 1
		QuestionaireMainScreen.Refresh()
		QuestionaireMainScreen.Show()
		QuestionaireMainScreen.FirstName.Focus()
	End Sub
	
	Public Sub SendQuestions()
		Dim NewQuestion As Boolean
		
		' 441 is one past the last item, so reaching it means all 440 items have been examined.
		If qu = 441 Then
			GoToAnalysis()
		Else
			NewQuestion = False
			Do Until newquestion = True Or qu = 441
				' The InStr substring test shows an item only if its scale code appears in
				' Questionnaire and the quota is not yet met. Otherwise its answer is zeroed and
				' qu moves on, so after the quota is reached every remaining item is zeroed until
				' qu hits 441. A shown item leaves qu pointing at itself.
				If InStr(1, Questionnaire, QLoadscale(qu)) > 0 And nQuestionsAsked < CInt(NoOfQuestions) Then
					Question.CSQuestion.Text = QS(qu)
					Question.QNumHidden.Text = qu
					LastQuestions(nQuestionsAsked) = qu
                    NewQuestion = True
                    LastQuestion = nQuestionsAsked
				Else
					QLL(qu) = 0
					qu = qu + 1
				End If
			Loop 
			
			' The displayed question number is the count already asked plus one.
			Question.Label2.Text = CStr(nQuestionsAsked + 1)
			' Skipping can exhaust the list within this same call, so the analysis starts
			' immediately.
			If qu = 441 Then
				GoToAnalysis()
			End If
		End If
	End Sub
End Module

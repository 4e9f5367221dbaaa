' Collects a person's details from the entry screen, checks them, rejects anyone already in the
' main form's client list, then presents 75 fixed statements one at a time. The steps share
' module-level state (qu, QS, QLL and the New* fields) rather than passing arguments.
' SendFirstPage clears the entry form and sets qu to 1. Questionset_Main loads the statements,
' captures the fields and shows the first question. SendQuestions shows statement qu until qu
' reaches 76, when GoToAnalysis appends a Users row with the details and the scores and then shows
' the completion form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module DALDARELLiteQuestionSet
    ''' <summary>
    ''' Must run only after Questionset_Main has filled the New* fields and all 75 QLL entries hold
    ''' a value, because it copies them straight into a new record.
    ''' </summary>
    Public Sub GoToAnalysis()
        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        ' Embedded single quotes are doubled so the password stays inside the SQL literal; the
        ' recordset is opened only so AddNew can append a row to Users.
        Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "'"
        Profiles = db.OpenRecordset(Querie)
        ScanText(NewFullname)
        Profiles.AddNew()
        ' 61 is the longest full name Questionset_Main can build: 30 first-name characters, one
        ' space, 30 surname characters.
        Profiles.Fields("FullName").Value = Left$(Trim$(NewFullname), 61)
        Profiles.Fields("LastName").Value = Left$(Trim$(NewSirname), 30)
        Profiles.Fields("FirstName").Value = NewFirstname
        Profiles.Fields("Sex").Value = NewSex
        If NewAge = "" Then
            Profiles.Fields("Age").Value = 0
        Else
            Profiles.Fields("Age").Value = NewAge
            ' A non-numeric age such as "abc" is first assigned and then overwritten with 0, so a
            ' numeric value ends up stored.
            If Not IsNumeric(NewAge) Then
                Profiles.Fields("Age").Value = 0
            End If
        End If
        Dim Boo As Boolean
        ' This reads the new record's default value; Display_Options is set to True only when that
        ' default is null.
        If IsDBNull(Profiles.Fields("Display_Options").Value) Then
            Boo = True
            Profiles.Fields("Display_Options").Value = Boo
        End If
        If NewEMNO = "" Then
            Profiles.Fields("EMNO").Value = "EMNO Not Provided"
        Else
            Profiles.Fields("EMNO").Value = NewEMNO
        End If

        If NewPhone = "" Then
            Profiles.Fields("Phone").Value = "Phone Not Provided"
        Else
            Profiles.Fields("Phone").Value = NewPhone
        End If
        Profiles.Fields("Phone").Value = NewPhone
        Profiles.Fields("Replyto").Value = NewReply_to
        Profiles.Fields("Comp").Value = NewJobType
        Profiles.Fields("Date").Value = Today
        Profiles.Fields("time").Value = TimeOfDay
        Dim Prof1 As String
        Prof1 = ""
        ' Joins QLL(1) to QLL(75) with 74 commas and no trailing comma. For example, scores 3, 5,
        ' …, 2 become "3,5,…,2".
        For x = 1 To 75
            Prof1 = Prof1 & QLL(x)
            If Not x = 75 Then
                Prof1 = Prof1 & ","
            End If
        Next x
        Profiles.Fields("Scores").Value = Prof1
        Profiles.Fields("Password").Value = Password
        ' The record is committed before the recordset, database and workspace are closed in
        ' reverse order of opening.
        Profiles.Update(1, False)
        Profiles.Close()
        db.Close()
        ws.Close()
        ' Control moves to the completion form, which decides whether the program ends or returns
        ' to startup.
        Question.Hide()
        ProfileComplete.Show()
    End Sub

    Public Sub Questionset_Main()
        Dim A As Integer
        ' The statements are reloaded on every attempt, so QS is ready before SendQuestions reads
        ' it even if an earlier attempt was rejected.
        SetQuestionSet()
        ' Each check shows a message and returns without touching any state, so the user can
        ' correct the entry and submit again.
        If Len(Trim(QuestionaireMainScreen.FirstName.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.Surname.Text)) = 0 Then
            A = MsgBox("Please enter a Name and/or Surname")
            Exit Sub
        End If
        If Len(Trim(QuestionaireMainScreen.txtAge.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.txtEMNO.Text)) = 0 Then
            A = MsgBox("Please enter your age and employee number or department.  ")
            Exit Sub
        End If
        If Len(Trim(QuestionaireMainScreen.FirstName.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.Surname.Text)) = 0 Then
            A = MsgBox("Please enter a Name and/or Surname")
            Exit Sub
        End If
        If Len(Trim(QuestionaireMainScreen.txtPhone.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.txtJobType.Text)) = 0 Then
            A = MsgBox("Please enter your phone number and/or general job description")
            Exit Sub
        End If

        ' Both parts are trimmed and cut to 30 characters before they are joined. That limits
        ' NewFullname to 61 characters, which matches the cut in GoToAnalysis.
        NewFirstname = Left$(Trim$(QuestionaireMainScreen.FirstName.Text), 30)
        NewSirname = Left$(Trim$(QuestionaireMainScreen.Surname.Text), 30)
        NewFullname = NewFirstname & " " & NewSirname
        ' Anything other than option 0 being checked, including neither option being checked, is
        ' recorded as "F".
        If QuestionaireMainScreen.Sex(0).Checked = True Then
            NewSex = "M"
        Else
            NewSex = "F"
        End If
        NewAge = Trim$(QuestionaireMainScreen.txtAge.Text)
        NewEMNO = Trim$(QuestionaireMainScreen.txtEMNO.Text)
        NewReply_to = Trim$(QuestionaireMainScreen.txtReply_to.Text)
        ' An empty reply-to is stored as a single space rather than an empty string.
        If NewReply_to = "" Then NewReply_to = " "
        NewPhone = Trim$(QuestionaireMainScreen.txtPhone.Text)
        NewJobType = Trim$(QuestionaireMainScreen.txtJobType.Text)

        'Check for Duplicates
        For x = 0 To MainForm.ClientData.Items.Count - 1
            ' A list entry matches when its leading characters, compared without case, equal the
            ' full name. For example, "Ann Lee" matches an entry beginning "ANN LEE".
            If UCase$(NewFullname) = UCase$(Left$(MainForm.ClientData.Items(x), Len(NewFullname))) Then
                ' Compares the trimmed text after the first ";" with the reply-to, ignoring case.
                ' If an entry has no ";", InStr returns 0 and the whole entry is compared.
                If UCase$(NewReply_to) = UCase$(Trim$(Mid$(MainForm.ClientData.Items(x), InStr(1, MainForm.ClientData.Items(x), ";") + 1))) Then
                    A = MsgBox("This Individual Already Exists in the Database", , "Already Exists")
                    Exit Sub
                End If
            End If
        Next x

        ' These calls are reached only when every check passes, so a rejected entry never calls
        ' RemoveOneProfileCredit or starts the questions.
        Question.Show()
        QuestionaireMainScreen.Hide()
        KeyDisplay.RemoveOneProfileCredit()
        SendQuestions()

    End Sub

    Public Sub SendFirstPage()
        ' Restarting at 1 makes the next questionnaire begin with QS(1).
        qu = 1
        QuestionaireMainScreen.FirstName.Text = ""
        QuestionaireMainScreen.Surname.Text = ""
        QuestionaireMainScreen.Refresh()
        QuestionaireMainScreen.Show()
        QuestionaireMainScreen.FirstName.Focus()
    End Sub


    ''' <summary>
    ''' Called once per question; the caller is expected to advance qu between calls.
    ''' </summary>
    Public Sub SendQuestions()
        ' The key_prs flag is cleared before each statement is shown or the profile is saved.
        key_prs = False
        ' 76 is one past the last statement, so reaching it means all 75 have been presented.
        If qu = 76 Then
            GoToAnalysis()
            Exit Sub
        End If
        Question.CSQuestion.Text = QS(qu)
    End Sub

    ''' <summary>
    ''' Fills QS(1) to QS(75); index 0 is never set. The text is shown exactly as written, including
    ''' leading spaces.
    ''' </summary>
    Public Sub SetQuestionSet()
        QS(1) = " I am excited by what is new in my field."

        QS(2) = " I like to be challenged."

        QS(3) = " I get bored by discussions of what life might be like in the future."

        QS(4) = " I enjoy working on a project that involves a great deal of library research."

        QS(5) = " I have at least as much will-power as the next person."

        QS(6) = " I have new ideas all the time."

        QS(7) = " I strive to do better than I did last time."

        QS(8) = "I think it is a waste of time to formulate plans for an ideal society."

        QS(9) = " I am so thoughtful and reflective that my friends sometimes call me a dreamer."

        QS(10) = " Before making up my mind, I carefully consider all the advantages and disadvantages."

        QS(11) = " I enjoy starting projects."

        QS(12) = " I can express clearly when being questioned."

        QS(13) = " I often feel lack of control over the direction my life is taking."

        QS(14) = " I often try to find the underlying motives for the actions of other people."

        QS(15) = " I like planning things well ahead of time."

        QS(16) = "I like to do things which are new and different."

        QS(17) = " I trust my ability to judge how a fast-evolving situation will develop."

        QS(18) = " I find things are changing so fast today that it is difficult to know what rules to follow."

        QS(19) = " I frequently pause just to meditate about things in general."

        QS(20) = " When I want to buy something expensive, I can save patiently."

        QS(21) = " It is important to enjoy the present moment."

        QS(22) = "I am usually the first to speak at a meeting."

        QS(23) = " If something goes wrong I usually attribute it to bad luck rather than bad management."

        QS(24) = " I enjoy solving problems even though they have no practical application."

        QS(25) = " I usually think carefully before doing things."

        QS(26) = " I actively look for new experiences. "

        QS(27) = " I tend to do things quicker than most people."

        QS(28) = " I often feel that I have little influence over things that happen to me."

        QS(29) = " I have tried to write poetry."

        QS(30) = " When I go on a trip, I like to plan routes and timetables carefully. "

        QS(31) = " I have a feel for how things work."

        QS(32) = " I am often one of the first to come up with a possible solution to a problem. "

        QS(33) = " I believe my personality was shaped by childhood experiences so that there isn’t much I can do to change it."

        QS(34) = " I often philosophise about the purpose of human existence."

        QS(35) = "I am inclined to be very conscientious."

        QS(36) = "I look for new sensations."

        QS(37) = " I achieve specific goals that I set myself."

        QS(38) = " I often have the feeling that other people are using me."

        QS(39) = " I frequently discuss the causes and possible solutions of social and political problems with my friends."

        QS(40) = " I am normally on time for appointments."

        QS(41) = "I often have lots of spontaneous ideas."

        QS(42) = " Experience suggests I achieve hard goals."

        QS(43) = " I occasionally make decisions by tossing a coin."

        QS(44) = " I am frequently so lost in thought that I do not notice what is going on around me."

        QS(45) = "I can honestly say that I keep to my commitments more than most people."

        QS(46) = "The here and now is what is important."

        QS(47) = " I get what I want."

        QS(48) = " I often feel a victim of forces that I can’t control."

        QS(49) = " I am overcome by a sense of wonder and excitement when I visit historical sites."

        QS(50) = "I can always be fully relied upon."

        QS(51) = " I excel at seizing the moment."

        QS(52) = " I am confident that I will succeed."

        QS(53) = " I find it a waste of time planning ahead because something always turns up that causes me to change my plans."

        QS(54) = " I frequently become so involved with a question or problem that I have to keep thinking about it until I arrive at a solution."

        QS(55) = " If I found something valuable in the street I would hand it in to the police."

        QS(56) = "I perform best when under time pressure."

        QS(57) = " My plans almost always lead to success."

        QS(58) = "I often get the feeling that it’s no use trying to get anywhere in life."

        QS(59) = "If I have been to see a show or movie, I like to go over it in my mind for a long time afterwards."

        QS(60) = "I consider it extremely important to have regular dental check-ups."

        QS(61) = "I can evaluate a situation very quickly."

        QS(62) = " I do well on most tasks."

        QS(63) = "I often get into difficulty because I do things without thinking."

        QS(64) = "I often spend an evening just reading a book."

        QS(65) = "If I say I will do something, I always keep my promise no matter how inconvenient it is."

        QS(66) = "I am comfortable doing things when not all the facts are known."

        QS(67) = "I am sure of achieving most of my goals."

        QS(68) = "I think planning things ahead takes the fun out of life."

        QS(69) = "I enjoy essays on serious philosophical subjects."

        QS(70) = "I like to think things through so that all perspectives are evaluated."

        QS(71) = "I seek thrilling and exciting activities."

        QS(72) = "When success is hard to achieve, I know I will overcome the difficulties."

        QS(73) = "I get so excited by new and exciting ideas that I never think of the possible snags."

        QS(74) = "I am keen about learning things even though they may have no relevance to my everyday life."

        QS(75) = "It is important to weigh up a situation carefully before making a decision."
    End Sub
End Module

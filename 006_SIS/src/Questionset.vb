''' <summary>
''' Scores a 28-item questionnaire about one named person and stores the result. Questionset_Main
''' checks the entry form, fills the QS prompt table and rejects names already listed as a client or
''' seller, then SendQuestions shows prompts chosen by the shared counter qu, which SendFirstPage
''' resets along with the form. When qu reaches 29, GoToAnalysis appends one user record, or two for
''' someone who is both client and seller, with the answers from QLL2 saved as a comma list.
''' CalculateScores sums QLL into four raw scores and maps each through a 29-entry lookup table
''' built by NormalizeSections to a value from 0 to 100.
''' </summary>
Module QuestionSet

    ''' <summary>
    ''' Lookup tables indexed by raw score, with upper bound 28 giving indices 0 to 28. They hold
    ''' zeros until NormalizeSections fills them.
    ''' </summary>
    Public NormalizeAssertive(28) As Int32
    Public NormalizeDetatched(28) As Int32
    Public NormalizeFlexible(28) As Int32
    Public NormalizeEmotional(28) As Int32
    ''' <summary>
    ''' Raw sums of seven answers each, set by CalculateScores and used as indices into the matching
    ''' Normalize table.
    ''' </summary>
    Public Emotional As Short
    Public Flexible As Short
    Public Detatched As Short
    Public Assertive As Short

    ''' <summary>
    ''' Table values for the raw scores, clamped to 0..100 at the end of CalculateScores.
    ''' </summary>
    Public EmotionalNorm As Int32
    Public FlexibleNorm As Int32
    Public DetatchedNorm As Int32
    Public AssertiveNorm As Int32

    ''' <summary>
    ''' Each Calc function is a direct table lookup. The ByRef argument is never changed. A score
    ''' outside 0..28 raises IndexOutOfRangeException, and before NormalizeSections has run the
    ''' result is 0.
    ''' </summary>
    Function CalcAssertiveNorm(ByRef AssertiveScore As Short) As Int32
        Return NormalizeAssertive(AssertiveScore)
    End Function
    Function CalcDetatchedNorm(ByRef DetatchedScore As Short) As Int32
        Return NormalizeDetatched(DetatchedScore)
    End Function
    Function CalcEmotionalNorm(ByRef EmotionalScore As Short) As Int32
        Return NormalizeEmotional(EmotionalScore)
    End Function
    Function CalcFlexibleNorm(ByRef FlexibleScore As Short) As Int32
        Return NormalizeFlexible(FlexibleScore)
    End Function

    ''' <summary>
    ''' Fills the four lookup tables. Each table rises without ever falling from 1 at index 0 to 100
    ''' at index 28, so a higher raw score never maps lower; for example, a Detatched raw score of
    ''' 10 maps to 43.
    ''' </summary>
    Sub NormalizeSections()

        'Detatched Dimension
        NormalizeDetatched(0) = 1
        NormalizeDetatched(1) = 1
        NormalizeDetatched(2) = 1
        NormalizeDetatched(3) = 1
        NormalizeDetatched(4) = 1
        NormalizeDetatched(5) = 1
        NormalizeDetatched(6) = 1
        NormalizeDetatched(7) = 3
        NormalizeDetatched(8) = 13
        NormalizeDetatched(9) = 26
        NormalizeDetatched(10) = 43
        NormalizeDetatched(11) = 54
        NormalizeDetatched(12) = 66
        NormalizeDetatched(13) = 76
        NormalizeDetatched(14) = 86
        NormalizeDetatched(15) = 94
        NormalizeDetatched(16) = 95
        NormalizeDetatched(17) = 96
        NormalizeDetatched(18) = 98
        NormalizeDetatched(19) = 98
        NormalizeDetatched(20) = 98
        NormalizeDetatched(21) = 98
        NormalizeDetatched(22) = 98
        NormalizeDetatched(23) = 98
        NormalizeDetatched(24) = 99
        NormalizeDetatched(25) = 99
        NormalizeDetatched(26) = 99
        NormalizeDetatched(27) = 100
        NormalizeDetatched(28) = 100

        'Flexible Dimension
        NormalizeFlexible(0) = 1
        NormalizeFlexible(1) = 1
        NormalizeFlexible(2) = 1
        NormalizeFlexible(3) = 1
        NormalizeFlexible(4) = 1
        NormalizeFlexible(5) = 1
        NormalizeFlexible(6) = 1
        NormalizeFlexible(7) = 1
        NormalizeFlexible(8) = 1
        NormalizeFlexible(9) = 1
        NormalizeFlexible(10) = 1
        NormalizeFlexible(11) = 1
        NormalizeFlexible(12) = 2
        NormalizeFlexible(13) = 2
        NormalizeFlexible(14) = 3
        NormalizeFlexible(15) = 6
        NormalizeFlexible(16) = 8
        NormalizeFlexible(17) = 11
        NormalizeFlexible(18) = 17
        NormalizeFlexible(19) = 22
        NormalizeFlexible(20) = 30
        NormalizeFlexible(21) = 42
        NormalizeFlexible(22) = 50
        NormalizeFlexible(23) = 64
        NormalizeFlexible(24) = 73
        NormalizeFlexible(25) = 84
        NormalizeFlexible(26) = 92
        NormalizeFlexible(27) = 95
        NormalizeFlexible(28) = 100

        'Emotional Dimension
        NormalizeEmotional(0) = 1
        NormalizeEmotional(1) = 1
        NormalizeEmotional(2) = 1
        NormalizeEmotional(3) = 1
        NormalizeEmotional(4) = 1
        NormalizeEmotional(5) = 1
        NormalizeEmotional(6) = 1
        NormalizeEmotional(7) = 1
        NormalizeEmotional(8) = 1
        NormalizeEmotional(9) = 1
        NormalizeEmotional(10) = 1
        NormalizeEmotional(11) = 1
        NormalizeEmotional(12) = 1
        NormalizeEmotional(13) = 2
        NormalizeEmotional(14) = 2
        NormalizeEmotional(15) = 3
        NormalizeEmotional(16) = 5
        NormalizeEmotional(17) = 8
        NormalizeEmotional(18) = 12
        NormalizeEmotional(19) = 18
        NormalizeEmotional(20) = 24
        NormalizeEmotional(21) = 36
        NormalizeEmotional(22) = 46
        NormalizeEmotional(23) = 55
        NormalizeEmotional(24) = 67
        NormalizeEmotional(25) = 80
        NormalizeEmotional(26) = 88
        NormalizeEmotional(27) = 95
        NormalizeEmotional(28) = 100

        'Assertive Dimension
        NormalizeAssertive(0) = 1
        NormalizeAssertive(1) = 1
        NormalizeAssertive(2) = 1
        NormalizeAssertive(3) = 1
        NormalizeAssertive(4) = 1
        NormalizeAssertive(5) = 1
        NormalizeAssertive(6) = 1
        NormalizeAssertive(7) = 1
        NormalizeAssertive(8) = 1
        NormalizeAssertive(9) = 2
        NormalizeAssertive(10) = 6
        NormalizeAssertive(11) = 12
        NormalizeAssertive(12) = 14
        NormalizeAssertive(13) = 20
        NormalizeAssertive(14) = 32
        NormalizeAssertive(15) = 41
        NormalizeAssertive(16) = 46
        NormalizeAssertive(17) = 60
        NormalizeAssertive(18) = 71
        NormalizeAssertive(19) = 77
        NormalizeAssertive(20) = 83
        NormalizeAssertive(21) = 90
        NormalizeAssertive(22) = 94
        NormalizeAssertive(23) = 96
        NormalizeAssertive(24) = 97
        NormalizeAssertive(25) = 100
        NormalizeAssertive(26) = 100
        NormalizeAssertive(27) = 100
        NormalizeAssertive(28) = 100

    End Sub

    ''' <summary>
    ''' Refills the tables on every call so the lookups below never read an empty table.
    ''' </summary>
    Sub CalculateScores()
        NormalizeSections()

        'SCORING THE QUESTIONSET - REALLY!!!!

        Emotional = 0
        ' Emotional and Assertive start at 0 and add their answers, while Flexible and Detatched
        ' start at 35 and subtract theirs. The four lines together use each QLL index from 0 to 27
        ' exactly once, seven per dimension.
        Flexible = 35
        Detatched = 35
        Assertive = 0

        ' Example: if the seven Emotional answers sum to 20, NormalizeEmotional(20) gives
        ' EmotionalNorm 24; if the seven Flexible answers sum to 13, Flexible is 35 - 13 = 22,
        ' which maps to 50.
        Emotional = Emotional + QLL(0) + QLL(4) + QLL(5) + QLL(9) + QLL(11) + QLL(19) + QLL(26)
        Flexible = Flexible - QLL(12) - QLL(16) - QLL(17) - QLL(22) - QLL(1) - QLL(2) - QLL(3)
        Detatched = Detatched - QLL(6) - QLL(7) - QLL(8) - QLL(10) - QLL(13) - QLL(20) - QLL(23)
        Assertive = Assertive + QLL(14) + QLL(15) + QLL(18) + QLL(21) + QLL(24) + QLL(25) + QLL(27)

        EmotionalNorm = CalcEmotionalNorm(Emotional)
        FlexibleNorm = CalcFlexibleNorm(Flexible)
        DetatchedNorm = CalcDetatchedNorm(Detatched)
        AssertiveNorm = CalcAssertiveNorm(Assertive)

        ' For the demo password each value is scaled by a random factor between 0.85 and 1.15.
        ' Example: with Rnd() = 0.9 the factor is (100 + 27 - 15) / 100 = 1.12, so 50 becomes 56.
        ' The product is converted back to Int32 on assignment.
        If LCase(Password) = "demo" Then
            Randomize()

            EmotionalNorm = EmotionalNorm * (100 + 30 * Rnd() - 15) / 100
            FlexibleNorm = FlexibleNorm * (100 + 30 * Rnd() - 15) / 100
            DetatchedNorm = DetatchedNorm * (100 + 30 * Rnd() - 15) / 100
            AssertiveNorm = AssertiveNorm * (100 + 30 * Rnd() - 15) / 100

        End If

        ' Only the demo scaling can push a value past 100, so these clamps bring the results back
        ' into 0..100.
        If EmotionalNorm > 100 Then EmotionalNorm = 100
        If EmotionalNorm < 0 Then EmotionalNorm = 0
        If FlexibleNorm > 100 Then FlexibleNorm = 100
        If FlexibleNorm < 0 Then FlexibleNorm = 0
        If DetatchedNorm > 100 Then DetatchedNorm = 100
        If DetatchedNorm < 0 Then DetatchedNorm = 0
        If AssertiveNorm > 100 Then AssertiveNorm = 100
        If AssertiveNorm < 0 Then AssertiveNorm = 0

    End Sub

    ''' <summary>
    ''' Must run only after all answers are collected, since it saves QLL2 and then closes the
    ''' Question form.
    ''' </summary>
    Sub GoToAnalysis()

        Dim ScoreAsString As String
        Dim i As Object

        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(ProgramPath & "\ITS.mdb")
        ' Single quotes in the password are doubled so the value stays inside the SQL string
        ' literal. The recordset serves only to append rows.
        Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "'"
        Users = db.OpenRecordset(Querie)

        x = 1

        ' x is the number of records to add: one for C or S, two for B.
        If NewRelationship = "B" Then
            'User is a CLIENT and a SELLER
            x = 2 'Adds new records of both
        End If

        scantext(NewFullname)
        'Adds CLIENT and SELLER Records

        For i = 1 To x
            Users.AddNew()

            Users.Fields("FullName").Value = NewFullname
            Users.Fields("LastName").Value = NewSirname
            Users.Fields("FirstName").Value = NewFirstname
            Users.Fields("Sex").Value = NewSex

            If NewRelationship = "C" Then Users.Fields("Relationship").Value = "C"
            If NewRelationship = "S" Then Users.Fields("Relationship").Value = "S"
            ' For B, the first pass writes the client row and the second writes the seller row,
            ' each with otherwise identical fields.
            If NewRelationship = "B" And i = 1 Then Users.Fields("Relationship").Value = "C"
            If NewRelationship = "B" And i = 2 Then Users.Fields("Relationship").Value = "S"

            ' Empty optional boxes are replaced by "0" or a fixed placeholder text, so these
            ' fields are never stored empty.
            If QuestionaireMainScreen.txtAge.Text <> "" Then
                Users.Fields("Age").Value = QuestionaireMainScreen.txtAge.Text
            Else
                Users.Fields("Age").Value = "0"
            End If

            If QuestionaireMainScreen.txtReplyTo.Text <> "" Then
                Users.Fields("ReplyTo").Value = QuestionaireMainScreen.txtReplyTo.Text
            Else
                Users.Fields("ReplyTo").Value = "E-mail address unknown"
            End If

            If QuestionaireMainScreen.txtComp.Text <> "" Then
                Users.Fields("Comp").Value = QuestionaireMainScreen.txtComp.Text
            Else
                Users.Fields("Comp").Value = "Company not provided"
            End If

            If QuestionaireMainScreen.txtPhone.Text <> "" Then
                Users.Fields("Phone").Value = QuestionaireMainScreen.txtPhone.Text
            Else
                Users.Fields("Phone").Value = "Phone number unknown"
            End If

            Users.Fields("Date").Value = Today
            Users.Fields("time").Value = TimeOfDay
            Users.Fields("Password").Value = Password

            'Adds Scores

            ScoreAsString = ""

            ' The outer loop's upper bound was evaluated once on entry, so reusing x here does not
            ' change how many records are added. QLL2 is read from index 1, unlike QLL in
            ' CalculateScores, which starts at 0.
            For x = 1 To UBound(QLL2)
                ScoreAsString = ScoreAsString & CStr(QLL2(x)) & ","
            Next x

            ' Removes the trailing comma. Example: answers 3, 1 and 4 build "3,1,4," and are
            ' stored as "3,1,4".
            ScoreAsString = Mid(ScoreAsString, 1, Len(ScoreAsString) - 1)

            Users.Fields("Scores").Value = ScoreAsString
            Users.Update()
        Next i

        'And then we close things
        Users.Close()
        db.Close()
        ws.Close()

        Question.Hide()
        Question.Close()

        ' ShowDialog blocks until the completion form is dismissed, so the main form is reset only
        ' afterwards.
        ProfileComplete.ShowDialog()

        ' Clears both name lists and disables the three commands before MainStartup runs.
        MainForm.ClientData.Items.Clear()
        MainForm.sellerData.Items.Clear()
        MainForm.Command1.Enabled = False
        MainForm.Command2.Enabled = False
        MainForm.Command3.Enabled = False

        MainStartup()


    End Sub

    Function fieldpresent(ByRef anything As String) As Boolean

    End Function

    ''' <summary>
    ''' Entry point for a new profile. It fills QS first so SendQuestions can read QS(qu) at the end
    ''' of this routine.
    ''' </summary>
    Sub Questionset_Main()

        Dim message As Int32

        'This routine sends the Question Set

        'Testing the user has put in name and/or surname for CLIENT/SELLER

        SetQuestionSet()

        ' Because of Or, a blank first name or a blank surname alone is enough to stop here and
        ' show the form again.
        If Len(Trim(QuestionaireMainScreen.FirstName.Text)) = 0 Or Len(Trim(QuestionaireMainScreen.Surname.Text)) = 0 Then
            message = MsgBox("Please enter a Name and/or Surname")
            QuestionaireMainScreen.Show()

        Else
            NewFirstname = Trim(QuestionaireMainScreen.FirstName.Text)
            NewSirname = Trim(QuestionaireMainScreen.Surname.Text)
            NewFullname = NewFirstname & " " & NewSirname

            ' Option 0 gives "M", and any other state, including neither checked, gives "F".
            If QuestionaireMainScreen.Sex.Item(0).Checked = True Then
                NewSex = "M"
            Else
                NewSex = "F"
            End If

            'Testing to see if both CLIENT and SELLER are already present

            If QuestionaireMainScreen.CSOption.Item(0).Checked = True Then
                NewRelationship = "C"
            ElseIf QuestionaireMainScreen.CSOption.Item(1).Checked = True Then
                NewRelationship = "S"
            Else
                NewRelationship = "B" 'Both CLIENT and SELLER
            End If

            If NewRelationship = "C" Or NewRelationship = "B" Then
                ' Names are compared as exact full-name strings against the list items. The first
                ' match exits before any form changes or credit use.
                For x = 0 To MainForm.ClientData.Items.Count - 1

                    If NewFullname = MainForm.ClientData.Items.Item(x) Then
                        message = MsgBox("This Individual Already Exists in the Database as a CLIENT", 0, "Already Exists")
                        Exit Sub
                    End If
                Next
            End If

            If NewRelationship = "S" Or NewRelationship = "B" Then
                For x = 0 To MainForm.sellerData.Items.Count - 1

                    If NewFullname = MainForm.sellerData.Items.Item(x) Then
                        message = MsgBox("This Individual Already Exists in the Database as a SELLER", 0, "Already Exists")
                        Exit Sub
                    End If
                Next
            End If

            Question.Show()
            QuestionaireMainScreen.Hide()

            ' A profile credit is taken only after all checks pass and the question form is shown.
            KeyDisplay.RemoveOneProfileCredit()

            SendQuestions()

        End If
    End Sub

    ''' <summary>
    ''' Resets qu to the first question and blanks every entry box so a new person starts from an
    ''' empty form.
    ''' </summary>
    Sub SendFirstPage()
        'Sends the fields for CLIENT / SELLER to be filled
        qu = 1

        QuestionaireMainScreen.FirstName.Text = ""
        QuestionaireMainScreen.Surname.Text = ""
        QuestionaireMainScreen.txtAge.Text = ""
        QuestionaireMainScreen.txtComp.Text = ""
        QuestionaireMainScreen.txtPhone.Text = ""
        QuestionaireMainScreen.txtReplyTo.Text = ""

        QuestionaireMainScreen.Show()
        QuestionaireMainScreen.FirstName.Focus()

    End Sub

    ''' <summary>
    ''' qu is the 1-based index into QS. A value of 29 means all 28 prompts have been shown, so the
    ''' record is saved instead.
    ''' </summary>
    Sub SendQuestions()
        'This sends the Question Set

        If qu = 29 Then
            GoToAnalysis()

        Else

            Question.CSName.Text = QuestionaireMainScreen.FirstName.Text 'Establishing who this is on the screen
            Question.CSQuestion.Text = QS(qu)
            ' The hidden box keeps the current question number on the form.
            Question.QNumHidden.Text = CStr(qu)

        End If

    End Sub

    ''' <summary>
    ''' Prompts use indices 1 to 28, matching qu in SendQuestions. Index 0 is not set here.
    ''' </summary>
    Sub SetQuestionSet()
        'Sets the Questions in the Questionaire

        QS(1) = "is friendly"
        QS(2) = "is uncompromising"
        QS(3) = "is dogmatic"
        QS(4) = "is manipulative"
        QS(5) = "is happy"
        QS(6) = "is approachable"
        QS(7) = "is reliable"
        QS(8) = "is compassionate"
        QS(9) = "is interesting"
        QS(10) = "is generous"
        QS(11) = "is charitable"
        QS(12) = "is peaceful"
        QS(13) = "is tactless"
        QS(14) = "is honest"
        QS(15) = "is a leader"
        QS(16) = "is persistent"
        QS(17) = "is prejudiced"
        QS(18) = "is unreasonable"
        QS(19) = "is forceful"
        QS(20) = "is understanding"
        QS(21) = "is sensitive"
        QS(22) = "is a good boss"
        QS(23) = "is fixed in opinion"
        QS(24) = "is trustworthy"
        QS(25) = "is powerful"
        QS(26) = "is masterful"
        QS(27) = "is sociable"
        QS(28) = "is focused"

    End Sub

End Module

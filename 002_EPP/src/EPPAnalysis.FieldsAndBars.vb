' Loads a candidate's stored questionnaire profile and draws score bars on the graph output.
' DefineFields reads the selected candidate from the main form's "name;replyto" text and opens the
' program's EPP.mdb through DAO. It queries Profiles by password and reply-to, rebuilds the 440
' answers and the question set, and fills shared EPPMain fields. It then calls CalculateScores and
' closes the recordset, database and workspace. DrawBar paints one horizontal bar whose length
' scales with a percentage.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Partial Module EPPAnalysis
	
Public Sub DefineFields()
        
        ' Text after the first ";" becomes the reply-to address and text before it the client
        ' name; if no ";" is present, InStr returns 0 and the Left call gets a length of -1.
        EPPMain.ReplyTo = Trim(Mid(MainForm.Candidate.Text, InStr(1, MainForm.Candidate.Text, ";") + 1))
        EPPMain.Client = Trim(Microsoft.VisualBasic.Left(MainForm.Candidate.Text, InStr(1, MainForm.Candidate.Text, ";") - 1))
        
        Dim parsedAnswers As Object, qt As Object
        Dim firstQ As String, fourthQ As String, allAnswers As String
        Dim apo As Short
        apo = InStr(1, EPPMain.Client, "'")
        ' Mid as a statement overwrites the first apostrophe in the name with "=".
        If apo > 0 Then Mid(EPPMain.Client, apo, 1) = "="
        
        EPPMain.ws = DAODBEngine_definst.Workspaces(0)
        EPPMain.db = EPPMain.ws.OpenDatabase(EPPMain.ProgramPath & "\EPP.mdb", False, False)
        Dim secondQ As String
        Dim ThisQST As Object
        Dim thirdQ As String
        Dim idx As Object
        ' Password and reply-to go in as DAO parameters rather than being joined into the SQL
        ' text.
        EPPMain.Querie = "PARAMETERS pPassword Text, pReplyTo Text; SELECT * FROM Profiles WHERE Password = pPassword AND Replyto = pReplyTo"
        Dim qd As DAO.QueryDef
        qd = EPPMain.db.CreateQueryDef("", EPPMain.Querie)
        qd.Parameters("pPassword").Value = EPPMain.Password
        qd.Parameters("pReplyTo").Value = EPPMain.ReplyTo
        EPPMain.Profiles = qd.OpenRecordset()
        EPPMain.errorflag = False
        ' Expects at least one matching profile; only the first row is read.
        EPPMain.Profiles.MoveFirst()
        
        EPPMain.Questiontype = 20
        ' The "12" test runs after the "6" test, so a value containing both ends as 12; otherwise
        ' the default is 20.
        If InStr(1, EPPMain.Profiles.Fields("QuestionSetUsed").Value, "6") > 0 Then EPPMain.Questiontype = 6
        If InStr(1, EPPMain.Profiles.Fields("QuestionSetUsed").Value, "12") > 0 Then EPPMain.Questiontype = 12
        
        firstQ = EPPMain.Profiles.Fields("FirstQuarter").Value
        secondQ = EPPMain.Profiles.Fields("SecondQuarter").Value
        thirdQ = EPPMain.Profiles.Fields("ThirdQuarter").Value
        ' The last character of FourthQuarter is dropped before the four parts are joined.
        fourthQ = Microsoft.VisualBasic.Left(EPPMain.Profiles.Fields("FourthQuarter").Value, Len(EPPMain.Profiles.Fields("FourthQuarter").Value) - 1)
        
        strNormDir = "\norms\"
        If EPPMain.Profiles.Fields("QuestionType").Value = "6" Then strNormDir = "\norms06\"
        If EPPMain.Profiles.Fields("QuestionType").Value = "12" Then strNormDir = "\norms12\"

        allAnswers = firstQ & secondQ & thirdQ & fourthQ
        parsedAnswers = ParseToArray(allAnswers, ",")
        ' The parsed array is zero-based while QLL is filled from 1, so QLL(1) holds element 0; at
        ' least 440 elements are needed.
        For idx = 1 To 440
            QLL(idx) = parsedAnswers(idx - 1)
        Next
        
        EPPMain.QType = LCase(EPPMain.Profiles.Fields("Qtype").Value)
        
        If EPPMain.QType = "short" Then
            EPPMain.QuestionSet = "E1 E2 E4 N1 N2 N3 P1 P2 P3 L"
            EPPMain.NoOfQuestions = 200
        ElseIf EPPMain.QType = "long" Then
            EPPMain.QuestionSet = "E1 E2 E3 E4 E5 E6 E7 N1 N2 N3 N4 N5 N6 N7 P1 P2 P3 P4 P5 P6 P7 L"
            EPPMain.ShortQ = False
        Else
            qt = EPPMain.Profiles.Fields("Qtype").Value
            EPPMain.ff = FreeFile
            
            If Dir$(EPPMain.ProgramPath & "\" & qt & ".qs") = "" Then
                EPPMain.result = MsgBox("This profile was generated with a custom questionset which has subsequently been deleted; questionset file has been deleted; this candidates profile can not be reproduced.")
                EPPMain.errorflag = True
                EPPMain.Profiles.Close()
                EPPMain.db.Close()
                EPPMain.ws.Close()
                Return

            End If
            
            Reset()
            FileOpen(EPPMain.ff, EPPMain.ProgramPath & "\" & qt & ".qs", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
            Input(EPPMain.ff, EPPMain.QuestionSet)
            ' Reading into QuestionSet a second time discards the file's first field, keeping the
            ' second; the third field is the question count.
            Input(EPPMain.ff, EPPMain.QuestionSet)
            Input(EPPMain.ff, EPPMain.NoOfQuestions)
            FileClose(EPPMain.ff)
            Reset()
        End If
        
        EPPMain.Name = EPPMain.Profiles.Fields("FirstName").Value
        EPPMain.Sirname = EPPMain.Profiles.Fields("LastName").Value
        EPPMain.Client = EPPMain.Profiles.Fields("Firstname").Value & " " & EPPMain.Profiles.Fields("LastName").Value
        EPPMain.CSex = EPPMain.Profiles.Fields("Sex").Value
        EPPMain.Age = EPPMain.Profiles.Fields("Age").Value
        EPPMain.Occupation = EPPMain.Profiles.Fields("Occupation").Value
        EPPMain.ReplyTo = EPPMain.Profiles.Fields("ReplyTo").Value
        EPPMain.Ethnicity = EPPMain.Profiles.Fields("Ethnicity").Value
        EPPMain.Questiontype = EPPMain.Profiles.Fields("Questiontype").Value
        
        ThisQST = "\norms\"
        QuestionSetGiven = EPPMain.Profiles.Fields("QuestionSetUsed").Value
        EPPMain.Questiontype = 20
        If InStr(1, EPPMain.Profiles.Fields("QuestionSetUsed").Value, "6") > 0 Then EPPMain.Questiontype = 6
        If InStr(1, EPPMain.Profiles.Fields("QuestionSetUsed").Value, "12") > 0 Then EPPMain.Questiontype = 12
        CalculateScores()
        
        If EPPMain.Profiles.Fields("QuestionType").Value = "6" Then strNormDir = "\norms06\"
        If EPPMain.Profiles.Fields("QuestionType").Value = "12" Then strNormDir = "\norms12\"
        EPPMain.Profiles.Close()
        EPPMain.db.Close()
        EPPMain.ws.Close()
End Sub

    Public Sub DrawBar(ByRef ypos As Short, ByRef PercentScore As Object, ByRef R As Short, ByRef G As Short, ByRef B As Short, ByRef dist As Short)

        Dim gg As Graphics, HB As SolidBrush, x3pos As Integer, x1pos As Integer
        Dim y3pos As Integer, y1pos As Integer
        x1pos = 0
        ' Each percent point is 70.9 pixels wide; for example, 5 gives 354.5, which the Integer
        ' conversion rounds to even as 354.
        x3pos = x1pos + 70.9 * CShort(PercentScore)
        y1pos = ypos
        ' The bar's height is dist pixels, starting at ypos.
        y3pos = y1pos + dist
        
        gg = GraphOutput.Graphs.CreateGraphics
        ' RGB packs the three components into a Win32 color, which ColorTranslator turns into a
        ' .NET Color for the brush.
        HB = New SolidBrush(ColorTranslator.FromWin32(RGB(R, G, B)))
        gg.FillRectangle(HB, x1pos, y1pos, x3pos - x1pos, y3pos - y1pos)
        HB.Dispose()
        gg.Dispose()
        
    End Sub
End Module

' Loads one client's stored questionnaire answers from an Access database through DAO, turns them
' into style scores and normalised percentages, and sends them to chart or text output.
' Analysis_Main runs the sequence: DefineFields fills module-wide fields from MainForm and the
' database, then setup, scoring and normalising routines run in a fixed order. The scoring
' routines take no arguments, so they work from shared public fields, and DefineFields must run
' first. DrawBar paints one coloured bar onto GraphOutput's Graphs control, and Replace_Renamed is
' a hand-written substring replacement.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module DALDARELMain

    ''' <summary>
    ''' With no As clause these are Object, since Option Strict is Off.
    ''' </summary>
    Private pgPath, temp1
    Private temp2 As String
    ''' <summary>
    ''' One As clause covers the whole list in VB.NET, so both are String; DefineFields stores InStr
    ''' positions in a, which are converted to text and back to numbers when used.
    ''' </summary>
    Public a, an As String
    Public resLogin As Boolean
    Private GraphIE As System.Windows.Forms.WebBrowser

    Public ProgramPath, newpin As String
    Public FullCode As String
    Public Key, HoldKey As String
    Public key_prs As Boolean ' This variable indicates whether or not a key was found in the most recent attempt to find a spare key
    ''' <summary>
    ''' Each file name starts with a backslash, matching the way DefineFields joins ProgramPath
    ''' &amp; "\LSP_Lite.mdb" with no separator of its own.
    ''' </summary>
    Public Const KeyFile As String = "\lssinsky.dll"
    Public Const InstallFile As String = "\lssinstd.dll"
    Public Const UsedKeys As String = "\lsskz.dll"
    Public Const SupplierCodeFile As String = "\supplier.cod"
    Public Const PasswordFile As String = "\daldarel.pwd"
    Public Const PinFile As String = "\daldarel.pin"
    Public Const ProgramTitle As String = "Learning Styles Lite "
    Public Const ProgramAbbrev As String = "lssl"
    Public supplier As String
    Public monochromeflag As Boolean
    Public qu As Short
    Public Querie As String
    Public Answer As Short
    Public holdanswer As String
    Public ImagePath As String
    Public ExecutablePath As String
    Public DatabasePath As String
    Public RootPath As String
    Public VirtualRootPath As String
    ''' <summary>
    ''' DefineFields opens the workspace, database and recordset and closes all of them before
    ''' returning, on success and on error.
    ''' </summary>
    Public ws As DAO.Workspace
    Public db As DAO.Database
    Public User As Object
    Public rs As DAO.Recordset
    Public Authenticate As DAO.Recordset
    ''' <summary>
    ''' DefineFields sets this when the client's record can't be read; Analysis_Main clears it and
    ''' skips all output.
    ''' </summary>
    Public errorflag As Boolean
    Public x, Y, h As Short
    Public address, ReplyTo As String
    Public Company As String
    Public Password As String
    Public EM_NO As String
    Public Lastname As String
    Public Fname As String ' First name as recorded in database Users file
    Public Name As String 'Clients first name as characterised by User
    Public Sirname As String
    Public Client, Phone, Sex, Age As String
    Public ClientAnswers As String 'Clients answers in string form
    Public ClientAnswer As Object ' Clients answers in array form
    Public giventext As String

    Public preferred_style As String
    Public AdjectivePragmatist As String
    Public AdjectiveReflector As String
    Public AdjectiveActivist As String
    Public AdjectiveTheorist As String
    Public AdjectiveGOA As String
    Public AdjectiveGoal, AdjectiveInterested As String
    Public AdjectivePonder As String
    Public AdjectiveInvolved As String
    Public AdjectiveTry As String
    Public AdjectiveAdapt As String
    Public the, act, ref, pra As Object
    Public goa As Short
    Public All_Top As Boolean
    Public HighRefectorActivist, All_Low As Boolean
    Public PragmatistScore As Short
    Public ActivistScore As Short
    Public TheoristScore As Short
    Public ReflectorScore As Short
    Public GOAScore As Short
    Public PragmatistNorm As Short
    Public ActivistNorm As Short
    Public TheoristNorm As Short
    Public ReflectorNorm As Short
    Public GOAlNorm As Short
    Public HsHrL As String
    Public HsHrU As String
    Public HSU As String
    Public HSL As String
    Public HHL As String
    Public HHU As String
    Public HHS As Object
    Public sc As String 'Code from supplier.cod file
    Public sc_new As String 'CodesFrom supplier.cod file 23/04/99
    Public WinDir As String
    Public result As Short
    Public Flag As Boolean
    Public newitem As String
    Public oldkey As Object
    Public newkey As String
    Public offset As Short
    Public ProfRem1 As String
    Public NewPass, NewProf, NewFirstname, NewSirname, NewFullname As String
    Public NewSex, NewRelationship, NewPhone, NewAge As String
    Public NewEMNO As String
    Public NewJobType As String
    Public NewReply_to As String
    Public ff As Short
    Public nonauthentic As Boolean
    Public Profiles As DAO.Recordset
    Public td As DAO.TableDef
    Public qd As DAO.QueryDef
    Public FNfd As DAO.Field
    Public Nfd As DAO.Field
    Public SNfd As DAO.Field
    Public SEXfd As DAO.Field
    Public RELfd As DAO.Field
    Public ANSfd As DAO.Field
    Public PWfd As DAO.Field
    Public Fullname, Action As String
    Public bBrowser As Boolean
    Public CSex As String
    Public expl_mat As String
    Public reporttype As String
    Public part As Short

    Public xPart1 As String
    Public xPart2 As String
    Public xPart3 As String
    Public xPart4 As String
    Public xPart5 As String
    Public xPart6 As String
    Public xIntro As String
    Public xGraph As String
    Public xConclusion As String
    Public xSummary As String
    Public raw_scores As String
    Public percentiles As String
    Public competencies As String

    'Text in case of reply to their response
    Public RxPart1 As String
    Public RxPart2 As String
    Public RxPart3 As String
    Public RxPart4 As String
    Public RxPart5 As String
    Public RxPart6 As String
    Public RxIntro As String
    Public RxGraph As String
    Public RxConclusion As String
    Public RxSummary As String
    Public Rraw_scores As String
    Public Rpercentiles As String
    Public Rcompetencies As String


    Public regenerateactive As String 'Holds value of 'on' or 'off' depending on whether user is allowed to regenerate report
    Public candidateactive As String
    Public ss_tot1 As String
    Public eia_tot1 As String
    Public dla_tot1 As String
    Public goa_tot1 As String
    Public ca_tot1 As String

    Public Section3Type As String   ' Holds s/v/n for section 3 type
    Public Section3Color As String  ' Holds colour at intersection of sensation and values vectors

    ''' <summary>
    ''' Upper bounds are inclusive, so (5) gives six slots, QS(75) gives 76 slots to hold questions
    ''' 1 to 75, and (30) gives 31 slots.
    ''' </summary>
    Public Preference(5) As String
    Public PrefScore(5) As Short
    Public Preferword(5) As String

    Public QS(75) As String
    Public Qn(75) As Short
    Public QLL(75) As Short
    Public loadingscale(75) As String

    Public comment(75) As String

    Public activistQuestion(15) As Short
    Public reflectorQuestion(15) As Short

    Public theoristQuestion(15) As Short
    Public pragmatistQuestion(15) As Short

    Public GoalQuestion(15) As Short

    Public Normalizepragmatist(30) As Short
    Public Normalizeactivist(30) As Short
    Public Normalizetheorist(30) As Short
    Public Normalizereflector(30) As Short
    Public NormalizeGoal(30) As Short

    Public range(4) As String

    Public Reason(75) As String

    Private GraphOutput As GraphOutput

    Private Const SW_HIDEWINDOW = 128
    Private Const WM_USER = &H400

    ''' <summary>
    ''' These are the rich edit message numbers 1081 and 1096 (&amp;H400 plus 57 and plus 72).
    ''' </summary>
    Private Const EM_FORMATRANGE = WM_USER + 57
    Private Const EM_SETTARGETDEVICE = WM_USER + 72

    ''' <summary>
    ''' These are GetDeviceCaps index values for a printer's physical page offsets.
    ''' </summary>
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal Msg As Integer, ByVal wp As Integer, ByRef lp As IntPtr) As Integer

    Private Declare Function CreateDC Lib "gdi32" Alias "CreateDCA" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As Integer, ByVal lpInitData As Integer) As Integer

    Public Declare Function OSWinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal HelpFile As String, ByVal wCommand As Short, ByRef dwData As IntPtr) As Short

    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    ''' <summary>
    ''' This is the nShowCmd value for ShellExecute that shows a window normally.
    ''' </summary>
    Public Const SW_SHOWNORMAL As Short = 1
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Public Declare Function GetDesktopWindow Lib "user32" () As Integer

    Sub DefineFields()
        ' ClientData holds "name;reply-to"; ReplyTo is the trimmed text after the first semicolon
        ' and Client the text before it. With no semicolon, InStr gives 0, so ReplyTo gets the
        ' whole text and Left gets length -1, which raises an error before the error trap below is
        ' set.
        Client = MainForm.ClientData.Text
        ReplyTo = Trim(Mid(Client, InStr(1, Client, ";") + 1))
        Client = Left(Client, InStr(1, Client, ";") - 1)
        ' Each apostrophe in the name is swapped for "=" so it can sit inside the quoted SQL
        ' literal; Mid as a statement overwrites one character at position a. For example,
        ' "O'Neil" becomes "O=Neil" for the query.
        Do While InStr(1, Client, "'") <> 0
            a = InStr(1, Client, "'")
            If a > 0 Then Mid(Client, a) = "="
        Loop
        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(ProgramPath & "\LSP_Lite.mdb")

        ' Password and ReplyTo have their quotes doubled, but the name is compared in its "="
        ' form.
        Querie = "SELECT * FROM Users WHERE Password = '" & Replace(Password, "'", "''") & "' AND FullName = '" & Client & "' AND Replyto = '" & Replace(ReplyTo, "'", "''") & "'"
        ' This puts the apostrophes back, so Client holds the original name again once the query
        ' string is built.
        Do While InStr(1, Client, "=") <> 0
            a = InStr(1, Client, "=")
            If a > 0 Then Mid(Client, a) = "'"
        Loop


        Profiles = db.OpenRecordset(Querie)
        ' The flag is cleared before trapping starts. MoveFirst on an empty recordset raises an
        ' error, so a missing record, or any failing field read, jumps to label 99.
        errorflag = False
        On Error GoTo 99
        Profiles.MoveFirst()
        ClientAnswers = Profiles.Fields("Scores").Value
        Name = Profiles.Fields("FirstName").Value
        Fname = Profiles.Fields("FirstName").Value
        Sirname = Profiles.Fields("LastName").Value
        Sex = Profiles.Fields("Sex").Value
        Age = Profiles.Fields("Age").Value
        ' Objects are closed in reverse order of opening.
        Profiles.Close()
        db.Close()
        ws.Close()
        ' The comma-separated answer string is split into the array form that the scoring code
        ' reads.
        ClientAnswer = ParseToArray(ClientAnswers, ",")
        ' Without this exit, the success path would fall through into the cleanup handler.
        Exit Sub
99:
        Profiles.Close()
        db.Close()
        ws.Close()
        On Error GoTo 0 ' reset error trapping
        errorflag = True
        ' MsgBox's return value is kept in result. The buttons are then disabled and MainStartup
        ' is called, which matches the message about returning to the main screen.
        result = MsgBox("Another user has removed one of your analysis subjects - you will now be returned to the main screen")
        MainForm.Refresh()
        MainForm.Command2.Enabled = False
        MainForm.Command3.Enabled = False
        MainStartup()

    End Sub

    ''' <summary>
    ''' Control comes back here even after DefineFields fails, so setup and scoring still run; only
    ''' the output step at the end checks errorflag.
    ''' </summary>
    Sub Analysis_Main()

        DefineFields() 'collects the necessary data from the appropriate database

        SetQuestionSet() 'sets up the 75 questions

        SetSectionQuestions()

        NormalizeSections()


        ' Raw section scores are computed first, because each Calc...Norm call below takes its raw
        ' score as input.
        PragmatistScore = CalculatePragmatistScore()

        ActivistScore = CalculateActivistScore()
        ReflectorScore = CalculateReflectorScore()
        TheoristScore = CalculateTheoristScore()

        GOAScore = CalculateGOAScore()


        PragmatistNorm = CalcPragmatistNorm(PragmatistScore)
        ActivistNorm = CalcActivistNorm(ActivistScore)
        ReflectorNorm = CalcReflectorNorm(ReflectorScore)
        TheoristNorm = CalcTheoristNorm(TheoristScore)
        GOAlNorm = CalcGOANorm(GOAScore)

        Dim Thedate As Date = Now()

        ' For the demo password, each normalised score is shifted by CShort(30 * Rnd() - 15), a
        ' value from -15 to 15, then clamped to 0 to 100. For example, 95 plus 12 gives 107, which
        ' is stored as 100. Randomize seeds from the timer, so results vary from run to run.
        If LCase(Password) = "demo" Then
            Randomize()
            PragmatistNorm = PragmatistNorm + CShort(30 * Rnd() - 15)
            ActivistNorm = ActivistNorm + CShort(30 * Rnd() - 15)
            ReflectorNorm = ReflectorNorm + CShort(30 * Rnd() - 15)
            TheoristNorm = TheoristNorm + CShort(30 * Rnd() - 15)
            GOAlNorm = GOAlNorm + CShort(30 * Rnd() - 15)
            If PragmatistNorm > 100 Then PragmatistNorm = 100
            If ActivistNorm > 100 Then ActivistNorm = 100
            If ReflectorNorm > 100 Then ReflectorNorm = 100
            If TheoristNorm > 100 Then TheoristNorm = 100
            If GOAlNorm > 100 Then GOAlNorm = 100
            If PragmatistNorm < 0 Then PragmatistNorm = 0
            If ActivistNorm < 0 Then ActivistNorm = 0
            If ReflectorNorm < 0 Then ReflectorNorm = 0
            If TheoristNorm < 0 Then TheoristNorm = 0
            If GOAlNorm < 0 Then GOAlNorm = 0
        End If

        ' all calculations are now done
        If errorflag = True Then
            errorflag = False
            Exit Sub
        End If

        ' Action picks the output: "Graph", "Analysis" or "Both". Any other value produces
        ' nothing.
        If Action = "Graph" Then GraphicalOutput() ' draw the bar chart

        If Action = "Analysis" Then SendLongOutput()

        If Action = "Both" Then
            GraphicalOutput()
            SendLongOutput()
        End If

    End Sub

    ''' <summary>
    ''' Trait chooses a vertical position in twips and a colour: Sensation Seeker 200, Goal Oriented
    ''' 1050, Emotionally Intelligent 1950, Conscientious 2800, Deep Learning 3700. These are set
    ''' only when Relat is empty. Otherwise, or for an unknown trait, x1, y1 and colorref stay 0,
    ''' which gives black at the top-left corner.
    ''' </summary>
    Sub DrawBar(ByRef Trait As String, ByRef Relat As String, ByRef PercentScore As Object, ByRef R As Short, ByRef G As Short, ByRef b As Short)
        Dim x1, x2, y1, y2 As Integer


        Dim GraphIEhDC As System.Drawing.Graphics
        Dim BarBrush As System.Drawing.SolidBrush
        Dim colorref As Integer
        'Draw Bars
        If Trait = "Sensation Seeker" Then
            If Relat = "" Then
                x1 = 10
                y1 = 200
                'Draw the bar of 1st Trait or Followed by below relationship.
                colorref = RGB(0, 0, 254)
            End If
        Else
            If Trait = "Goal Oriented Achiever" Then
                If Relat = "" Then
                    x1 = 10
                    y1 = 1050
                    'Draw the bar of 1st Trait or Followed by below relationship.
                    colorref = RGB(254, 0, 0)
                End If
            Else
                If Trait = "Conscientious Achiever" Then
                    If Relat = "" Then
                        x1 = 10
                        y1 = 2800
                        'Draw the bar of 1st Trait or Followed by below relationship.
                        colorref = RGB(254, 254, 0)
                    End If
                Else
                    If Trait = "Deep Learning Achiever" Then
                        If Relat = "" Then
                            x1 = 10
                            y1 = 3700
                            'Draw the bar of 1st Trait or Followed by below relationship.
                            colorref = RGB(54, 254, 54)
                        End If
                    Else
                        If Trait = "Emotionally Intelligent Achiever" Then
                            If Relat = "" Then
                                x1 = 10
                                y1 = 1950
                                'Draw the bar of 1st Trait or Followed by below relationship.
                                colorref = RGB(0, 124, 54)
                            End If
                        End If

                    End If


                End If
            End If
        End If
        ' Each percentage point is 71 twips, so a score of 50 gives 10 + 3550 = 3560 twips.
        x2 = x1 + 71 * CShort(PercentScore)
        y2 = 450

        ' At 96 DPI, 15 twips make one pixel, so 3560 twips become about 237 pixels and the
        ' 450-twip y2 becomes 30.
        x1 = VB6.TwipsToPixelsX(x1)
        y1 = VB6.TwipsToPixelsY(y1)
        x2 = VB6.TwipsToPixelsX(x2)
        y2 = VB6.TwipsToPixelsY(y2)


        ' Graphics from CreateGraphics draw straight onto the control's surface, so the bar isn't
        ' kept when the control repaints.
        GraphIEhDC = GraphOutput.Graphs.CreateGraphics

        BarBrush = New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromWin32(colorref))

        ' FillRectangle takes width and height as its last two arguments, so x2 acts as the bar's
        ' width and y2 as its height.
        GraphIEhDC.FillRectangle(BarBrush, x1, y1, x2, y2)
        BarBrush.Dispose()
        GraphIEhDC.Dispose()

    End Sub


    '*************************************************************************
    Function Replace_Renamed(ByVal sInputVal As String, ByRef sFind As String, ByRef sReplaceWith As String) As String

        Dim bHaveMore As Boolean
        Dim lPos As Integer
        Dim sRes, sTemp As String


        If Len(sFind) Then
            lPos = InStr(sInputVal, sFind)

            If lPos Then
                sTemp = sInputVal
                Do
                    ' This branch is reached only when a one-character sFind is the last character
                    ' of sTemp. It drops that character and appends the replacement, after which
                    ' sTemp becomes empty and the loop ends.
                    If lPos >= Len(sTemp) Then
                        sRes = sRes & Left(sTemp, Len(sTemp) - 1) & sReplaceWith
                    Else
                        sRes = sRes & Left(sTemp, lPos - 1) & sReplaceWith
                        ' lPos moves to the last character of the match, so the Mid below resumes
                        ' just after it and replaced text is never scanned again.
                        lPos = lPos + Len(sFind) - 1
                    End If
                    sTemp = Mid(sTemp, lPos + 1)
                    lPos = InStr(sTemp, sFind)

                    bHaveMore = lPos > 0
                Loop While bHaveMore

                ' This appends whatever follows the final match.
                sRes = sRes + sTemp
            Else
                sRes = sInputVal
            End If
            Replace_Renamed = sRes
        Else
            Replace_Renamed = sInputVal
        End If
    End Function

End Module

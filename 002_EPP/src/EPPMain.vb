' Holds the program-wide state of a questionnaire and profiling application and the routines that
' start its main screen. The public fields are shared by every form, so values such as Password,
' supplier and ff must be set before the routines that read them run. MainStartup runs after the
' key screen closes: it fills the candidate list from the profile database through a query
' filtered by the administrator's password, then fills the norm-scale list from the files in the
' chosen norms folder. Send and SendOriginal write to the already open file number ff, and
' SendOriginal turns a few HTML-like tags into RTF control words.
Imports Microsoft.VisualBasic.Compatibility.VB6

Module EPPMain

    ''' <summary>
    ''' Base folder of the program; paths are built by appending names that start with a backslash,
    ''' such as "\epp.mdb", so it must not end in one.
    ''' </summary>
    Public ProgramPath As String
    Public newpin As String

    Public Const KeyFile = "\eppinsky.dll"          'personal if passwords are different for each user, public if same for all users
    Public Const InstallFile = "\eppinstd.dll"    'date of installation
    Public Const UsedKeys = "\eppkz.dll"         'used keycodes
    Public Const SupplierCodeFile = "\supplier.cod" 'code of the supplier, to be overwritten by the replace this file option
    Public Const PasswordFile = "\epp.pwd"          'admin password for configuring EPP
    Public Const PinFile = "\epp.pin"
    Public Const ProgramTitle = "EPP"
    Public Const ProgramAbbrev = "WinEPP"

    Private Const WM_USER = &H400
    ''' <summary>
    ''' Derived window message numbers: with WM_USER = &amp;H400 (1024), EM_FORMATRANGE is 1081 and
    ''' EM_SETTARGETDEVICE is 1096.
    ''' </summary>
    Private Const EM_FORMATRANGE = WM_USER + 57
    Private Const EM_SETTARGETDEVICE = WM_USER + 72

    'Used for the EM_FORMATRANGE message
    Private Structure Rect
        ''' <summary>
        ''' The four sides are 32-bit integers, so the layout matches a Win32 RECT when passed by
        ''' message.
        ''' </summary>
        Dim Left_Renamed As Integer
        Dim Top As Integer
        Dim Right_Renamed As Integer
        Dim Bottom As Integer
    End Structure

    Private Structure CharRange
        Dim cpMin As Integer
        Dim cpMax As Integer
    End Structure

    Private Structure FormatRange
        Dim hdc As Integer
        Dim hdcTarget As Integer
        Dim rc As Rect
        Dim rcPage As Rect
        Dim chrg As CharRange
    End Structure

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 501 entries, indices 0 to 500; the 440-bound
    ''' arrays below hold 441.
    ''' </summary>
    Public LastQuestions(500) As Short
    Public QLoadscale(440) As String
    Public Qsign(440) As Short
    ''' <summary>
    ''' In a VB.NET declaration list the type applies to each name before it, so the three answer
    ''' arrays are Single and E, n and p are Short, each with indices 0 to 6.
    ''' </summary>
    Public E_answers(6), N_answers(6), P_answers(6) As Single, E(6), n(6), p(6) As Short
    Public QLL(440) As Short
    Public QS(440) As String
    Public Qn(440) As Short
    Const PHYSICALOFFSETX = 112
    Const PHYSICALOFFSETY = 113

    ''' <summary>
    ''' The ANSI form fills a preallocated string buffer of nSize characters and returns the length
    ''' written.
    ''' </summary>
    Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Public Const SW_SHOWNORMAL As Short = 1


    Public aa, EE, G, ZZ As String
    Public back_prs As Boolean
    Public NoOfQuestions, LastQuestion As Short
    Public QuestionSet, Questionnaire, QType As String
    Public E_Section, N_Section, P_Section, L_Section As Short
    Public ShortQ As Boolean
    Public LongQ As Boolean
    Public CustQ As Boolean
    Public WinDir As String 'directory containing the windows executables
    ''' <summary>
    ''' Receives MsgBox return codes; 6 means the Yes button was pressed.
    ''' </summary>
    Public result As Short
    Public Flag As Boolean
    Public newitem As String
    Public oldkey As Object
    Public newkey As String
    Public offset As Short
    Public ProfRem, NewPass, NewProf As String
    Public supplier, Key, HoldKey, FullCode As String 'fullcode includes the VAT
    Public NewFirstname As String
    Public NewSirname As String
    Public NewFullname As String
    Public NewSex As String
    Public NewRelationship As String
    Public Questiontype As String
    ''' <summary>
    ''' File number written by Send and SendOriginal; the caller must open it before either is
    ''' called.
    ''' </summary>
    Public ff As Short
    ''' <summary>
    ''' Set by NonAuthenticatedUser: True when the user declines to be added as a new administrator.
    ''' </summary>
    Public nonauthentic As Boolean
    Public FinalL, FinalP, FinalN, FinalE As Integer
    Public qu As Short
    Public Querie, holdanswer As String
    Public ws As DAO.Workspace
    Public db As DAO.Database
    Public rs As DAO.Recordset
    Public User As DAO.Recordset
    Public Authenticate As DAO.Recordset
    Public Profiles As DAO.Recordset
    Public td As DAO.TableDef
    Public qd As DAO.QueryDef
    Public FNfd, Nfd As DAO.Field
    Public SNfd, SEXfd, RELfd As DAO.Field
    Public ANSfd, PWfd As DAO.Field
    Public errorflag As Boolean
    Public x, y, a As Short
    Public address, ReplyTo, Company As String
    ''' <summary>
    ''' Profile filter key: MainStartup lists only profiles whose Password column equals this value.
    ''' </summary>
    Public Password As String
    Public EM_NO As String
    Public Lastname As String
    Public Fname As String
    Public Fullname As String
    Public Phone As String
    Public Sex As String
    Public Age As String
    Public Action As String
    Public Ethnicity As String
    Public Occupation As String
    Public Answer As Object
    Public ClientAnswer As Object
    Public SellerAnswer As Object
    Public Name As String

    Public YourName As String
    Public YourSirname As String
    Public Sirname As String
    Public YourFullname As String
    Public CSex As String
    Public SSex As String
    Public CHsHrU As Object
    Public CHSL As Object
    Public HHS As Object
    Public HsHrL As Object
    Public HSL As Object
    Public HSU As Object
    Public HHL As Object
    Public HsHrU As Object
    Public CHSU As Object
    Public CHsHrL As Object
    Public CHHS As Object
    Public CHHL As String
    Public AnalysisType As String
    Public Client As String
    Public Seller As String

    ''' <summary>
    ''' Calls End, which stops the whole program at once without any further cleanup by this module.
    ''' </summary>
    Public Sub NoMoreAccess()
        End
    End Sub

    Public Sub NonAuthenticatedUser() 'need a new profile or try again?
        ' Button style 4 shows Yes and No; on Yes the typed login password becomes the active
        ' Password, otherwise only the flag is set.
        result = MsgBox("This Administrator does not currently have any profiles in the database; Do you wish to add this as a new Administrator?", 4, "User Not Recognized")
        If result = 6 Then
            nonauthentic = False
            Password = LoginForm.PasswordText.Text
        Else
            nonauthentic = True
        End If
    End Sub

    Public Sub Send(ByRef inp As String)
        ' PrintLine adds a line break after inp, so each call writes one whole line.
        PrintLine(ff, inp)
    End Sub
    ''' <summary>
    ''' Print writes no line break, so text and tag codes run together on one line. The tags
    ''' "&lt;i&gt;", "&lt;b&gt;", "&lt;u&gt;" and their closing forms match only in lower case,
    ''' while "&lt;p&gt;" matches in any case; for example "&lt;B&gt;" falls through and is written
    ''' literally. Every tag resets to \plain with font 2 at \fs20, which is 10 points because RTF
    ''' sizes are in half points.
    ''' </summary>
    Public Sub SendOriginal(ByRef inp As String)
        If inp = "<i>" Then
            Print(ff, "\plain\f2\fs20\i ")
        Else
            If inp = "</i>" Then
                Print(ff, "\plain\f2\fs20\ ")
            Else
                If inp = "<b>" Then
                    Print(ff, "\plain\f2\fs20\b ")
                Else
                    If inp = "</b>" Then
                        Print(ff, "\plain\f2\fs20\ ")
                    Else
                        If inp = "<u>" Then
                            Print(ff, "\plain\f2\fs20\ul ")
                        Else
                            If inp = "</u>" Then
                                Print(ff, "\plain\f2\fs20\ ")
                            Else
                                If inp = "<br>" Or LCase(inp) = "<p>" Then
                                    ' A paragraph break writes a real line break first, then the
                                    ' RTF \par word that starts the new paragraph.
                                    PrintLine(ff, "")
                                    Print(ff, "\par ")
                                Else
                                    Print(ff, inp)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub MainStartup()

        KeyDisplay.Close()
        MainForm.Show()
        ' Runs the administrator check before the query below reads Password.
        LoginForm.TestAdministrator()

        'Reset candidate selection list in main screen to show only those profiles under this administrator's control
        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(EPPMain.ProgramPath + "\epp.mdb", False, False)
        ' The password is passed as a query parameter, not joined into the SQL text; hidden
        ' profiles are left out and the rest are sorted by last name.
        Querie = "PARAMETERS pPassword Text ( 255 ); SELECT * FROM Profiles WHERE Password = pPassword and hidden = false ORDER BY Lastname"
        qd = db.CreateQueryDef("", Querie)
        qd.Parameters("pPassword").Value = Password
        rs = qd.OpenRecordset()
        MainForm.Candidate.Items.Clear()
        ' A DAO RecordCount of 0 means the set is empty, so MoveFirst is called only when there is
        ' at least one row.
        If rs.RecordCount > 0 Then rs.MoveFirst()
        ' "none" is always item 0, ahead of any profile.
        MainForm.Candidate.Items.Add("none")
        While Not rs.EOF
            If rs.RecordCount = 0 Then Exit While
            ' Each entry reads "FullName; ReplyTo". InStr finds only the first "=", so "a=b=c"
            ' becomes "a'b=c".
            newitem = rs.Fields("FullName").Value & "; " & rs.Fields("ReplyTo").Value
            a = InStr(1, newitem, "=")
            If a > 0 Then Mid(newitem, a, 1) = "'"
            MainForm.Candidate.Items.Add(newitem)
            rs.MoveNext()
        End While
        rs.Close()
        qd.Close()
        ' The flag is cleared while the text is set to "none" and restored right after.
        MainForm.blnIsFormLoaded = False
        MainForm.Candidate.Text = "none"
        MainForm.blnIsFormLoaded = True
        ' The database is closed here, so any later code using db must open it again.
        db.Close()
        ' Item 0 is the "none" entry added above.
        MainForm.Candidate.Text = GetItemString(MainForm.Candidate, 0)

        ' Dir with a pattern returns the first match, Dir() with no argument returns the next, and
        ' "" ends the list.
        WinDir = Dir(EPPMain.ProgramPath + "\norms\*.norm", FileAttribute.Normal)

        'check to see if usung 06
        If CalculateNorms.Qtype2 = "6" Then
            ' A Qtype2 of "6" or "12" replaces the first search, so only one folder is ever
            ' listed.
            WinDir = Dir(EPPMain.ProgramPath + "\norms06\*.norm", FileAttribute.Normal)
        End If

        'check to see if using 12
        If CalculateNorms.Qtype2 = "12" Then
            WinDir = Dir(EPPMain.ProgramPath + "\norms12\*.norm", FileAttribute.Normal)
        End If

        MainForm.cmbNormScale.Items.Clear()
        While WinDir <> ""
            If WinDir <> "" Then

                ' The name is cut at its first dot: "default.norm" gives "default", and "a.b.norm"
                ' gives "a".
                WinDir = Left(WinDir, InStr(1, WinDir, ".") - 1)
                MainForm.cmbNormScale.Items.Add(WinDir)
                WinDir = Dir()
            End If
        End While
        'Fill scalebox with available scales
        On Error GoTo error_handler

        ' With no scale files the text is still set to "default"; otherwise "default" is preferred
        ' when present, else the first file found.
        If MainForm.cmbNormScale.Items.Contains("default") Or MainForm.cmbNormScale.Items.Count = 0 Then MainForm.cmbNormScale.Text = "default" Else MainForm.cmbNormScale.Text = GetItemString(MainForm.cmbNormScale, 0)

        Exit Sub

error_handler:

        ' If setting the text fails, the first listed scale is tried instead.
        MainForm.cmbNormScale.Text = GetItemString(MainForm.cmbNormScale, 0)

        Exit Sub

    End Sub

    'open questionnaire and set the sub logo and appropriate disclaimer text
    Public Sub gosupplier()

        ' The Background form's Load handler is called directly, so its setup runs again before
        ' the labels are changed.
        Background.Background_Load(Background, New EventArgs())

        Background.Picture1.Visible = False
        ' Only the first supplier code shows the picture and hides Label3, and an unknown code
        ' gives an empty text.
        If supplier = "P4U001" Then
            Background.Label4.Text = "Distributed under licence by: Brightmind Partners"
            Background.Label3.Visible = False
            Background.Picture1.Visible = True
        Else
            If supplier = "SB0001" Then
                Background.Label4.Text = "Distributed under licence by: Belrolio"
            Else
                If supplier = "TIG001" Then
                    Background.Label4.Text = "Distributed under licence by: Northgate Skills Network"
                Else
                    If supplier = "CB0001" Then
                        Background.Label4.Text = "Distributed under licence by: Redwing Consulting"
                    Else
                        If supplier = "CR0001" Then
                            Background.Label4.Text = "Distributed under licence by: Bluefield Services"
                        Else
                            If supplier = "FRL001" Then
                                Background.Label4.Text = "Distributed under licence by: Harborline Staffing"
                            Else
                                If supplier = "SOLRIVAN001" Then
                                    Background.Label4.Text = "Distributed under licence by: SOLRIVAN"
                                Else
                                    If supplier = "TEI001" Then
                                        Background.Label4.Text = "Distributed under licence by: PELNELIN.com"
                                    Else
                                        Background.Label4.Text = ""
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Whatever the chain above set, Label4 and Picture1 end up hidden; only Label4's text and
        ' Label3's visibility remain.
        Background.Label4.Visible = False
        Background.Picture1.Visible = False

        ' Codes are compared by exact, case-sensitive match, and an unknown code clears the order
        ' contact text.
        If supplier = "P4U001" Then
            MainForm.Label3.Text = "For all orders please contact Brightmind Partners.  Always mention Brightmind Partners if you need to talk to Brirolor."
        Else
            If supplier = "SB0001" Then
                MainForm.Label3.Text = "For all orders please contact Belrolio.  Always mention Belrolio if you need to talk to Brirolor."
            Else
                If supplier = "TIG001" Then
                    MainForm.Label3.Text = "For all orders please contact Northgate Skills Network.  Always mention Northgate Skills Network if you need to talk to Brirolor."
                Else
                    If supplier = "CB0001" Then
                        MainForm.Label3.Text = "For all orders please contact Redwing Consulting.  Always mention Redwing Consulting if you need to talk to Brirolor."
                    Else
                        If supplier = "CR0001" Then
                            MainForm.Label3.Text = "For all orders please contact Bluefield Services.  Always mention Bluefield Services if you need to talk to Brirolor."
                        Else
                            If supplier = "FRL001" Then
                                MainForm.Label3.Text = "For all orders please contact Harborline Staffing.  Always mention Harborline Staffing if you need to talk to Brirolor."
                            Else
                                If supplier = "SOLRIVAN001" Then
                                    MainForm.Label3.Text = "For all orders please contact SOLRIVAN.  Always mention SOLRIVAN if you need to talk to Brirolor."
                                Else
                                    If supplier = "TEI001" Then
                                        MainForm.Label3.Text = "For all orders please contact PELNELIN.com.  Always mention PELNELIN.com if you need to talk to Brirolor."
                                    Else
                                        MainForm.Label3.Text = ""
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

End Module

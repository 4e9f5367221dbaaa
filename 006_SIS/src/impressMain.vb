Imports System.Runtime.InteropServices

Module impressMain

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure CharRange
        Public cpMin As Integer            'First character of range (0 for start of doc)  
        Public cpMax As Integer            'Last character of range (-1 for end of doc)
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure Rect
        Public Left_Renamed As Integer            'X - coordinate of upper-left corner
        Public Top As Integer          'Y - coordinate of upper-left corner
        Public Right_Renamed As Integer           'X - coordinate of lower-right corner
        Public Bottom As Integer          'Y - coordinate of lower-right corner
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure FormatRange
        Public hdc As Integer            'Actual DC to draw on
        Public hdcTarget As Integer      'Target DC for determining text formatting
        Public rc As Rect                'Region of the DC to draw to (in twips)
        Public rcPage As Rect            'Region of the whole DC (page size) (in twips)
        Public chrg As CharRange        'Range of text to draw (see earlier declaration)
    End Structure

    Public QS(28) As String
    Public QLL2(28) As Short
    Public Qn(80) As Short
    Public ClientAnswer(4) As Short
    Public SellerAnswer(4) As Short
    Public Const KeyFile As String = "\itsinsky.dll"
    Public Const InstallFile As String = "\itsinstd.dll"
    Public Const UsedKeys As String = "\itskz.dll"
    Public Const SupplierCodeFile As String = "\supplier.cod"
    Public Const PasswordFile As String = "\its.pwd"
    Public Const PinFile As String = "\its.pin"
    Public Const ProgramTitle As String = "Social Interaction Software"
    Public Const ProgramAbbrev As String = "sis"

    Public ProgramPath As String
    Public WinDir As String
    Public FullCode As String
    Public result As Short
    Public Flag As Boolean
    Public newitem As String
    Public oldkey As Object
    Public newkey As String
    Public Key As String
    Public HoldKey As String
    Public newpin As String
    Public key_prs As Boolean
    Public offset As Short
    Public ProfRem1, NewPass, NewProf, NewFirstname, NewSirname, NewFullname, NewSex, NewRelationship As String
    Public supplier As String
    Public ff As Short
    Private Const WM_USER = &H400
    Private Const EM_FORMATRANGE = WM_USER + 57
    Private Const EM_SETTARGETDEVICE = WM_USER + 72
    Private Const PHYSICALOFFSETX = 112
    Private Const PHYSICALOFFSETY = 113
    Public nonauthentic As Boolean
    Public QLL As Object
    Public qu As Short
    Public Querie As String
    Public ws As DAO.Workspace
    Public db As DAO.Database
    Public User As DAO.Recordset
    Public Authenticate As DAO.Recordset
    Public Users As DAO.Recordset
    Public td As DAO.TableDef
    Public qd As DAO.QueryDef
    Public FNfd, Nfd, SNfd, SEXfd, RELfd, ANSfd, PWfd As DAO.Field
    Public errorflag As Boolean
    Public x, y, a As Short
    Public holdanswer As String
    Public address, ReplyTo, Company As String
    Public Password, EM_NO, Lastname, Fname, Fullname, cAge, cComp, cReplyTo As String
    Public clDate As Date
    Public sAge, sComp, sReplyTo As String
    Public slDate As Date
    Public Phone, Sex, Age, Action As String
    Public Answer As Object
    Public Name, YourName, YourSirname, Sirname As String
    Public YourFullname, CSex, SSex, CHsHrU, CHSL, HHS, HsHrL, HSL, HSU, HHL As String
    Public HsHrU, CHSU, CHsHrL, CHHS, CHHL, AnalysisType, Client, Seller As String
    Public Const SW_SHOWNORMAL As Short = 1

    Declare Function GetWindowsDirectory Lib "kernel32" Alias _
    "GetWindowsDirectoryA" (ByVal lpBuffer As String, _
    ByVal nSize As Integer) As Integer

    Declare Function ShellExecute Lib "shell32.dll" Alias _
    "ShellExecuteA" (ByVal hwnd As Integer, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String, _
    ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) _
    As Integer

    ''' <summary>
    ''' Calls End, which stops the whole application at once, so no code after a call to this method
    ''' runs.
    ''' </summary>
    Public Sub NoMoreAccess()

        End
    End Sub
    ''' <summary>
    ''' MsgBox returns 6 for Yes. On Yes, nonauthentic is cleared and the login form's password text
    ''' is copied into the shared Password, which later queries filter on. On No, nonauthentic is
    ''' set True. The caller reads the outcome from nonauthentic, not from a return value.
    ''' </summary>
    Public Sub NonAuthenticatedUser()

        result = MsgBox("This user does not currently exist - You you wish to add this as a new user?", MsgBoxStyle.YesNo, "User Not Recognized")
        If result = 6 Then
            nonauthentic = False
            Password = LoginForm.PasswordText.Text
        Else
            nonauthentic = True
        End If
    End Sub
    ''' <summary>
    ''' The names querie and password here are the module-level Querie and Password, because Visual
    ''' Basic ignores case. Password must be set before this is called. Each call opens its own
    ''' workspace and database and closes them again before returning.
    ''' </summary>
    Public Sub Authentication()

        nonauthentic = False

        ws = DAODBEngine_definst.Workspaces(0)
        db = ws.OpenDatabase(ProgramPath & "\ITS.mdb")

        ' Single quotes are doubled so the value stays inside the SQL literal. For example, O'Neil
        ' becomes O''Neil, giving Password = 'O''Neil'.
        querie = "SELECT * FROM Users WHERE Password = '" & Replace(password, "'", "''") & "'"

        User = db.OpenRecordset(querie)


        With User
            ' An empty result means no Users row has this password, and only then is the user
            ' asked whether to add one. When rows exist, nonauthentic keeps the False set above.
            If .RecordCount = 0 Then
                NonAuthenticatedUser()
            End If

            ' Both branches close the recordset, the database and the workspace in the same order.
            ' The only result that survives is nonauthentic.
            If nonauthentic = True Then
                .Close()
                db.Close()
                ws.Close()

            Else
                .Close()
                db.Close()
                ws.Close()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name. Each action runs only while the matching MainForm control
    ''' is enabled, so the toolbar follows the same enabled state as the form. "maint" is also
    ''' allowed when the password is "demo" in any letter case. "help" always runs. An unrecognised
    ''' name does nothing.
    ''' </summary>
    Private Sub Toolbar1_ButtonClick(ByVal Button As System.Windows.Forms.ToolStripButton)
        Select Case Button.Name
            Case "maint"
                If MainForm.MaintenanceMenu.Enabled = True Or LCase(password) = "demo" Then
                    MainForm.DisplayKey_Click(Nothing, New System.EventArgs())
                End If

            Case "admin"
                If MainForm.MaintenanceMenu.Enabled = True Then
                    MainForm.NewAdministrator_Click(Nothing, New System.EventArgs())
                End If

            Case "graph"
                If MainForm.Command2.Enabled = True Then
                    MainForm.Command2_Click(Nothing, New System.EventArgs())
                End If

            Case "report"
                If MainForm.Command3.Enabled = True Then
                    MainForm.Command3_Click(Nothing, New System.EventArgs())
                End If

            Case "new"
                If MainForm.NewProfileButton.Enabled = True Then
                    MainForm.NewProfileButton_Click(Nothing, New System.EventArgs())
                End If

            Case "delete"
                If MainForm.DeleteButton.Enabled = True Then
                    MainForm.DeleteButton_Click(Nothing, New System.EventArgs())
                End If

            Case "help"
                MainForm.Help_Click(Nothing, New System.EventArgs())

        End Select

    End Sub
    ''' <summary>
    ''' Writes to file number ff, which must already be open for output. A few HTML-like tags become
    ''' RTF control words. Every tag starts with \plain, which resets formatting, then picks font f2
    ''' at fs20 (half-points, so 10 point). Tags are matched case-sensitively except "&lt;p&gt;", so
    ''' "&lt;P&gt;" works but "&lt;I&gt;" is written out as text.
    ''' </summary>
    Public Sub Send(ByRef inp As String)

        If inp = "<i>" Then
            ' Print adds no line break, so the text sent next lands right after the control word
            ' on the same file line.
            Print(ff, "\plain\f2\fs20\i ")
        ElseIf inp = "</i>" Then
            Print(ff, "\plain\f2\fs20\ ")
        ElseIf inp = "<b>" Then
            Print(ff, "\plain\f2\fs20\b ")
        ElseIf inp = "</b>" Then
            Print(ff, "\plain\f2\fs20\ ")
        ElseIf inp = "<u>" Then
            Print(ff, "\plain\f2\fs20\ul ")
        ElseIf inp = "</u>" Then
            Print(ff, "\plain\f2\fs20\ ")
        ElseIf inp = "<br>" Or LCase(inp) = "<p>" Then
            PrintLine(ff, "")
            Print(ff, "\par ")
        Else
            ' Plain text is written with a trailing line break. RTF readers ignore raw line
            ' breaks, so only \par creates visible paragraphs.
            PrintLine(ff, inp)
        End If

    End Sub

    ''' <summary>
    ''' Closes KeyDisplay, shows MainForm and runs the administrator test before any data is loaded.
    ''' It then fills the client and seller lists from Users rows that share the current Password.
    ''' Relationship 'C' feeds ClientData and 'S' feeds sellerData, each sorted by LastName. The db,
    ''' rs and querie declared here hide the module-level variables with the same names.
    ''' </summary>
    Public Sub MainStartup()

        KeyDisplay.Close()
        MainForm.Show()
        LoginForm.TestAdministrator()

        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim querie As String

        db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\ITS.mdb")

        querie = "SELECT * FROM Users " + "WHERE Password = '" + Replace(Password, "'", "''") + "' AND Relationship = 'C' ORDER BY LastName"
        rs = db.OpenRecordset(querie)

        MainForm.ClientData.Items.Clear()

        ' On an empty recordset EOF is already True, so the loop is skipped and the list holds
        ' only "none".
        If rs.RecordCount > 0 Then rs.MoveFirst()
        MainForm.ClientData.Items.Add("none")
        Do Until rs.EOF

            If rs.RecordCount = 0 Then Exit Do

            newitem = rs.Fields("FullName").Value

            ' Mid$ used as a statement overwrites one character in place. Only the first "=" is
            ' replaced: "O=Brien" becomes "O'Brien", but "A=B=C" becomes "A'B=C".
            a = InStr(1, newitem, "=")
            If a > 0 Then Mid$(newitem, a, 1) = "'"

            MainForm.ClientData.Items.Add(newitem)

            rs.MoveNext()

        Loop

        ' The recordset is closed before the variable is reused for the seller query. The database
        ' stays open until both lists are filled.
        rs.Close()

        querie = "SELECT * FROM Users " + "WHERE Password = '" + Replace(Password, "'", "''") + "' AND Relationship = 'S' ORDER BY LastName"
        rs = db.OpenRecordset(querie)
        MainForm.sellerData.Items.Clear()

        If rs.RecordCount > 0 Then rs.MoveFirst()
        MainForm.sellerData.Items.Add("none")
        Do Until rs.EOF

            If rs.RecordCount = 0 Then Exit Do

            newitem = rs.Fields("FullName").Value

            a = InStr(1, newitem, "=")
            If a > 0 Then Mid$(newitem, a, 1) = "'"

            MainForm.sellerData.Items.Add(newitem)

            rs.MoveNext()

        Loop

        rs.Close()

        ' Both lists always start with "none" as their first item, and both end up showing it
        ' whether or not any users were found.
        MainForm.ClientData.Text = "none"
        MainForm.sellerData.Text = "none"

        db.Close()

    End Sub

    ''' <summary>
    ''' Runs Background's Load handler first, so its controls are initialised before the labels are
    ''' changed. The supplier code selects the licence line on Background.Label3 and the ordering
    ''' note on MainForm.Label3. Codes must match exactly, including case, and any other value,
    ''' including an empty one, blanks both labels.
    ''' </summary>
    Public Sub gosupplier()

        Background.Background_Load(Background, New System.EventArgs())
        Background.Picture1.Visible = False

        ' For the first code only, the picture is shown and the label hidden, but the two lines
        ' after this chain reset both.
        If supplier = "P4U001" Then
            Background.Label3.Text = "Distributed under licence by: Northwind Mentoring"
            Background.Label3.Visible = False
            Background.Picture1.Visible = True
        ElseIf supplier = "SB0001" Then
            Background.Label3.Text = "Distributed under licence by: Brightpath Consulting"
        ElseIf supplier = "TIG001" Then
            Background.Label3.Text = "Distributed under licence by: Lakeside Learning Partners"
        ElseIf supplier = "CB0001" Then
            Background.Label3.Text = "Distributed under licence by: Redwood Advisory"
        ElseIf supplier = "CR0001" Then
            Background.Label3.Text = "Distributed under licence by: Bluefield Agency"
        ElseIf supplier = "FRL001" Then
            Background.Label3.Text = "Distributed under licence by: Harbour Staffing Co"
        ElseIf supplier = "SOLRIVAN001" Then
            Background.Label3.Text = "Distributed under licence by: Ambergate"
        ElseIf supplier = "TEI001" Then
            Background.Label3.Text = "Distributed under licence by: skillsmarket.example"
        Else
            Background.Label3.Text = ""
        End If

        ' Whichever branch ran, Background.Label3 and Picture1 are both hidden when this method
        ' returns, and Label3 keeps the text set above.
        Background.Label3.Visible = False
        Background.Picture1.Visible = False


        ' This chain tests the same codes in the same order as the one above. A new supplier needs
        ' a branch in both chains, or one of the two labels falls through to blank.
        If supplier = "P4U001" Then
            MainForm.Label3.Text = "For all orders please contact Northwind Mentoring.  Always mention Northwind Mentoring if you need to talk to Fabrikam Software."
        ElseIf supplier = "SB0001" Then
            MainForm.Label3.Text = ("For all orders please contact Brightpath Consulting.  Always mention Brightpath Consulting if you need to talk to Fabrikam Software.")
        ElseIf supplier = "TIG001" Then
            MainForm.Label3.Text = "For all orders please contact Lakeside Learning Partners.  Always mention Lakeside Learning Partners if you need to talk to Fabrikam Software."
        ElseIf supplier = "CB0001" Then
            MainForm.Label3.Text = "For all orders please contact Redwood Advisory.  Always mention Redwood Advisory if you need to talk to Fabrikam Software."
        ElseIf supplier = "CR0001" Then
            MainForm.Label3.Text = "For all orders please contact Bluefield Agency.  Always mention Bluefield Agency if you need to talk to Fabrikam Software."
        ElseIf supplier = "FRL001" Then
            MainForm.Label3.Text = "For all orders please contact Harbour Staffing Co.  Always mention Harbour Staffing Co if you need to talk to Fabrikam Software."
        ElseIf supplier = "SOLRIVAN001" Then
            MainForm.Label3.Text = "For all orders please contact Ambergate.  Always mention Ambergate if you need to talk to Fabrikam Software."
        ElseIf supplier = "TEI001" Then
            MainForm.Label3.Text = "For all orders please contact skillsmarket.example.  Always mention skillsmarket.example if you need to talk to Fabrikam Software."
        Else
            MainForm.Label3.Text = ""
        End If
    End Sub
End Module

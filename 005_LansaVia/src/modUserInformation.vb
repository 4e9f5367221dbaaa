Imports Microsoft.VisualBasic.Compatibility

Module modUserInformation

    Public Const cpInfoFirstName As Short = 0
    Public Const cpInfoLastName As Short = 1
    Public Const cpInfoUserName As Short = 2
    Public Const cpInfoPwd As Short = 3
    Public Const cpInfoConfirmPwd As Short = 4

    Public Const cpiPrintEnable As Short = 0
    Public Const cpiPresentQ As Short = 1
    Public Const cpiPManEnable As Short = 2
    Public Const cpiAutoEnable As Short = 3

    Public Const cptUserDetails As Short = 1
    Public Const cptAllocation As Short = 2
    Public Const cptPrivileges As Short = 3

    Structure UserRecord
        ' A number of settings and preferences which will be unique to each user
        ' Predominantly are concerned with the way the interface appears and with reporting options
        <VBFixedArray(4)> Dim TraitColor() As Integer
        Dim ImportAuto As Boolean
        <VBFixedString(25)> Dim ImportCWN As String
        Dim ImportTC As Short
        Dim QReviewTp As Short
        Dim QShuffle As Short
        Dim ShowHidden As Short
        <VBFixedArray(4)> Dim TListVisible() As Short
        Dim TListWidth As Integer
        Dim Language As Short

        <VBFixedString(12)> Dim UPassword As String
        <VBFixedString(25)> Dim UFirstName As String
        <VBFixedString(25)> Dim ULastName As String
        Dim UAllocation As Short
        <VBFixedString(25)> Dim UName As String
        Dim AnalysisScope As Short ' Stores preference on the scope of questions to be presented
        Dim PrintEnable As Boolean 'Enables printing options
        Dim CreateProfiles As Boolean 'Allows a supervisor to create profiles
        Dim PresentQ As Boolean ' Enables the supervisor to present a question
        Dim EmailImport As Boolean ' Allows the supervisor to import files by email
        Dim v3Import As Boolean ' Allows the supervisor to import entire profiles; files, dates, times, etc and permits overwriting of existing profiles
        Dim PManEnable As Boolean ' Enables the supervisor to access the profile manager
        Dim AutoEnable As Boolean ' Enables the automation of some analyst tasks (for future versions)
        Dim ShowInstructions As Short ' Indicates the level of instructions to be given regarding the environment
        Dim UsedByUser As Short ' Signals if the current session is used by the supervisor or analyst


        Public Sub Initialize()
            ReDim TraitColor(4)
            ReDim TListVisible(4)
        End Sub

    End Structure
    Public gUserRec As UserRecord
    Public gsUserRec As UserRecord
    Public cLoginName(2) As Object

    Public LoggedIn As Boolean
    Public miUStatus(0 To 5) As Short

    Public Const cpmAddNewUser As Short = 0
    Public Const cpmUserProperties As Short = 1
    Public Const cpmUserEdit As Short = 2
    Public Const cpmUserSep As Short = 3
    Public Const cpmUserDelete As Short = 4

    Public ChgPwdEnableOK As Boolean ' Permits a change of password even if enabled


    Public Sub selUserMenu(ByRef S As Boolean)
        If S Then
            miUStatus(0) = 2
            miUStatus(1) = 2
            miUStatus(2) = 2
            miUStatus(3) = 3
            miUStatus(4) = 2
        Else
            miUStatus(0) = 2
            miUStatus(1) = 1
            miUStatus(2) = 1
            miUStatus(3) = 3
            miUStatus(4) = 1
        End If
        updtUserMenu(miUStatus)
    End Sub


    Public Sub AddToUserTable(ByRef Ur As UserRecord)
        Dim sSQL1 As String
        sSQL1 = "INSERT INTO [UserTable] (UserName) VALUES ('" & Replace(Ur.UName, "'", "''") & "');"
        LSSDB.Execute(sSQL1)
    End Sub
    Public Sub SetUserActive(ByVal U As String, ByVal T As Short)
        Dim sSQL1 As String
        sSQL1 = "UPDATE [UserTable] SET [Active] = " & VB6.Format(T, "True/False") & " WHERE [UserName] ='" & Replace(U, "'", "''") & "';"
        LSSDB.Execute(sSQL1)
    End Sub
    Public Function DALDARELLoginPassword(ByVal N As String, ByVal R As Short, ByVal T As Short, ByVal MU As Boolean) As Boolean
        ' N = Name (User for profile password
        ' R = Record # for profile password. -1 for supervisor
        ' T = Type of screen: 0 is for profile password, 1 is login supervisor, 2 is change supervisor password

        ' MU = Multi-User version, True = multi-user, False = single-user
        Dim fNam As String, i As Short, ii As Short
        Dim notOK As Boolean

        fNam = gpthSet & UCase(N) & ".Set"
        ' read record following profile match if record exists, return false if not possible

        Select Case R
            Case -1 'Supervisor login
                Select Case T
                    Case 0 ' Analyst Login (tpe of screen is zero - this must be the analyst login password screen
                        notOK = Not (UserExists(N))
                        If notOK Then
                            LoginPasswordOk = False
                            Exit Function
                        Else
                            Dim b As Boolean
                            b = UserActive(N)
                            If b = False Then
                                SetUserActive(N, -1)
                            End If
                        End If
                        LoginPasswordOk = True
                    Case 1       ' Supervisor Login



                End Select
            Case Else           ' Trap error
                Select Case T
                    Case 0
                        If MU = True Then
                            ' 1. Analyst has logged in and wishes to change their password. Program requests permission from supervisor
                            Select Case MU
                                Case True
                                    stfmLoginPassword(0)
                                    frmLoginPassword.ShowDialog()
                                    Exit Select
                            End Select

                        Else
                            ' Does user exist in user table?
                            notOK = Not UserExists(N)
                            If notOK Then
                                LoginPasswordOk = False
                                Exit Function
                            Else
                                'Yes - is the user account active?
                                notOK = Not UserActive(N)

                                If notOK Then
                                    SetUserActive(N, -1)
                                End If


                                LoginPasswordOk = True
                            End If
                        End If


                        Exit Select

                    Case 1
                        ' 2. Supervisor logs in
                        stfmLoginPassword(1)
                        frmLoginPassword.ShowDialog()
                        Exit Select
                    Case 2
                        ' 3. Supervisor seeks to modify his password
                        stfmLoginPassword(2)
                        frmLoginPassword.ShowDialog()
                        Exit Select
                End Select

        End Select
        Return LoginPasswordOk
    End Function

    Public Sub stfmLoginPassword(ByVal T As Short)
        Dim i As Short, ii As Short
        With frmLoginPassword
            For i = 0 To 4
                frmLoginPassword.txtPassword(i).Text = ""
            Next i

            For i = 0 To 2
                If i = T Then
                    frmLoginPassword.picLoginPassword(i).Visible = True
                Else
                    frmLoginPassword.picLoginPassword(i).Visible = False
                End If
            Next i
            Select Case T
                Case 1
                    .Text = "Supervisor Login"
                Case 2
                    .Text = "Change Supervisor Password"
                Case 0
                    .Text = "User Login"
            End Select


        End With
    End Sub

    Public Function UserActive(ByVal U As String) As Boolean
        Dim sSQL As String
        Dim ts1 As dao.Recordset
        If U = "INSTALL_PASSWORD_PLACEHOLDER" Then ' This is the installation password for a single user. Under this condition, the user is always active for each session.
            UserActive = True
            Exit Function
        End If
        sSQL = "SELECT [Active] from [UserTable] WHERE [UserName] ='" & Replace(U, "'", "''") & "';"
        ts1 = LSSDB.OpenRecordset(sSQL)
        UserActive = True
        If ts1.EOF Or Not (ts1.Fields("Active").Value) Then
            UserActive = False
        End If
    End Function

    Structure CPType
        <VBFixedString(2)> Dim CPUpdate As String
        <VBFixedString(4)> Dim CPTime As String
    End Structure


    Public Function getCPCode(ByRef DefPA As Short) As CPType
        'NB Dependency added here to codtable module
        Dim TA As Short, TT As Short, tU As Short
        If getCPCode.CPUpdate Is Nothing Then getCPCode.CPUpdate = Space(2)
        If getCPCode.CPTime Is Nothing Then getCPCode.CPTime = Space(4)

        TT = CShort((Val(VB6.Format(TimeOfDay, "s")) + Val(VB6.Format(TimeOfDay, "h"))))
        Mid(getCPCode.CPTime, 1, 2) = VB6.Format(TT, "00")
        TA = CShort((Val(VB6.Format(Today, "d")) + Val(VB6.Format(Today, "m"))))

        Mid(getCPCode.CPTime, 3, 2) = VB6.Format(TA, "00")
        getCPCode.CPTime = CTEncrypt(getCPCode.CPTime, 0)

        Mid(getCPCode.CPUpdate, 1, 2) = VB6.Format(DefPA, "00")
        getCPCode.CPUpdate = CTEncrypt(getCPCode.CPUpdate, 1)
    End Function

    Public Function GetSupplierName() As String
        ' Reads the Supplier name from the disc and populates the supplier info in the
        ' relevant record in Super file
        Dim Spname As String, NLine As String
        Dim FSpname As New VB6.FixedLengthString(6)
        Spname = gpthSet1 & "Supplier.cod"
        If Diagnostics = "true" Then MsgBox("Code 003: gpthset$ & supplier: " & gpthSet1 & "Supplier.cod")

        On Error GoTo Err1
        FileOpen(9, Spname, OpenMode.Input)

        NLine = LineInput(9)
        gSuperRec.Supplier = NLine

        If Diagnostics = "true" Then MsgBox("Code 001: Supplier File is: " & Spname & vbCr & "Your Supplier name is: " & gSuperRec.Supplier)
        FileClose(9)
        GetSupplierName = gSuperRec.Supplier
        Exit Function
Err1:
        gSuperRec.Supplier = "SUPP_DEF"
        If Diagnostics = "true" Then MsgBox("Code 002: No Supplier Name Provided" & vbCr & vbCr & "Supplier Default File is: " & Spname & vbCr & "Your Default Supplier name is: " & gSuperRec.Supplier)
        GetSupplierName = gSuperRec.Supplier
    End Function

    Public Function CheckPath() As Boolean
        ' Written to trap a user attempting to load the software from a new location on the disc or network
        Dim spth1 As String
        Dim rs As dao.Recordset
        Dim sSQL As String
        Dim tHum As String

        spth1 = Trim(UCase(gSuperRec.AppPath))
        If spth1 = Trim(UCase(AddSlash(My.Application.Info.DirectoryPath))) Then ' No discrepancy
            CheckPath = True
            If Diagnostics = "True" Then MsgBox("Installation proceeding ...")
        Else
            Dim L1 As Object
            L1 = Len(Trim(UCase(AddSlash(My.Application.Info.DirectoryPath)))) - 2
            Dim tpath1 As String
            tpath1 = Trim(UCase(AddSlash(My.Application.Info.DirectoryPath)))
            If Diagnostics = "True" Then MsgBox("truepath$: " & tpath1 & vbCr & _
            "gsuperrecord: " & gSuperRec.AppPath & vbCr & _
                    "stored path: " & Trim(UCase(AddSlash(My.Application.Info.DirectoryPath))) & vbCr & _
                    "right$: " & Right(Trim(UCase(gSuperRec.AppPath)), L1))
            If Right(Trim(UCase(gSuperRec.AppPath)), L1) = Right(Trim(UCase(AddSlash(My.Application.Info.DirectoryPath))), L1) Then
                ' We have a LAN installation, but base path may have changed ...
                CheckPath = True
                If Diagnostics = "True" Then MsgBox("This is a LAN Installation which is correctly recorded")
                WaitToOpenDB(1)
                sSQL = "select hum from check  ;"
                rs = LSSDB.OpenRecordset(sSQL)
                If IsDBNull(rs.Fields("hum").Value) Then
                    tHum = ""
                Else
                    tHum = rs.Fields("hum").Value
                End If
                If Left(tpath1, 1) <> tHum Then
                    CheckPath = False
                    MsgBox("You may not copy the software to another drive." & vbCr & _
                    "You have copied the software to drive " & Left(tpath1, 2) & "." & vbCr & _
                    "Whereas it was originally installed on drive: " & tHum)
                End If

            Else
                ' Supplier may be using a different drive or directory ('phantom' error)
                CheckPath = False
            End If


        End If


    End Function

End Module

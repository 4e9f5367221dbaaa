' Handles the events of the management window: a registration and ordering tab, a user
' administration tab, and a menu bar whose items mostly pass straight to routines defined
' elsewhere. The handlers share state through module-level globals. gSuperRec holds settings and
' registration fields, gtTnUsed(0) holds the profile count, UpdateType and TeamsOrdered hold the
' chosen order kind, and ManagementActive marks the window as in use. mblnIsFormLoaded stays False
' while Load sets defaults, so handlers fired by those assignments do nothing. An order checks the
' quantity, saves the details, builds an encoded query string, opens it in the default browser and
' closes the window.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports LansaVia.modFileIO
Imports LansaVia.modProfileManager
Imports LansaVia.modRegister
Imports LansaVia.modUserInformation
Imports LansaVia.modDBProfile
Imports LansaVia.modSettings

Partial Friend Class frmManagement
	Inherits System.Windows.Forms.Form

    Private Sub chkMultiUser_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMultiUser.CheckStateChanged
        ' Skips all work until Load has finished. While the form is loaded, setting CheckState
        ' from code, as the tab handler does for multi-user, also runs this handler and shows the
        ' messages again whenever the state actually changes.
        If Not mblnIsFormLoaded Then
        Else
            If chkMultiUser.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Only the in-memory flag changes here. It is written out by SaveSuperRec when the
                ' user leaves through cmdSuperSettings(1).
                gSuperRec.MultiUser = True
                updtUserList()
                MsgBox("Once the multi-user button is checked, you must login to the LSP Pro at every start." & Chr(13) & "This is useful because you can create Users with different privileges such Profile only administration." & Chr(13) & Chr(13) & "Default login is as User Guest with Username: Guest and Password: Guest but you can edit this." & Chr(13) & Chr(13) & "Add, edit and delete Users by right-clicking on a User Name above.")
                MsgBox("Remember your login information or else you will not get access to the LSP Pro" & Chr(13) & Chr(13) & "If you have a problem email us at:  support@vendor.example")
            Else
                gSuperRec.MultiUser = False
                MsgBox("Now you do not have to login to the LSP Pro" & Chr(13) & "It will just start without any security checks. This is an ideal setting for a single-user environment.")
                updtUserList()
            End If
        End If
	End Sub
	
	Private Sub cmdPropResponse_Click(ByRef Index As Short)
		ManagementActive = False
		Me.Hide()
	End Sub
	
	Private Sub cmdContactDALDAREL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContactDALDAREL.Click
		ManagementActive = False
		Me.Hide()
	End Sub

    Private Sub cmdSuperSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSuperSettings.Click
        ' The buttons form a control array, and GetIndex maps the sender back to its position in
        ' that array.
        Dim Index As Short = cmdSuperSettings.GetIndex(eventSender)
        Dim rQ As Short

        Select Case Index
            Case 1
                'we are leaving
                ManagementActive = False
                ' Persists gSuperRec, including any MultiUser change made with the checkbox,
                ' before the window is hidden.
                SaveSuperRec()
                Me.Hide()

            Case 0
                'user Guest login - not used
                rQ = CShort(DALDARELLoginPassword("GUEST", gSuperRec.RegAlloc, 2, gSuperRec.MultiUser))
        End Select
    End Sub

    Private Sub cmdUpdateResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdateResponse.Click
        Dim Index As Short = cmdUpdateResponse.GetIndex(eventSender)

        Dim sRegCode As String
        Dim sUserEmail As String
        Dim sCompany As String
        Dim sLastName As String
        Dim sCode As String
        Dim sUrl As String
        Dim sPhone As String
        Dim sFax As String
        Dim sPosition As String
        Dim sAddress As String
        Dim sPONum As String

        Dim i As Short
        Dim rQ As Short

        ' The txtRegister boxes map as follows: 0 first name, 1 last name, 2 company, 3 position,
        ' 4 and 5 address lines, 6 postcode, 7 phone, 8 fax, 9 email, 10 profiles wanted, 11 PIN,
        ' 12 purchase, 13 country. Cases 1 and 3 copy them into RegInfo in the same way.
        Dim RegInfo As RegRecord

        Select Case Index
            Case 1
                'confirm registration - update file

                'read list of text box information

                RegInfo.Address1 = txtRegister(4).Text
                RegInfo.Address2 = txtRegister(5).Text
                RegInfo.Company = txtRegister(2).Text
                RegInfo.Email = txtRegister(9).Text
                RegInfo.Fax = txtRegister(8).Text
                RegInfo.FirstName = txtRegister(0).Text
                RegInfo.Lastname = txtRegister(1).Text
                RegInfo.Position = txtRegister(3).Text
                RegInfo.PostCode = txtRegister(6).Text
                RegInfo.Telephone = txtRegister(7).Text
                RegInfo.Purchase = txtRegister(12).Text
                RegInfo.Country = txtRegister(13).Text
                RegInfo.QtyReqd = txtRegister(10).Text
                ' saveRegInfo is the write side of GetRegInfo, which the tab handler uses to fill
                ' these boxes again.
                saveRegInfo(RegInfo)

                ' Label1 on the update-code dialog is shown only when the application path begins
                ' with a backslash, as a network path does.
                If Strings.Left(gSuperRec.AppPath, 1) <> "\" Then
                    frmUpdateCode.Label1.Visible = False
                Else
                    frmUpdateCode.Label1.Visible = True
                End If
                frmUpdateCode.ShowDialog()

                ' The update string is Supplier-PIN-count-SoftwareKey. The count is padded to four
                ' digits, so a gtTnUsed(0) of 37 gives "0037".
                txtUpdateString.Text = Trim(gSuperRec.Supplier) & "-" & Trim(gSuperRec.PIN) & "-" & VB6.Format(gtTnUsed(0), "0000") & "-" & Trim(gSuperRec.SoftwareKey)

            Case 3
                ' TeamsOrdered becomes "true" when update option 0 or 1 is picked. That skips
                ' every quantity check below and goes straight to the order confirmation.
                If TeamsOrdered <> "true" Then
                    If gSuperRec.RegAlloc = -1 Then
                        ' A RegAlloc of -1 means nothing has been allocated yet. In that case the
                        ' order must cover at least every profile already in the database; for
                        ' example, 30 profiles with an order of 25 is refused.
                        If gtTnUsed(0) > Val(txtRegister(10).Text) Then
                            MsgBox("You need to order more profiles than there are in the database. Order more or right click on a profile and choose delete in the Profile Manager", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning")
                            SuperSet()
                            Exit Sub
                        End If
                    End If
                    ' Val turns empty or non-numeric text into 0, so a blank box lands in this
                    ' first branch.
                    If Val(txtRegister(10).Text) = 0 Then
                        MsgBox("Number Of Profiles Ordered Must Be More than Zero" & Chr(13) & "Please Enter The Number of Profiles You Wish To Order" & Chr(13) & "Number Of Profiles Should Be A Multiple of 5 (e.g. 5, 10, 15, ... 85, 90)", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Update Error")
                        Exit Sub
                    ElseIf (Val(txtRegister(10).Text) Mod 5 > 0) Or (Val(txtRegister(10).Text) < 5) Then
                        cmdUpdateResponse(3).Enabled = False
                        MsgBox("Number Of Profiles Ordered Must Be a Multiple Of 5", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Update Error")

                        Exit Sub
                    ElseIf Val(txtRegister(10).Text) < gtTnUsed(0) - gSuperRec.RegAlloc Then
                        'ensure that if total larger than 0, but less than teams have been uninstalled, that enough ordered as minimum.
                        cmdUpdateResponse(3).Enabled = False
                        MsgBox("Number Of Profiles Ordered Must Be More The Profiles You Have In the Database Minus Already Ordered" & Chr(13) & Chr(13) & "Order More Profiles Or Delete Profiles In Database Before Making Order", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Update Error")
                        Exit Sub
                    End If
                End If
                'QUERY WHAT TO DO BEFORE DOING
                rQ = CShort(MsgBox("Please note that you are making a firm order for which you will be invoiced." & Chr(13) & Chr(13) & "You will have an opportunity to review your invoice prior to order completion.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Information"))

                ' The quantity is capped at 95, so an entry of 100 becomes 95. When that happens,
                ' rQ is replaced by the answer to this notice, and the Select below acts on that
                ' answer instead of the first one.
                If CDbl(txtRegister(10).Text) > 95 Then
                    txtRegister(10).Text = CStr(95)
                    rQ = CShort(MsgBox("This software is unable to register more than 95 profiles at one time.  Your order has been reduced to 95 profiles.  You are free to make multiple orders if you require additional profile credits.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Information"))

                End If

                ' MsgBox returns 2 for Cancel, which stops the order. A return of 1, for OK, falls
                ' through to saving and sending.
                Select Case rQ
                        'cancel
                    Case 2
                        Exit Sub
                    Case 1
                End Select
                'confirm registration - update file

                'read list of text box information

                RegInfo.Address1 = txtRegister(4).Text
                RegInfo.Address2 = txtRegister(5).Text
                RegInfo.Company = txtRegister(2).Text
                RegInfo.Email = txtRegister(9).Text
                RegInfo.Fax = txtRegister(8).Text
                RegInfo.FirstName = txtRegister(0).Text
                RegInfo.Lastname = txtRegister(1).Text
                RegInfo.Position = txtRegister(3).Text
                RegInfo.PostCode = txtRegister(6).Text
                RegInfo.Telephone = txtRegister(7).Text
                RegInfo.Purchase = txtRegister(12).Text
                RegInfo.Country = txtRegister(13).Text
                RegInfo.QtyReqd = txtRegister(10).Text

                saveRegInfo(RegInfo)

                ' The update string is rebuilt from the current globals so that the Code parameter
                ' matches what is shown on screen.
                txtUpdateString.Text = Trim(gSuperRec.Supplier) & "-" & Trim(gSuperRec.PIN) & "-" & VB6.Format(gtTnUsed(0), "0000") & "-" & Trim(gSuperRec.SoftwareKey)

                ' Each value is URL-encoded before it goes into the query string, so spaces,
                ' ampersands and line breaks cannot split or corrupt parameters.
                sUserEmail = modRegister.UrlEncode(txtRegister(9).Text)
                sCode = modRegister.UrlEncode(txtUpdateString.Text)
                sUrl = modRegister.UrlEncode(VB6.Format(UpdateType))
                ' The typed quantity is sent only for update type 2. Other types always send 5.
                If UpdateType = 2 Then
                    sRegCode = modRegister.UrlEncode(txtRegister(10).Text)
                Else : sRegCode = modRegister.UrlEncode("5")
                End If
                ' First and last name are encoded separately and joined with no separator between
                ' them.
                sLastName = modRegister.UrlEncode(txtRegister(0).Text) & modRegister.UrlEncode(txtRegister(1).Text)
                sCompany = modRegister.UrlEncode(txtRegister(2).Text)
                sPhone = modRegister.UrlEncode(txtRegister(7).Text)
                sFax = modRegister.UrlEncode(txtRegister(8).Text)
                sPosition = modRegister.UrlEncode(txtRegister(3).Text)
                sAddress = modRegister.UrlEncode(txtRegister(4).Text & Chr(13) & Chr(10) & txtRegister(5).Text & Chr(13) & Chr(10) & txtRegister(13).Text & Chr(13) & Chr(10) & txtRegister(6).Text)

                sUrl = "UserEmail=" & sUserEmail & "&Code=" & sCode & "&Program=DALDAREL6" & "&DALDAREL6UpType=" & sUrl & "&DALDAREL6Prof=" & sRegCode & "&Name=" & sLastName & "&Company=" & sCompany & "&Phone=" & sPhone & "&Address=" & sAddress & "&Position=" & sPosition

                ' Fax and PONum are appended only when they are not empty.
                If sFax > "" Then sUrl = sUrl & "&Fax=" & sFax
                If sPONum > "" Then sUrl = sUrl & "&PONum=" & sPONum

                ' ShellExecute with the "open" verb passes the address to the default browser. The
                ' final 5 is SW_SHOW.
                ShellExecute(Me.Handle.ToInt32, "open", "http://www.vendor.example/cgibin/codegen.asp?" & sUrl, vbNullString, vbNullString, 5)
            Case 4
                ' Only boxes 0 to 11 are cleared, so purchase (12) and country (13) keep their
                ' text. Exit Sub here leaves the window open, unlike cases 1, 2 and 3.
                For i = 0 To 11
                    txtRegister(i).Text = ""
                Next i
                Exit Sub
            Case 2
                ManagementActive = False
                Me.Hide()
        End Select
        ' Reached after cases 1, 2 and 3 and after an accepted order. Validation failures, a
        ' cancelled order and case 4 all exit earlier and leave the window open.
        Me.Close()

    End Sub
    'Screen update
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        frmManagementHelp.Show()
	End Sub
	
	Private Sub frmManagement_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Each activation resets the window to update type 2 and the first tab, and rebuilds the
		' update string from the current globals.
		If Not mblnIsFormLoaded Then
		Else
			ManagementActive = True
			' Checking this option fires optUpdateType_CheckedChanged, which also sets UpdateType
			' and re-enables the quantity box, because the form counts as loaded by now.
			optUpdateType(2).Checked = True
			UpdateType = 2
			tbsSuperSettings.Tabs(1).Selected = True
            txtUpdateString.Text = Trim(gSuperRec.Supplier) & "-" & Trim(gSuperRec.PIN) & "-" & VB6.Format(gtTnUsed(0), "0000") & "-" & Trim(gSuperRec.SoftwareKey)
			updtMenuStatus()
		End If
	End Sub
	
	Private Sub frmManagement_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'====== populate the startup data =======================
        mblnIsFormLoaded = False


        ' mblnIsFormLoaded is still False at this point, so the CheckedChanged handler fired by
        ' this line returns at once and leaves the quantity box alone.
        optUpdateType(2).Checked = True
		UpdateType = 2
        tbsSuperSettings.Tabs(1).Selected = True
        mblnIsFormLoaded = True
        tbsSuperSettings.Tabs(1).Selected = True
    End Sub
	
    Private Sub frmManagement_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag however the window closes, which keeps it in step with the buttons that
        ' hide the window.
        ManagementActive = False
    End Sub

    Private Sub lblRegistration_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblRegistration.Click
        Dim Index As Short = lblRegistration.GetIndex(eventSender)


        ShellExecute(Me.Handle.ToInt32, "open", "http://www.vendor.example/upgradecodes/winprices.asp?supplier=" & gSuperRec.Supplier, vbNullString, vbNullString, 5)

    End Sub

    Private Sub lstUser_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstUser.ClickEvent
            Dim iIndex As Short
            Dim sName As String

            iIndex = lstUser.ListIndex
            ' ListIndex is -1 when no row is selected. In that case the current user's record is
            ' looked up instead.
            If iIndex < 0 Then
                sName = gUserRec.UName
            Else : sName = lstUser.get_List(iIndex)
            End If
            ' Trim is needed because list entries may carry padding that the lookup would not
            ' match.
            gsUserRec = getSelUserRec(Trim(sName))
            updtRem()
    End Sub

    Private Sub lstUser_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_MouseDownEvent) Handles lstUser.MouseDownEvent
        Dim Button As Short = eventArgs.button
        Dim Shift As Short = eventArgs.shift
        Dim x As Integer = eventArgs.x
        Dim y As Integer = eventArgs.y

        Dim MenuControl As Boolean
        ' The click position is stored in the shared XCheck and YCheck fields for use outside this
        ' handler.
        XCheck = x
        YCheck = y

        ' Only the right button (2) opens the menu. A Shift or Ctrl mask bit (1 or 2) set in Shift
        ' cancels it.
        If Button = 2 Then
            'flag whether a user is selected or not
            If (Shift And 3) > 0 Then Exit Sub
            ' selUserMenu receives whether any row is selected, so the menu can reflect whether
            ' user-specific items apply.
            If lstUser.SelItemCount = 0 Then
                MenuControl = False
                selUserMenu(MenuControl)
            Else
                MenuControl = True
                selUserMenu(MenuControl)
            End If
            ' The hidden AutoEdit menu's own drop-down pops up as the list's menu, freed first from
            ' its hidden item, which has no place on screen to open from.
            mnuAutoEdit.DropDown.OwnerItem = Nothing
            mnuAutoEdit.DropDown.Show(lstUser, New Point(x, y))
        End If
    End Sub

    Public Sub mnuAddNewUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddNewUser.Click
        ' PAction is set just before frmUserInformation is shown modally: 1 here, 2 for
        ' properties, 3 for edit. Only this path refreshes the list after the dialog closes.
        PAction = 1
        frmUserInformation.ShowDialog()
        updtUserList()
    End Sub

    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click
        setHelp()
    End Sub

    Public Sub mnuCreateBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCreateBackup.Click
        setCreateBackup()
    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        EndDALDAREL()
    End Sub

    Public Sub mnuNewQue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewQue.Click
        setNewQue()
    End Sub

    Public Sub mnuPrintAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintAnalysis.Click
        setPrintAnalysis()
    End Sub

    Public Sub mnuProfileManager_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProfileManager.Click
        SuperSet()
    End Sub

    Public Sub mnuRevertToBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRevertToBackup.Click
        RevertToBackupDB()
    End Sub

    Public Sub mnuSaveAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAnalysis.Click
        SaveFocus()
    End Sub

    Public Sub mnuSuperSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSuperSet.Click
        SuperSet()
    End Sub

    Public Sub mnuTutorial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTutorial.Click
        frmHints.Show()
    End Sub

    ''' <summary>
    ''' A user lives in three places: a row in UserTable, a table of the same name in HideDB and a
    ''' .Set file under gpthSet. They are removed in that order with no error handling here, so if a
    ''' later step raises, the earlier deletes stay done.
    ''' </summary>
    Public Sub mnuUserDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserDelete.Click
        Dim iListItem As Short
        Dim sName As String

        ' The user is taken from the currently selected row of the list.
        iListItem = lstUser.ListIndex
        sName = Trim(lstUser.get_List(iListItem))
        Dim tdfUser As DAO.TableDef
        ' UCase makes the GUEST check case-insensitive, so "guest" is refused as well.
        If UCase(sName) = "GUEST" Then
            MsgBox("User GUEST Cannot Be Deleted", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        Dim SQLS As String
        Dim qdfDelete As DAO.QueryDef
        ' The name is bound as a query parameter, not pasted into the SQL text, so a quote in a
        ' user name is not read as SQL.
        SQLS = "PARAMETERS pUserName Text; DELETE [UserName] FROM [UserTable] WHERE [UserName]= pUserName;"
        qdfDelete = LSSDB.CreateQueryDef("", SQLS)
        qdfDelete.Parameters("pUserName").Value = sName
        qdfDelete.Execute()
        qdfDelete.Close()

        With HideDB
            'Delete Tables
            tdfUser = .TableDefs(sName)
            ' Deleting the table named after the user removes that user's data in HideDB. The
            ' table must exist, or the lookup on the line above raises.
            .TableDefs.Delete(sName)
        End With
        ' Kill raises if the file is missing, which leaves the database deletes above already
        ' done.
        Kill(gpthSet & Trim(sName) & ".Set")
        updtUserList()
    End Sub

    Public Sub mnuUserEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserEdit.Click
        PAction = 3
        frmUserInformation.ShowDialog()
    End Sub

    Public Sub mnuUserProperties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserProperties.Click
        Dim iListItem As Short

        iListItem = lstUser.ListIndex
        ' The selected name is stored in PropUserName before the dialog opens in mode 2.
        PropUserName = lstUser.get_List(iListItem)
        PAction = 2
        frmUserInformation.ShowDialog()
    End Sub

    Private Sub optUpdateType_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUpdateType.CheckedChanged
        If Not mblnIsFormLoaded Then
            Exit Sub
        End If

        ' CheckedChanged fires for both the option being cleared and the one being set, and only
        ' the newly checked option acts. Checked is late-bound on the sender, which Option Strict
        ' Off allows.
        If eventSender.Checked Then
            Dim Index As Short = optUpdateType.GetIndex(eventSender)

            UpdateType = Index
            Select Case Index
                ' Types 0 and 1 fix the quantity at 0, lock the box, and mark TeamsOrdered so the
                ' order path skips its quantity checks. Any other type unlocks the box but leaves
                ' TeamsOrdered as it was.
                Case 0, 1
                    txtRegister(10).Text = "0"
                    txtRegister(10).Enabled = False
                    TeamsOrdered = "true"
                Case Else
                    txtRegister(10).Enabled = True
            End Select
        End If
    End Sub


    Private Sub pnlAdmin_Click()
        ShellExecute(Me.Handle.ToInt32, "open", "support@vendor.example", vbNullString, vbNullString, 5)
    End Sub

    Private Sub pnlUrl_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pnlUrl.ClickEvent

        ShellExecute(Me.Handle.ToInt32, "open", "http://www.vendor.example", vbNullString, vbNullString, 5)

    End Sub
	
    Private Sub pnlUrl_MouseMoveEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSPNCtrlEvents_MouseMoveEvent) Handles pnlUrl.MouseMoveEvent

        ' getQuadrant works out which part of the panel the pointer is over, and its result picks
        ' the cursor image. One is added because the ListImages collection counts from 1. The
        ' panel size is converted to twips before it is passed along with the event's x and y.
        pnlUrl.MouseIcon = imlIcon.ListImages(getQuadrant(eventArgs.x, eventArgs.y, CInt(VB6.PixelsToTwipsX(pnlUrl.Width)), CInt(VB6.PixelsToTwipsY(pnlUrl.Height))) + 1).Picture
    End Sub
	
	Private Sub tbsSuperSettings_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbsSuperSettings.ClickEvent
        Dim iTab As Short
        Dim SSql As String
        Dim rsRS As DAO.Recordset

        ' SelectedItem.Index counts tabs from 1, while picManagement counts from 0. So the first
        ' tab is 0 here and the user tab is 2.
        iTab = tbsSuperSettings.SelectedItem.Index - 1
        picManagement(iTab).BringToFront()
        Select Case iTab
            Case 2
                ' With nothing allocated (-1), multi-user mode and the Guest login button are
                ' disabled and the user list is not refreshed.
                If gSuperRec.RegAlloc = -1 Then
                    chkMultiUser.Enabled = False
                    cmdSuperSettings(0).Enabled = False
                Else
                    cmdSuperSettings(0).Enabled = True
                    If gSuperRec.MultiUser = True Then
                        chkMultiUser.CheckState = System.Windows.Forms.CheckState.Checked
                        'grab the list
                        lstUser.ListIndex = 0
                    End If
                    'what is the multiuser flag
                    mnuProfileManager.Checked = Not mnuProfileManager.Checked
                    updtUserList()
                End If

            Case 0
                ' PIN
                txtRegister(11).Text = gSuperRec.PIN

                ' InStr returns 0 when the PIN contains no "*". In that case UpdateResponseShow(1)
                ' hides the order buttons and animation; otherwise mode 3 shows them.
                If InStr(gSuperRec.PIN, "*") = 0 Then
                    UpdateResponseShow(1)
                Else : UpdateResponseShow(3)
                End If

                'get registration info
                Dim rInfo As RegRecord
                ' Reads the details written by saveRegInfo back from RegInfo.inf in the settings
                ' folder, trimming each field into its box.
                rInfo = GetRegInfo(gpthSet & "RegInfo.inf")

                'distribute registration properties to each of textboxes
                txtRegister(4).Text = Trim(rInfo.Address1)
                txtRegister(5).Text = Trim(rInfo.Address2)
                txtRegister(2).Text = Trim(rInfo.Company)
                txtRegister(9).Text = Trim(rInfo.Email)
                txtRegister(8).Text = Trim(rInfo.Fax)
                txtRegister(0).Text = Trim(rInfo.FirstName)
                txtRegister(1).Text = Trim(rInfo.Lastname)
                txtRegister(3).Text = Trim(rInfo.Position)
                txtRegister(6).Text = Trim(rInfo.PostCode)
                txtRegister(7).Text = Trim(rInfo.Telephone)
                txtRegister(12).Text = Trim(rInfo.Purchase)
                txtRegister(13).Text = Trim(rInfo.Country)
                txtRegister(10).Text = Trim(rInfo.QtyReqd)
                ' Either branch leaves options 0 and 1 disabled and both order buttons visible.
                ' Only when something is allocated are the backup menu items enabled.
                If gSuperRec.RegAlloc = -1 Then

                    optUpdateType(0).Enabled = False
                    optUpdateType(1).Enabled = False
                    cmdUpdateResponse(3).Visible = True
                    cmdUpdateResponse(1).Visible = True
                    mnuCreateBackup.Enabled = False
                    mnuRevertToBackup.Enabled = False
                Else
                    optUpdateType(0).Enabled = False
                    'Check that the data has not been used for Teams calculations
                    WaitToOpenDB(1)
                    ' Only the first row of teamdone is checked. The message boxes appear only
                    ' when Diagnostics is "true".
                    SSql = "select teamdone from teamdone  ;"
                    rsRS = LSSDB.OpenRecordset(SSql)
                    If Not rsRS.EOF Then
                        If rsRS.Fields("Teamdone").Value = "ordered" Then
                            optUpdateType(0).Enabled = False
                            If Diagnostics = "true" Then MsgBox("Ordered has been detected in team database - Team ordering has been stopped")
                        Else
                            If Diagnostics = "true" Then MsgBox("Ordered has not been detected in team database - Team ordering has not been stopped")
                        End If
                    End If

                    rsRS.Close()
                    optUpdateType(1).Enabled = False
                    cmdUpdateResponse(3).Visible = True
                    cmdUpdateResponse(1).Visible = True
                    mnuCreateBackup.Enabled = True
                    mnuRevertToBackup.Enabled = True
                End If
        End Select

	End Sub

    ''' <summary>
    ''' B = 1 hides the order and confirm buttons and the animation. B = 3 shows them. Any other
    ''' value changes nothing.
    ''' </summary>
    Private Sub UpdateResponseShow(ByVal B As Short)

        Select Case B
            Case 1
                cmdUpdateResponse(3).Visible = False
                Anim1.Visible = False
                cmdUpdateResponse(1).Visible = False
            Case 3
                cmdUpdateResponse(3).Visible = True
                Anim1.Visible = True
                cmdUpdateResponse(1).Visible = True
        End Select
    End Sub

End Class

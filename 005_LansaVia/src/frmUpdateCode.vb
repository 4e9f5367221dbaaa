Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' Dialog that takes a six-character update code, checks it against the stored software key and,
''' when it matches, grants profiles, teams or user norms and records the order.
''' </summary>
Friend Class frmUpdateCode
	Inherits System.Windows.Forms.Form

	
	Private Const cOK As Short = 0
	Private Const clCancel As Short = 1
	Private Const clGetCode As Short = 2
	
	''' <summary>
	''' Stays False while Load clears the text box, so txtUpdate_TextChanged ignores that
	''' programmatic change.
	''' </summary>
	Private mblnIsFormLoaded As Boolean = False
	
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		
		' Hides rather than closes, so the form instance and its controls stay available to be
		' shown again.
		Me.Hide()
		
	End Sub
	
	Public Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Dim strNewCode As String
        Dim strCode As String
        Dim intUpdate As Short
        Dim strEmail As String
        Dim strOrgName As String
        Dim strPhone As String
        Dim strName As String
        Dim strCompany As String
        Dim strFax As String
        Dim strPosition As String
        Dim strAddress As String
        Dim intNumberOnes As Short
        Dim intUpDateAmount As Short
        Dim strInput As String
        Dim strUserKey As String
        Dim intCount2 As Short
        Dim intCodeVal As Short
        Dim intX As Short
        Dim strType As String
        Dim strSQL As String
        Dim gRs As dao.Recordset
        Dim hRs As dao.Recordset
        Dim irs As dao.Recordset
        Dim strURL As String
        Dim strProfile As String
        Dim strUpdateType As String
        ' The buttons form a control array; the index picks the action, matching the cOK, clCancel
        ' and clGetCode constants.
        Dim index As Short = cmdUpdate.GetIndex(eventSender)
        Dim objRegister As Object = frmManagement.txtRegister
        Select Case index
            Case clGetCode
                ' Registration details come from indexed text boxes on frmManagement; each value
                ' is URL-encoded so it can go into the query string built below.
                strEmail = UrlEncode(objRegister(9))
                strNewCode = UrlEncode(frmManagement.txtUpdateString.Text)
                strUpdateType = UrlEncode(VB6.Format(UpdateType, ""))
                strProfile = UrlEncode(objRegister(10))
                strName = UrlEncode(objRegister(0)) & UrlEncode(objRegister(1))
                strCompany = UrlEncode(objRegister(2))
                strPhone = UrlEncode(objRegister(7))
                strFax = UrlEncode(objRegister(8))
                strPosition = UrlEncode(objRegister(3))
                strAddress = UrlEncode(objRegister(4) + objRegister(5))
                strOrgName = UrlEncode(objRegister(12))
                strURL = "UserEmail=" & strEmail & "&Code=" & strNewCode & "&Program=DALDAREL6&DALDAREL6UpType=" & strUpdateType & "&DALDAREL6Prof=" & strProfile & "&Name=" & strName & "&Company=" & strCompany & "&Phone=" & strPhone & "&Fax=" & strFax & "&Address=" & strAddress & "&Position=" & strPosition
                ' Opens the code-request page in the default browser with the registration data
                ' appended; show command 5 displays the window normally.
                ShellExecute(Me.Handle.ToInt32, "open", "http://www.brirolor.example/cgibin/codegen.asp?" & strURL, vbNullString, vbNullString, 5)
            Case cOK                'OK
                ' The last two characters of the entered code hold the update amount in encrypted
                ' form, so every two-digit value from 00 to 99 is encrypted and compared; if none
                ' matches, the amount stays 0.
                For intUpdate = 0 To 99
                    strInput = Format(intUpdate, "00")
                    If CTEncrypt(strInput, 1) = Strings.Right(txtUpdate.Text, 2) Then
                        intUpdateAmount = intUpdate
                        Exit For
                    End If
                Next intUpdate
                strCode = ""
                ' First get the key users code - decode it
                For intCount2 = 0 To 3
                    ' Only the first four characters of the stored key are used; each is converted
                    ' to a value, and the value is shifted below.
                    strUserKey = Mid(gSuperRec.SoftwareKey, intCount2 + 1, 1)
                    intCodeVal = getVal(strUserKey)
                    ' Adds the update amount with wraparound past 31, in effect (value + amount)
                    ' mod 32; for example, value 30 with amount 3 steps 31, 0, 1 and ends at 1.
                    For intX = 0 To intUpdateAmount - 1
                        intCodeVal = intCodeVal + 1
                        If intCodeVal > 31 Then
                            intCodeVal = 0
                        End If
                    Next intX
                    strCode = strCode & getChr(intCodeVal)
                Next intCount2
                
                ' The first four characters of the entered code must equal the encrypted shifted
                ' key; on a mismatch nothing in gSuperRec changes and the dialog just hides.
                If CTEncrypt(strCode, 0) <> Strings.Left(txtUpdate.Text, 4) Then
                    MsgBox("No Profiles Added." & vbCr & vbCr & "Incorrect Update Code - Please contact admin@brirolor.example as soon as possible", vbExclamation)
                    Me.Hide()
                    Exit Sub
                End If
                '
                ' 97 to 99 ---- Reset team/Unorm stuff due to Updates 490 to 495
                If intUpdateAmount >= 1 And intUpdateAmount <= 90 Then
                    ' MODIFIED TO MAKE THIS THE GENERAL CASE
                    MsgBox(VB6.Format(intUpdateAmount * 5, "") & " Profiles Added", MsgBoxStyle.Information, "Update Complete - Thanks for the Order")
                    ' Adding 1 first moves a RegAlloc of -1 to 0 before the grant; for example,
                    ' amount 3 gives 15 profiles, so -1 becomes 15, while 20 becomes 35.
                    If gSuperRec.RegAlloc = -1 Then
                        gSuperRec.RegAlloc = gSuperRec.RegAlloc + 1 + intUpdateAmount * 5
                    Else
                        gSuperRec.RegAlloc = gSuperRec.RegAlloc + intUpdateAmount * 5
                    End If
                    ' The registration timer is switched off once profiles have been bought.
                    frmRegistration.tmrRegister.Enabled = False
                    strSQL = "SELECT * FROM order1;"
                    ' Logs the purchase as a new row in order1 with the profile count and the
                    ' current date and time.
                    hRs = LSSDB.OpenRecordset(strSQL)
                    hRs.AddNew()
                    hRs.Fields("Type").Value = "Profiles"
                    hRs.Fields("Number").Value = intUpdateAmount * 5
                    hRs.Fields("Code").Value = strNewCode
                    hRs.Fields("Date").Value = Today
                    hRs.Fields("Time").Value = TimeOfDay
                    hRs.Update()
                    hRs.Close()
                    If Diagnostics = "true" Then MsgBox("Profile Order has been written into database")

                ElseIf intUpdateAmount = 91 Then
                    ' Teams But no Norms available yet
                    MsgBox("Teams Are Now Fully Implemented", MsgBoxStyle.Information, "Update Complete")
                    ' Setting TAlloc to 10 is what this branch uses to mark teams as available.
                    gSuperRec.TAlloc = 10
                    strSQL = "select teamdone from teamdone  ;"
                    gRs = LSSDB.OpenRecordset(strSQL)
                    ' Removes the first existing row, if there is one, before writing "ordered".
                    If Not gRs.EOF Then gRs.Delete()
                    gRs.AddNew()
                    gRs.Fields("Teamdone").Value = "ordered"
                    gRs.Update()
                    gRs.Close()
                    If Diagnostics = "true" Then MsgBox("Teams have been ordered - ordered has been written to teamdone table")
                    ' write name stuff
                    strType = "SELECT * FROM order1;"
                    ' Team orders are logged in order1 too, but without a Number value.
                    irs = LSSDB.OpenRecordset(strType)
                    irs.AddNew()
                    irs.Fields("Type").Value = "Teams"
                    irs.Fields("Code").Value = strNewCode
                    irs.Fields("Date").Value = Today
                    irs.Fields("Time").Value = TimeOfDay
                    irs.Update()
                    irs.Close()
                    If Diagnostics = "true" Then MsgBox("Team Order has been written into database")

                ElseIf intUpdateAmount = 92 Then
                    ' Adds amount times 5 (460) profiles, and enables teams and user norms in the
                    ' same step.
                    gSuperRec.RegAlloc = gSuperRec.RegAlloc + intUpdateAmount * 5
                    frmRegistration.tmrRegister.Enabled = False
                    gSuperRec.TAlloc = 10
                    gSuperRec.UNAlloc = 10
                    MsgBox(VB6.Format(intUpdateAmount * 5, "") & " Profiles Added", MsgBoxStyle.Information, "Update Complete")

                    MsgBox("User Norms & Teams Are Now Fully Implemented", MsgBoxStyle.Information, "Update Complete")
                ElseIf intUpdateAmount = 93 Then
                ElseIf intUpdateAmount = 94 Then
                    'User norms available
                    MsgBox("User Norms Are Now Fully Implemented", MsgBoxStyle.Information, "Update Complete")
                    ' Setting UNAlloc to 10 is what this branch uses to mark user norms as
                    ' available.
                    gSuperRec.UNAlloc = 10
                ElseIf intUpdateAmount = 95 Then
                ElseIf intUpdateAmount = 96 Then
                ElseIf intUpdateAmount >= 97 And intUpdateAmount <= 99 Then
                    MsgBox("Reset Team/UNorm Updates (490 to 495)", MsgBoxStyle.Information, "Update Complete")
                    ' Amounts 97 to 99 set both team and user-norm allocations back to 0.
                    gSuperRec.TAlloc = 0
                    gSuperRec.UNAlloc = 0
                End If
                ' SuperViseur mods
                gSuperRec.SoftwareKey = txtUpdate.Text
                ' These calls come only after every change to gSuperRec, so the saved record
                ' includes the new key and allocations.
                updtRem()
                SaveSuperRec()
                Me.Hide()
            Case clCancel
                ' CANCEL PRESSED
                Me.Hide()
        End Select
        Exit Sub
    End Sub
	
	Private Sub frmUpdateCode_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
	End Sub

    Private Sub frmUpdateCode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Lowered before the text is cleared so the TextChanged handler does nothing during
        ' loading.
        mblnIsFormLoaded = False

        txtUpdate.Text = ""

        mblnIsFormLoaded = True
    End Sub

    Private Sub Form_Terminate_Renamed()

        txtUpdate.Text = ""

    End Sub
	
	Private Sub txtUpdate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.TextChanged
		If Not mblnIsFormLoaded Then Exit Sub

        ' Forces upper case; the code is checked against this upper-case text.
        txtUpdate.Text = UCase(txtUpdate.Text)
        ' Six characters means four key characters plus two amount characters; only then is the OK
        ' button (index 0) enabled.
        If Len(txtUpdate.Text) = 6 Then cmdUpdate.Item(0).Enabled = True
    End Sub
End Class

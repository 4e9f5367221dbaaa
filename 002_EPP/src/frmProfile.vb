' Edits and deletes the profiles kept in the Profiles table of EPP.mdb in the program folder,
' limited to rows whose Password column equals the shared Password value. ClientData lists each
' profile as "FullName; Replyto" below a leading "none" entry. Choosing an entry loads its fields,
' Command2 writes them back and Command1 deletes the profile; both then rebuild the list and reset
' it to "none". Apostrophes in stored full names appear as "=", so displayed text is converted
' back before querying. On close, MainForm's Candidate list is rebuilt from the same rows minus
' hidden ones.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmProfile
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clears every field first, so choosing "none" or an entry with no matching row leaves the
    ''' form blank.
    ''' </summary>
    Private Sub ClientData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.SelectedIndexChanged

        FirstName.Text = ""
        Surname.Text = ""
        txtAge.Text = ""
        txtOccupation.Text = ""
        txtEthnicity.Text = ""
        txtReply_to.Text = ""
        CheckHide.CheckState = System.Windows.Forms.CheckState.Unchecked
        If ClientData.Text <> "none" Then

            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb", False, False)
            ' Doubling apostrophes keeps a Password containing "'" from ending the SQL string
            ' literal early.
            Querie = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
            rs = db.OpenRecordset(Querie)
            If rs.RecordCount > 0 Then
                rs.MoveFirst()
            End If
            Do Until rs.EOF
                If rs.RecordCount = 0 Then Exit Do
                ' Rebuilds the same display string used to fill ClientData, so a row is found by
                ' comparing text rather than by a key. For example, stored "O=Neil Sam" with reply
                ' "x" becomes "O'Neil Sam; x".
                newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
                ' Each pass replaces the first remaining "=" with "'", so all of them are turned
                ' back into apostrophes.
                Do While InStr(1, newitem, "=") <> 0
                    a = InStr(1, newitem, "=")
                    If a > 0 Then Mid(newitem, a, 1) = "'"
                Loop
                If newitem = ClientData.Text Then
                    ' If any field read or assignment below raises an error, control jumps to L0
                    ' and leaves the loop. Fields already filled keep their values and the rest
                    ' stay blank.
                    On Error GoTo L0
                    If rs.Fields("Hidden").Value = True Then
                        CheckHide.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        CheckHide.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    FirstName.Text = rs.Fields("FirstName").Value
                    Surname.Text = rs.Fields("LastName").Value
                    txtAge.Text = rs.Fields("Age").Value
                    ' Any Sex value other than "M" selects the second option.
                    If rs.Fields("Sex").Value = "M" Then
                        Sex(0).Checked = True
                    Else
                        Sex(1).Checked = True
                    End If
                    txtOccupation.Text = rs.Fields("occupation").Value
                    txtEthnicity.Text = rs.Fields("Ethnicity").Value
                    txtReply_to.Text = rs.Fields("replyto").Value
L0:
                    Exit Do
                End If
                rs.MoveNext()
            Loop
            rs.Close()
            db.Close()
        End If
        ' An emptied box is put back to the "none" sentinel that the button handlers test for.
        If ClientData.Text = "" Then ClientData.Text = "none"

    End Sub
    Private Sub ClientData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClientData.Leave
        If ClientData.Text = "" Then ClientData.Text = "none"

    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim Message As Object
        Dim objWorkspace As DAO.Database
        Dim rsProfiles As DAO.Recordset
        Dim strProfilesSQL As String
        ' "none" or an empty selection means no profile is chosen, so nothing is deleted.
        If ClientData.Text = "" Or ClientData.Text = "none" Then
            Message = MsgBox("Please select a profile to edit!", MsgBoxStyle.Critical, "Error!")
        Else
            result = MsgBox("Are you sure you want to delete the selected profile?", MsgBoxStyle.YesNo, "Delete Profiles?")
            If result = MsgBoxResult.No Then Exit Sub
            objWorkspace = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)
            If ClientData.Text <> "none" Then
                Client = ClientData.Text
                ' Turns each apostrophe in the displayed text into "=", matching how full names
                ' are stored.
                Do While InStr(1, Client, "'") <> 0
                    a = InStr(1, Client, "'")
                    If a > 0 Then Mid(Client, a, 1) = "="
                Loop
                ' Only the text before the first ";" is used as FullName. For example, "O'Neil
                ' Sam; x" gives "O=Neil Sam".
                strProfilesSQL = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' and FullName = '" & Mid(Client, 1, InStr(1, Client, ";") - 1) & "'"

                rsProfiles = objWorkspace.OpenRecordset(strProfilesSQL)
                ' Only the first row matching this password and name is removed, even if several
                ' rows match.
                rsProfiles.MoveFirst()
                rsProfiles.Delete()
                rsProfiles.Close()
            End If
            objWorkspace.Close()

            ' After the delete, the list is refilled from the table with "none" first, then
            ' selection returns to index 0. This mirrors the loading loop in frmProfile_Load.
            ClientData.Items.Clear()
            objWorkspace = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)
            strProfilesSQL = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
            rsProfiles = objWorkspace.OpenRecordset(strProfilesSQL)
            ClientData.Items.Clear()
            If rsProfiles.RecordCount > 0 Then
                rsProfiles.MoveFirst()
            End If
            ClientData.Items.Add("none")
            Do While Not rsProfiles.EOF

                If rsProfiles.RecordCount = 0 Then Exit Do

                newitem = rsProfiles.Fields("FullName").Value & "; " & rsProfiles.Fields("Replyto").Value
                Do While InStr(1, newitem, "=") <> 0
                    a = InStr(1, newitem, "=")
                    If a > 0 Then Mid(newitem, a, 1) = "'"
                Loop

                ClientData.Items.Add(newitem)
                rsProfiles.MoveNext()

            Loop
            rsProfiles.Close()
            ClientData.SelectedIndex = 0
            objWorkspace.Close()
            ' Called only after the list has been rebuilt and reset to "none".
            KeyDisplay.ExtractKeyData()

        End If

    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click

        Dim Name, Age, Occupation, Ethnicity, reply_to As Object
        Dim FullName As String

        If ClientData.Text = "" Or ClientData.Text = "none" Then
            Name = MsgBox("Please select a profile to edit!", MsgBoxStyle.Critical, "Error!")
        Else
            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)
            Name = InStr(1, ClientData.Text, ";")
            ' Takes the original full name from the selected entry, before any edits, so the
            ' existing row can still be found after the name fields change.
            FullName = Mid(ClientData.Text, 1, Name - 1)
            NewFirstname = FirstName.Text
            NewSirname = Surname.Text
            NewFullname = NewFirstname & " " & NewSirname


            ' The name's apostrophes become "=" to match the stored form, while the password's
            ' apostrophes are doubled for SQL.
            Querie = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' and fullname = '" & Replace(FullName, "'", "=") & "'"
            Profiles = db.OpenRecordset(Querie)

            If Sex(0).Checked Then
                NewSex = "M"
            Else
                NewSex = "F"
            End If

            Age = txtAge.Text
            Occupation = txtOccupation.Text

            Occupation = txtOccupation.Text
            Ethnicity = txtEthnicity.Text
            reply_to = txtReply_to.Text

            Call scantext(NewFullname)
            Profiles.Edit()
            ' FullName and LastName are trimmed and cut to 61 and 30 characters; FirstName is
            ' written as typed. For example, a 40-character first name plus a space plus a
            ' 30-character surname gives 71 characters, which is cut to 61.
            Profiles.Fields("FullName").Value = Strings.Left(Trim(NewFullname), 61)
            Profiles.Fields("LastName").Value = Strings.Left(Trim(NewSirname), 30)
            Profiles.Fields("FirstName").Value = NewFirstname
            Profiles.Fields("Sex").Value = NewSex
            ' Blank Age, Occupation and Ethnicity are stored as placeholder sentences, which then
            ' show in the text boxes the next time the profile is selected.
            If Age = "" Then
                Profiles.Fields("Age").Value = "Age Not Provided"
            Else
                Profiles.Fields("Age").Value = Age
            End If
            If Occupation = "" Then
                Profiles.Fields("Occupation").Value = "Occupation Not Provided"
            Else
                Profiles.Fields("Occupation").Value = Occupation
            End If
            If Ethnicity = "" Then
                Profiles.Fields("Ethnicity").Value = "Ethnicity Not Provided"
            Else
                Profiles.Fields("Ethnicity").Value = Ethnicity
            End If
            If CheckHide.CheckState = System.Windows.Forms.CheckState.Checked Then
                Profiles.Fields("Hidden").Value = True
            Else
                Profiles.Fields("Hidden").Value = False
            End If
            ' A blank reply address is stored as a single space, so the list entry ends with "; "
            ' followed by that space.
            If reply_to = "" Then reply_to = " "
            Profiles.Fields("Replyto").Value = reply_to
            Profiles.Update(1)
            Profiles.Close()
            db.Close()

            db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)

            ' The list is rebuilt because the entry's text may have changed with the new name or
            ' reply address.
            Querie = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
            rs = db.OpenRecordset(Querie)
            ClientData.Items.Clear()


            If rs.RecordCount > 0 Then rs.MoveFirst()
            ClientData.Items.Add("none")
            Do While Not rs.EOF
                If rs.RecordCount = 0 Then Exit Do
                newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
                Do While InStr(1, newitem, "=") <> 0
                    a = InStr(1, newitem, "=")
                    If a > 0 Then Mid(newitem, a, 1) = "'"
                Loop

                ClientData.Items.Add(newitem)
                rs.MoveNext()
            Loop
            rs.Close()
            ClientData.SelectedIndex = 0

            db.Close()

        End If


    End Sub

    Private Sub frmProfile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Runs before the list is filled from the database.
        LoginForm.TestAdministrator()
        Dim objWorkspace As DAO.Database = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)
        Querie = "SELECT * FROM Profiles where Password = '" & Replace(Password, "'", "''") & "' ORDER BY Lastname"
        Dim rsProfiles As DAO.Recordset = objWorkspace.OpenRecordset(Querie)
        ClientData.Items.Clear()


        If rsProfiles.RecordCount > 0 Then rsProfiles.MoveFirst()
        ' "none" is always item 0, so setting SelectedIndex to 0 elsewhere chooses no profile.
        ClientData.Items.Add("none")
        Do While Not rsProfiles.EOF
            If rsProfiles.RecordCount = 0 Then Exit Do
            newitem = rsProfiles.Fields("FullName").Value & "; " & rsProfiles.Fields("ReplyTo").Value
            Do While InStr(1, newitem, "=") <> 0
                a = InStr(1, newitem, "=")
                If a > 0 Then Mid(newitem, a, 1) = "'"
            Loop
            ClientData.Items.Add(newitem)
            rsProfiles.MoveNext()
        Loop
        rsProfiles.Close()
        objWorkspace.Close()



    End Sub
    Private Sub frmProfile_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\epp.mdb", False, False)
        ' Unlike the lists on this form, this query leaves out rows flagged Hidden. Profiles
        ' hidden here therefore do not appear in MainForm's Candidate list.
        Querie = "SELECT * FROM Profiles WHERE Password = '" & Replace(Password, "'", "''") & "' and hidden = false ORDER BY Lastname"
        rs = db.OpenRecordset(Querie)
        MainForm.Candidate.Items.Clear()

        If rs.RecordCount > 0 Then
            rs.MoveFirst()
        End If
        MainForm.Candidate.Items.Add("none")
        Do While Not rs.EOF
            If rs.RecordCount = 0 Then Exit Do
            newitem = rs.Fields("FullName").Value & "; " & rs.Fields("Replyto").Value
            Do While InStr(1, newitem, "=") <> 0
                a = InStr(1, newitem, "=")
                If a > 0 Then Mid(newitem, a, 1) = "'"
            Loop

            MainForm.Candidate.Items.Add(newitem)
            rs.MoveNext()
        Loop
        rs.Close()
        ' The flag is cleared while Candidate's text is set to its first item, "none", and set
        ' back to True right after.
        MainForm.blnIsFormLoaded = False
        MainForm.Candidate.Text = VB6.GetItemString(MainForm.Candidate, 0)
        MainForm.blnIsFormLoaded = True

        db.Close()

    End Sub
End Class

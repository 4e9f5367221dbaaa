' Menu handlers for the profile form, driven by four tree lists indexed 0 to 3, for profiles,
' teams, unassigned norms and norms. The compare handler records the two names being compared in
' CompProfileName and CompWithName, sets the SelPerson, SelTeam, SelUNorm and SelFNorm flags, and
' from those flags enables the toolbar buttons and the analysis menus. The graph, interaction and
' long report handlers read those shared names and TeamCompare, so a comparison must be chosen
' before they run. The hide handlers write the selected names into a per-user table in HideDB and
' then refresh the affected lists.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu's control-array index says which tree list was used, and only the first selected
    ''' row of that list is read. Profile rows fill the person side. Norm and team rows fill the
    ''' comparison side. A team member row fills both sides at once.
    ''' </summary>
    Public Sub mnuCompare_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCompare.Click

        Dim Index As Short = mnuCompare.GetIndex(eventSender)
        With Me.TList(Index)
            Dim SelectionIndex As Short
            SelectionIndex = .get_SelItemIndex(0)
            Select Case Index
                Case 0 ' Profiles
                    modProfileManager.CompProfileName = .get_List(SelectionIndex)
                    SelPerson = -1

                    SetPnl(2, TList(Index), SelectionIndex)
                Case 1 ' Teams
                    ' An indent of 1 marks a child row. Its own text becomes the profile name, and
                    ' its parent row, found through the parent bookmark, becomes the comparison
                    ' target.
                    If .get_Indent(SelectionIndex) = 1 Then
                        modProfileManager.CompProfileName = .get_List(SelectionIndex)
                        SelPerson = -1
                        SetPnl(2, TList(Index), SelectionIndex)

                        Dim T As Short = .IndexByBM(.get_ItemParentBM(SelectionIndex))
                        modProfileManager.CompWithName = .get_List(T)
                        SelTeam = -1
                        SelUNorm = 0
                        SelFNorm = 0
                        SetPnl(4, TList(Index), T)
                    ' A top-level row counts only if it has children, so a top-level row with no
                    ' children changes nothing.
                    ElseIf .get_HasSubItems(.get_SelItemIndex(0)) Then
                        modProfileManager.CompWithName = .get_List(SelectionIndex)
                        SelTeam = -1
                        SelUNorm = 0
                        SelFNorm = 0

                        SetPnl(4, TList(Index), SelectionIndex)
                    End If
                Case 2 ' Unassigned Norms
                    ' In this list a child row raises SelTeam rather than SelUNorm, while a parent
                    ' row with children raises SelUNorm.
                    If TList(Index).get_Indent(TList(Index).get_SelItemIndex(0)) = 1 Then
                        modProfileManager.CompWithName = .get_List(SelectionIndex)
                        SelTeam = -1
                        SelUNorm = 0
                        SelFNorm = 0

                        SetPnl(4, TList(Index), SelectionIndex)
                    ElseIf .get_HasSubItems(.get_SelItemIndex(0)) Then
                        modProfileManager.CompWithName = .get_List(SelectionIndex)
                        SelUNorm = -1
                        SelTeam = 0
                        SelFNorm = 0

                        SetPnl(4, TList(Index), SelectionIndex)
                    End If
                Case 3 ' Norms
                    modProfileManager.CompWithName = .get_List(SelectionIndex)
                    SelFNorm = -1
                    SelTeam = 0
                    SelUNorm = 0

                    SetPnl(4, TList(Index), SelectionIndex)
            End Select
            ' The flags hold -1 or 0, so the bitwise And is nonzero only when a person is chosen
            ' and at least one target kind is raised. For example, SelPerson=-1 and SelFNorm=-1
            ' with SelTeam=0 gives -1 And -1 = -1, which enables the controls, and TeamCompare
            ' becomes -1 And 0 = 0.
            If (SelPerson And (SelUNorm Or SelFNorm Or SelTeam)) Then
                TeamCompare = SelPerson And SelTeam

                tbrPro.Buttons.Item(7).Enabled = True
                tbrPro.Buttons.Item(6).Enabled = Not TeamCompare

                ' Index is reused here as a loop counter. The With target was fixed when the block
                ' was entered, so the reuse does not change which list it refers to.
                For Index = 9 To 11
                    tbrPro.Buttons.Item(Index).Enabled = Not TeamCompare
                Next
                ' Buttons 13 to 16 follow TeamCompare, while 6 and 9 to 11 take its opposite, so
                ' the two groups are never enabled together.
                For Index = 13 To 16
                    tbrPro.Buttons.Item(Index).Enabled = TeamCompare
                Next
                mnuAnalysis.Enabled = True
                mnu2DPlot.Enabled = True
                mnuGraph.Enabled = Not TeamCompare
                mnuProReports.Enabled = Not TeamCompare
                mnuTeamReports.Enabled = TeamCompare
            End If
        End With
    End Sub


    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click

        modProfileManager.setHelp()

    End Sub

    Public Sub mnuCreateBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCreateBackup.Click

        modFileIO.setCreateBackup()

    End Sub

    Public Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click

        Dim Index As Short = mnuDelete.GetIndex(eventSender)
        With Me.TList(Index)
            ' With nothing selected there is no entry to delete, so DelEntry is not called.
            If .SelItemCount = 0 Then Exit Sub
        End With

        modProfileManager.DelEntry(Index)

    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click

        modMDIMenu.EndDALDAREL()

    End Sub

    Public Sub mnuGraph_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGraph.Click
        Dim MEOrgNull As TNmType
        Dim MeNm2 As NewProfileRecord

        ' The team record stays in its initialized state unless the comparison is against a team.
        ' gtrecProfile receives it either way.
        MEOrgNull.Initialize()
        If TeamCompare Then MEOrgNull = modDBTeam.gtrecTeam(CompWithName)
        MeNm2 = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare, False, MEOrgNull)
        modGraph.pltBarGraph(CompProfileName, CompWithName, MeNm2)

        frmProfileDetails.Visible = False
    End Sub

    ''' <summary>
    ''' Same insert and refresh sequence as mnuHide_Click, but the list index arrives as a ByRef
    ''' argument and mnuShowHidden is left unchanged.
    ''' </summary>
    Private Sub mnuUnHide_Click(ByRef Index As Short)
        Dim temp1, Temp2 As String
        'temp set to profile name and lastname for insertion into hide database
        Dim ListName As String
        Dim ListindexCount As Short
        Dim tRS As dao.Recordset
        Dim l3 As String
        Dim v As Short

        For ListindexCount = 0 To TList(Index).SelItemCount - 1
            v = TList(Index).get_SelItemIndex(ListindexCount)
            'Retrieves the entire List name
            Select Case Index
                Case 0
                    ListName = TList(Index).get_List(v)
                    temp1 = Trim(gtrecFullName(ListName).Fst)
                    Temp2 = Trim(gtrecFullName(ListName).Lst)
                Case 1, 2, 3
                    ' A top-level row is stored with the list's strList label as first name and
                    ' the row text as last name.
                    If TList(Index).get_Indent(v) = 0 Then
                        ListName = TList(Index).get_List(v)
                        temp1 = strList(Index)
                        Temp2 = ListName
                    Else
                        ' For child rows, Index-1 = 0 (the team list) treats the row as a person
                        ' and splits it into first and last name through gtrecFullName. Index-1 =
                        ' 1 (the unassigned norm list) pairs the row text with the strList(1)
                        ' label.
                        Select Case Index - 1
                            Case 0
                                ListName = TList(Index).get_List(v)
                                temp1 = Trim(gtrecFullName(ListName).Fst)
                                Temp2 = Trim(gtrecFullName(ListName).Lst)
                            Case 1
                                ListName = TList(Index).get_List(v)
                                temp1 = CStr(strList(1))
                                Temp2 = ListName
                        End Select
                    End If
            End Select
            ' The lookup matches on first name and last name joined together, and single quotes
            ' are doubled for the SQL literal, so O'Neil becomes O''Neil. The table is named after
            ' the current user.
            l3 = "SELECT * FROM" & " [" & gUserRec.UName & "] WHERE ([FirstName]+ [LastName])= '" & Replace(temp1, "'", "''") & Replace(Temp2, "'", "''") & "';"
            tRS = HideDB.OpenRecordset(l3)
            ' The row is inserted only when no match exists, so hiding the same name twice adds no
            ' duplicate.
            If tRS.EOF Then
                l3 = "INSERT INTO" & " [" & gUserRec.UName & "]" & "(FirstName,LastName) VALUES ('" & Replace(temp1, "'", "''") & "','" & Replace(Temp2, "'", "''") & "');"
                HideDB.Execute(l3)
            End If
            tRS.Close()
        Next
        ' Hiding from the profile list or the team list refreshes both lists, because team child
        ' rows carry person names as well.
        Select Case Index
            Case 0
                updtList(0)
                updtList(1)
            Case 1
                updtList(1)
                updtList(0)
            Case 2
                updtList(1)
                updtList(2)
            Case 3
                updtList(3)
        End Select

    End Sub

    Public Sub mnuHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHide.Click
        Dim temp1, Temp2 As String
        'temp set to profile name and lastname for insertion into hide database
        Dim ListName As String
        Dim ListindexCount As Short
        Dim Index As Short = mnuHide.GetIndex(eventSender)
        Dim tRS As dao.Recordset
        Dim l3 As String
        Dim v As Short

        ' Every selected row is processed, not just the first.
        For ListindexCount = 0 To TList(Index).SelItemCount - 1
            v = TList(Index).get_SelItemIndex(ListindexCount)
            'Retrieves the entire List name
            Select Case Index
                Case 0
                    ListName = TList(Index).get_List(v)
                    temp1 = Trim(gtrecFullName(ListName).Fst)
                    Temp2 = Trim(gtrecFullName(ListName).Lst)
                Case 1, 2, 3
                    If TList(Index).get_Indent(v) = 0 Then
                        ListName = TList(Index).get_List(v)
                        temp1 = strList(Index)
                        Temp2 = ListName
                    Else
                        Select Case Index - 1
                            Case 0
                                ListName = TList(Index).get_List(v)
                                temp1 = Trim(gtrecFullName(ListName).Fst)
                                Temp2 = Trim(gtrecFullName(ListName).Lst)
                            Case 1
                                ListName = TList(Index).get_List(v)
                                temp1 = CStr(strList(1))
                                Temp2 = ListName
                        End Select
                    End If
            End Select
            l3 = "SELECT * FROM" & " [" & gUserRec.UName & "] WHERE ([FirstName]+ [LastName])= '" & Replace(temp1, "'", "''") & Replace(Temp2, "'", "''") & "';"
            tRS = HideDB.OpenRecordset(l3)
            If tRS.EOF Then
                l3 = "INSERT INTO" & " [" & gUserRec.UName & "]" & "(FirstName,LastName) VALUES ('" & Replace(temp1, "'", "''") & "','" & Replace(Temp2, "'", "''") & "');"
                HideDB.Execute(l3)
            End If
            tRS.Close()
        Next

        ' Once something has been hidden, the matching show-hidden menu item becomes usable.
        mnuShowHidden(Index).Enabled = True

        Select Case Index
            Case 0
                updtList(0)
                updtList(1)
            Case 1
                updtList(1)
                updtList(0)
            Case 2
                updtList(1)
                updtList(2)
            Case 3
                updtList(3)
        End Select
    End Sub

    Public Sub mnuInteractions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInteractions.Click
        Dim TempMeOrgNull As TNmType
        Dim TempMENm As NewProfileRecord

        ' The report is reset first, then the profile record for the current pair is fetched.
        ' TReport is called with kind 0 for the interaction report.
        modNewReport.NewReport()
        TempMeOrgNull.Initialize()
        frmProfileDetails.Visible = False
        If TeamCompare Then TempMeOrgNull = modDBTeam.gtrecTeam(CompWithName)
        TempMENm = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare, False, TempMeOrgNull)

        TReport(0, CompProfileName, CompWithName, TempMENm, TempMeOrgNull)
    End Sub

    Public Sub mnuLongReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLongReport.Click
        Dim ReportKind As Object
        Dim MEOrgNull As TNmType
        Dim MENm As NewProfileRecord

        modNewReport.NewReport()
        MEOrgNull.Initialize()
        If TeamCompare Then MEOrgNull = modDBTeam.gtrecTeam(CompWithName)
        MENm = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare, False, MEOrgNull)
        ReportKind = 1
        ' The report type is cleared and the question texts are loaded before SendLongOutput,
        ' which receives the fetched record.
        modPReport.reporttype = ""
        frmProfileDetails.Visible = False
        SetQuestionSet()
        SendLongOutput(MENm)
    End Sub

    Private Sub DrawsaveGraph()

        Dim MEOrgNull As TNmType
        Dim MeNm As NewProfileRecord

        MEOrgNull.Initialize()
        If TeamCompare Then MEOrgNull = modDBTeam.gtrecTeam(CompWithName)
        MeNm = modDBProfile.gtrecProfile(CompProfileName, CompWithName, TeamCompare, False, MEOrgNull)
        ' The 2D plot goes into the plot window selected by iPFocus. That window's picture is then
        ' written to a fixed file path.
        Call modGraph.plt2DGraph(CompProfileName, CompWithName, MeNm, TeamCompare)
        modGraph.frmP(modGraph.iPFocus).picH.Image.Save("c:\1.bmp")
        frmProfileDetails.Visible = False
    End Sub

    Private Sub SetQuestionSet()
        Dim Index As Object
        Dim RecSet As dao.Recordset
        Dim Sql As String, Idx As Object
        ' WaitToOpenDB(1) runs before LSSDB is queried.
        Call WaitToOpenDB(1)
        Sql = "select Question from QTable  ;"
        RecSet = LSSDB.OpenRecordset(Sql)
        Idx = 0
        ' The first 75 rows of QTable are copied, in recordset order, into QS(1) through QS(75).
        ' The table needs at least 75 rows, because reading a field after the recordset reaches
        ' its end raises an error.
        For Index = 1 To 75
            QS(Index) = RecSet.Fields("Question").Value
            RecSet.MoveNext()
        Next
        RecSet.Close()
    End Sub

End Class

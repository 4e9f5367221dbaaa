' Handles the menus, toolbar and four tree lists of the main profile form (TList and pnlList,
' indices 0 to 3) and passes each action on to helper routines. The report commands all follow one
' path: NewReport, then an optional team record fetched when TeamCompare is not unchecked, then
' gtrecProfile, and finally an output routine. The remove and rename handlers change the data
' behind lists 1 and 2 or rewrite names through SQL, then refill the affected lists with updtList.
' Form-level state ties these steps together: CompProfileName and CompWithName name the current
' comparison pair, status bar panels 2 and 4 display them, and PAction, PropName and reporttype
' are set here for the routines that run next.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Color
Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form

    Public Sub mnuNewQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewQ.Click
        Call setNewQue()
    End Sub

    ''' <summary>
    ''' Calls the same routine as mnuNewQ_Click, so both menu entries behave the same.
    ''' </summary>
    Public Sub mnuNewQue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewQue.Click
        Call setNewQue()
    End Sub

    ''' <summary>
    ''' The form opens modally, so this handler does not return until frmOptions is closed.
    ''' </summary>
    Public Sub mnuOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptions.Click
        VB6.ShowForm(frmOptions, VB6.FormShowConstants.Modal)
    End Sub

    Public Sub mnuPrintAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintAnalysis.Click
        Call setPrintAnalysis()
    End Sub

    ''' <summary>
    ''' Calls the same routine as mnuSuperSet_Click.
    ''' </summary>
    Public Sub mnuProfileManager_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProfileManager.Click
        Call SuperSet()
    End Sub

    ''' <summary>
    ''' Maps the menu index to a PAction code (0 gives 2, 2 gives 5, 3 gives 6) and reads the
    ''' selected item of the list with that same index into PropName; upfmNewPRec is called only
    ''' after both are set. For example, item 2 sets PAction to 5 and takes the text of TList(2)'s
    ''' current item. Index 1 and any other index return with nothing changed.
    ''' </summary>
    Public Sub mnuProperties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProperties.Click
        Dim Index As Short = mnuProperties.GetIndex(eventSender)
        Select Case Index
            Case 0
                Index = 0
                PAction = 2
            Case 2
                Index = 2
                PAction = 5
            Case 3
                Index = 3
                PAction = 6
            Case Else
                Exit Sub
        End Select
        Dim Idx As Short = TList(Index).ListIndex
        PropName = ""
        PropName = TList(Index).get_List(Idx)
        Call upfmNewPRec()
    End Sub

    ''' <summary>
    ''' The team record is initialized empty and is filled only when team comparison is on, and the
    ''' same flag goes to gtrecProfile, so the record and the flag always agree. reporttype "C" is
    ''' set before SetQuestionSet and SendLongOutput run. mnuShortReport_Click follows the same
    ''' steps and differs only in the letter "S".
    ''' </summary>
    Public Sub mnuProSummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProSummary.Click
        Dim OutPro As NewProfileRecord
        Dim gtethat As TNmType

        Call NewReport()
        gtethat.Initialize()
        If TeamCompare <> System.Windows.Forms.CheckState.Unchecked Then
            gtethat = gtrecTeam(CompWithName)
        End If

        OutPro = gtrecProfile(CompProfileName, CompWithName, TeamCompare <> System.Windows.Forms.CheckState.Unchecked, False, gtethat)
        reporttype = "C"
        frmProfileDetails.Visible = False
        Call SetQuestionSet()

        Call SendLongOutput(OutPro)
    End Sub

    ''' <summary>
    ''' Refills lists 0 to 3 in order and calls DoEvents after each one, so each list repaints
    ''' before the next is loaded.
    ''' </summary>
    Public Sub mnuRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRefresh.Click
        Call updtList(0)
        System.Windows.Forms.Application.DoEvents()
        Call updtList(1)
        System.Windows.Forms.Application.DoEvents()
        Call updtList(2)
        System.Windows.Forms.Application.DoEvents()
        Call updtList(3)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Menu index 0 works on the teams list TList(1) and index 2 on TList(2). Any other index does
    ''' nothing.
    ''' </summary>
    Public Sub mnuRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRemove.Click
        Dim Index As Short = mnuRemove.GetIndex(eventSender)
        Dim itemIndex, UpItemIndex As Short
        Dim LongName, UpName, UUName, UpUName As String
        Dim upRS As dao.Recordset
        Select Case Index
            Case 0 ' I Teams
                Dim ii As Short
                For ii = 0 To TList(1).SelItemCount - 1
                    itemIndex = TList(1).get_SelItemIndex(ii)
                    ' Only child items (indent 1) are removed from their team. The parent team is
                    ' found by turning the child's parent bookmark back into an item index.
                    If TList(1).get_Indent(itemIndex) = 1 Then
                        LongName = TList(1).get_List(itemIndex)
                        UpItemIndex = TList(1).IndexByBM(TList(1).get_ItemParentBM(itemIndex))
                        UpName = TList(1).get_List(UpItemIndex)
                        remPfromT(LongName, UpName)
                        'warning teams unreferenced
                        If UpName = CompWithName Then
                            upRS = gtrstProfilesInTeam(UpName)
                            If upRS.EOF Then
                                Call ClearPnl(4)
                                CompWithName = ""
                                Call ClearCompare()
                            End If
                        End If
                    End If
                Next ii
                ' The list is refilled once after the loop, because the loop still reads selection
                ' indices from the list as it was before.
                Call updtList(1)
            Case 2 ' U Unorms
                Dim ui As Short
                For ui = 0 To TList(2).SelItemCount - 1
                    itemIndex = TList(2).get_SelItemIndex(ui)
                    ' DelEntry gets only the list number and is called once for each selected
                    ' top-level item.
                    If TList(2).get_Indent(itemIndex) = 0 Then
                        Call DelEntry(2)
                    End If
                Next ui
                ' This second pass takes child items (indent 1) out of their parent in TList(2).
                ' If that parent is the comparison target and now has no teams, the comparison is
                ' cleared in the same way as for teams.
                For ui = 0 To TList(2).SelItemCount - 1
                    itemIndex = TList(2).get_SelItemIndex(ui)
                    If TList(2).get_Indent(itemIndex) = 1 Then
                        UUName = TList(2).get_List(itemIndex)
                        UpItemIndex = TList(2).IndexByBM(TList(2).get_ItemParentBM(itemIndex))
                        UpUName = TList(2).get_List(UpItemIndex)
                        remTfromU(UUName, UpUName)
                        'warning Utreams unreferenced
                        If UpUName = CompWithName Then
                            upRS = gtrstTeamsInUnorm(UpUName)
                            If upRS.EOF Then
                                Call ClearPnl(4)
                                CompWithName = ""
                                Call ClearCompare()
                            End If
                        End If
                    End If
                Next ui
                Call updtList(2)
        End Select
    End Sub

    ''' <summary>
    ''' Puts the currently selected item of the matching list into edit mode. The new text is
    ''' handled in TList_AfterEditing.
    ''' </summary>
    Public Sub mnuRename_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRename.Click
        Dim Index As Short = mnuRename.GetIndex(eventSender)
        Dim ItemIndex As Short = TList(Index).ListIndex
        TList(Index).set_ItemEditText(ItemIndex, 2)
    End Sub

    Public Sub mnuRevertToBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRevertToBackup.Click
        Call RevertToBackupDB()

    End Sub

    Public Sub mnuSaveAnalysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAnalysis.Click
        Call Savefocus()

    End Sub

    Public Sub mnuShortReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShortReport.Click
        Dim OutPro As NewProfileRecord
        Dim gtethat As TNmType

        Call NewReport()
        gtethat.Initialize()
        If TeamCompare <> System.Windows.Forms.CheckState.Unchecked Then
            gtethat = gtrecTeam(CompWithName)
        End If

        OutPro = gtrecProfile(CompProfileName, CompWithName, TeamCompare <> System.Windows.Forms.CheckState.Unchecked, False, gtethat)
        frmProfileDetails.Visible = False
        reporttype = "S"
        Call SetQuestionSet()

        Call SendLongOutput(OutPro)
    End Sub

    ''' <summary>
    ''' Sets the form width to TnShowLists times the width of panel 0. For example, a value of 3
    ''' with a 200-pixel panel gives 600 pixels. It then updates list 3's display and toggles
    ''' toolbar button 4 together with this menu's check mark.
    ''' </summary>
    Public Sub mnuShowFNorms_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowFNorms.Click
        Me.Width = VB6.TwipsToPixelsX(TnShowLists * VB6.PixelsToTwipsX(pnlList(0).Width))
        UpdateListDisplay(3)

        If tbrPro.Buttons(4).Value = ComctlLib.ValueConstants.tbrPressed Then
            tbrPro.Buttons(4).Value = ComctlLib.ValueConstants.tbrUnpressed
            mnuShowFNorms.Checked = False
        Else
            tbrPro.Buttons(4).Value = ComctlLib.ValueConstants.tbrPressed
            mnuShowFNorms.Checked = True
        End If

        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub mnuShowHidden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowHidden.Click

        Dim Index As Short = mnuShowHidden.GetIndex(eventSender)
        Dim Sql As String
        ' Empties the per-user table in HideDB that is named after gUserRec.UName. Any "]" is
        ' doubled so the name stays inside the brackets; a user "a]b" becomes [a]]b].
        Sql = "delete * from [" & Replace(gUserRec.UName, "]", "]]") & "];"
        HideDB.Execute(Sql)

        ' Flips the show-hidden flag for this list before the list is refilled, so updtList reads
        ' the new value.
        ShowHid(Index) = Not ShowHid(Index)

        Dim Item As Short
        For Item = 0 To 3
            mnuShowHidden.Item(Item).Enabled = False
            mnuShowHidden.Item(Item).Enabled = False
        Next Item
        Call updtList(Index)
    End Sub

    ''' <summary>
    ''' Updates list 1's display. Toolbar button 2 and the check mark change only when the button is
    ''' already pressed, and then both are cleared.
    ''' </summary>
    Public Sub mnuShowTeams_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowTeams.Click

        UpdateListDisplay(1)

        If tbrPro.Buttons(2).Value = ComctlLib.ValueConstants.tbrPressed Then
            tbrPro.Buttons(2).Value = ComctlLib.ValueConstants.tbrUnpressed
            mnuShowTeams.Checked = False
        Else

        End If

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Updates list 2's display, then toggles toolbar button 3 together with this menu's check
    ''' mark.
    ''' </summary>
    Public Sub mnuShowUNorms_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowUNorms.Click

        UpdateListDisplay(2)


        If tbrPro.Buttons(3).Value = ComctlLib.ValueConstants.tbrPressed Then
            tbrPro.Buttons(3).Value = ComctlLib.ValueConstants.tbrUnpressed
            mnuShowUNorms.Checked = False
        Else
            tbrPro.Buttons(3).Value = ComctlLib.ValueConstants.tbrPressed
            mnuShowUNorms.Checked = True
        End If

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds the profile record in the same way as the summary report, then hands it to TReport
    ''' with kind 1. mnuWeaknesses_Click does the same with kind 2.
    ''' </summary>
    Public Sub mnuStrengths_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStrengths.Click
        Dim OutPro As NewProfileRecord
        Dim gtethat As TNmType

        Call NewReport()
        gtethat.Initialize()
        If TeamCompare <> System.Windows.Forms.CheckState.Unchecked Then
            gtethat = gtrecTeam(CompWithName)
        End If

        OutPro = gtrecProfile(CompProfileName, CompWithName, TeamCompare <> System.Windows.Forms.CheckState.Unchecked, False, gtethat)
        Call TReport(1, CompProfileName, CompWithName, OutPro, gtethat)
    End Sub

    Public Sub mnuSuperSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSuperSet.Click
        Call SuperSet()
    End Sub

    Public Sub mnuTutorial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTutorial.Click
        frmHints.Show()
    End Sub

    Public Sub mnuUserSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserSet.Click
        frmUserSettings.Show()
    End Sub

    Public Sub mnuWeaknesses_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWeaknesses.Click
        Dim OutPro As NewProfileRecord
        Dim gtethat As TNmType

        Call NewReport()
        gtethat.Initialize()
        If TeamCompare <> System.Windows.Forms.CheckState.Unchecked Then
            gtethat = gtrecTeam(CompWithName)
        End If

        OutPro = gtrecProfile(CompProfileName, CompWithName, TeamCompare <> System.Windows.Forms.CheckState.Unchecked, False, gtethat)
        Call TReport(2, CompProfileName, CompWithName, OutPro, gtethat)

    End Sub

    ''' <summary>
    ''' Copies item nI's text, with a trailing space, and its image from Source into status bar
    ''' panel nPanel, and gives the panel an inset bevel.
    ''' </summary>
    Public Sub SetPnl(ByVal nPanel As Short, ByRef Source As Object, ByVal nI As Integer)
        With sbrPro.Panels(nPanel)
            ' A TList exposes its items through get_List and get_Image. Any other source is read
            ' through late-bound List and Image members, which Option Strict Off allows.
            If TypeOf Source Is AxTListProLibCtl.AxTList Then
                .Text = Source.get_List(nI) + " "
                .Picture = VB6.ImageToIPictureDisp(Source.get_Image(nI))
            Else
                .Text = Source.List(nI) + " "
                .Picture = VB6.ImageToIPictureDisp(Source.Image(nI))
            End If
            .Bevel = ComctlLib.PanelBevelConstants.sbrInset
        End With
    End Sub

    ''' <summary>
    ''' Buttons 2 and 4 call UpdateListDisplay with index 1 or 3 but leave the menu check marks
    ''' alone. The report and graph buttons call their menu handlers, passing the menu item as
    ''' sender. Indices not listed do nothing.
    ''' </summary>
    Private Sub tbrPro_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.IToolbarEvents_ButtonClickEvent) Handles tbrPro.ButtonClick
        With eventArgs.button
            Select Case .Index
                Case 4
                    UpdateListDisplay(.Index - 1)
                Case 2
                    UpdateListDisplay(.Index - 1)
                Case 6
                    mnuGraph_Click(mnuGraph, New System.EventArgs())
                Case 7
                    mnu2DPlot_Click(mnu2DPlot, New System.EventArgs())
                Case 9
                    mnuProSummary_Click(mnuProSummary, New System.EventArgs())
                Case 10
                    mnuShortReport_Click(mnuShortReport, New System.EventArgs())
                Case 11
                    mnuLongReport_Click(mnuLongReport, New System.EventArgs())
                Case 13
                    mnuInteractions_Click(mnuInteractions, New System.EventArgs())
                Case 14
                    mnuStrengths_Click(mnuStrengths, New System.EventArgs())
                Case 15
                    mnuWeaknesses_Click(mnuWeaknesses, New System.EventArgs())
                Case 16
                    mnuAll_Click(mnuAll, New System.EventArgs())
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Lays out the four list panels side by side below the top of panel 0 and above the status
    ''' bar. List 1's visibility flag is cleared before the loop, so that list stays hidden here.
    ''' </summary>
    Public Sub ResizeLists()
        Dim i As Short
        Dim vi As Short
        gUserRec.TListVisible(1) = System.Windows.Forms.CheckState.Unchecked
        vi = 0
        For i = 0 To 3
            If gUserRec.TListVisible(i) Then
                pnlList(i).Width = VB6.TwipsToPixelsX(gUserRec.TListWidth)
                ' The height is the client height minus panel 0's top and the status bar height,
                ' worked out in twips and then converted back to pixels.
                pnlList(i).Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - (VB6.PixelsToTwipsY(pnlList(0).Top) + VB6.PixelsToTwipsY(sbrPro.Height)))
                ' vi counts only visible panels, so they pack left with no gaps. With lists 0 and
                ' 2 visible and a width of 2000 twips, they start at 0 and 2000 twips.
                pnlList(i).Left = VB6.TwipsToPixelsX(vi * gUserRec.TListWidth)
                TList(i).Width = pnlList(i).Width
                TList(i).Height = pnlList(i).Height
                TList(i).Visible = gUserRec.TListVisible(i)
                vi = vi + 1
            End If
            ' Hidden panels are switched off here whether or not they were sized above.
            pnlList(i).Visible = gUserRec.TListVisible(i)
        Next i
    End Sub

    ''' <summary>
    ''' Finishes an in-place rename. List 3 is ignored. For the other lists the new text is compared
    ''' with the old, checked against NameReserved, and then written to the database or passed to a
    ''' rename helper, depending on the list and the item's indent.
    ''' </summary>
    Private Sub TList_AfterEditing(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_AfterEditingEvent) Handles TList.AfterEditing
        Dim Index As Short = TList.GetIndex(eventSender)
        If Index = 3 Then
            Exit Sub
        Else
            TList(Index).SelBackColor = System.Drawing.ColorTranslator.FromWin32((&H808080))
            TList(Index).SelForeColor = System.Drawing.ColorTranslator.FromWin32((&HFFFF))

            ' The selected item's indent tells whether a top-level entry (0) or a child entry (1)
            ' was renamed.
            Dim UL As Short = TList(Index).get_Indent(TList(Index).ListIndex)
            Dim oldName As String = getReName(Trim(eventArgs.editedText))
            Dim oldLongName As String = TList(Index).get_List(eventArgs.itemIndex)
            ' An unchanged name returns before any database work.
            If oldName = oldLongName Then
                Exit Sub
            End If
            Dim newNm As FullName
            Dim oldNm As FullName
            Dim longName, NewFulLName As String
            newNm = gtrecFullName(oldName)
            oldNm = gtrecFullName(oldLongName)
            ' Both names are rebuilt as trimmed "First Last" strings. These are the forms compared
            ' with CompProfileName and CompWithName and stored in the per-user table.
            longName = Trim(oldNm.Fst) & " " & Trim(oldNm.Lst)
            NewFulLName = Trim(newNm.Fst) & " " & Trim(newNm.Lst)
            Dim TL As Short = NameReserved(newNm, Index)
            ' For lists 0 and 1 a reserved name shows a message and refills the list, which puts
            ' the old text back. For list 2 the handler just returns.
            If TL Then
                'beep and present error message
                Select Case Index
                    Case 0
                        MsgBox("Person With This Name Already Exists. Use Another Name.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Rename Error")
                        updtList(0)
                        Exit Sub
                    Case 1
                        MsgBox("Team With This Name Already Exists. Use Another Name.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Rename Error")
                        updtList(1)
                        Exit Sub
                    Case 2
                        Exit Sub
                End Select
            End If

            Select Case Index
                Case 0
                    Dim SqlStr As String
                    ' Matches profile rows on FirstName and LastName joined with no space, so
                    ' "Ann" and "Lee" match "AnnLee". Single quotes are doubled in every value.
                    SqlStr = "UPDATE [ProfileTable] SET [FirstName] = '" _
                             & Replace(newNm.Fst, "'", "''") & "' , [LastName] = '" & Replace(newNm.Lst, "'", "''") & "' WHERE ([FirstName]+[LastName]) = '" & Replace(oldNm.Fst & oldNm.Lst, "'", "''") & "';"
                    ' Opens the profile database from gpthDB and gftlDB before running the update.
                    LSSDB = LSSWS.OpenDatabase(gpthDB & gftlDB, False, False)
                    LSSDB.Execute(SqlStr)
                    ' The per-user table stores the full "First Last" name in FirstName, so that
                    ' column is updated to the new full name as well.
                    SqlStr = "UPDATE [" & Replace(Trim(gUserRec.UName), "]", "]]") & "] SET [FirstName] = " _
                             & "'" & Replace(NewFulLName, "'", "''") & "' WHERE [FirstName] = '" & Replace(longName, "'", "''") & "';"
                    HideDB.Execute(SqlStr)
                    updtList(Index)
                    ' List 1 is refilled too, because profiles also appear there as members of
                    ' teams.
                    updtList(1)
                    ' If the renamed profile is the current comparison profile, the stored name
                    ' and status panel 2 are updated as well.
                    If CompProfileName = longName Then
                        With TList(Index)
                            CompProfileName = NewFulLName
                            SetPnl(2, (TList(Index)), eventArgs.itemIndex)
                        End With
                    End If
                Case 1
                    Select Case UL
                        Case 0
                            ' Renaming a top-level team also refills list 2, where teams appear as
                            ' children.
                            Call updtTeamName(longName, NewFulLName)
                            updtList(1)
                            updtList(2)
                            If CompWithName = longName Then
                                With TList(Index)
                                    CompWithName = NewFulLName
                                    SetPnl(4, (TList(Index)), eventArgs.itemIndex)
                                End With
                            End If
                        Case 1
                            ' A profile shown under a team is renamed with the same two updates as
                            ' in list 0, and lists 0 and 1 are refilled.
                            Dim SqlStr As String
                            SqlStr = "UPDATE [ProfileTable] SET [FirstName] = '" _
                                     & Replace(newNm.Fst, "'", "''") & "' , [LastName] = '" & Replace(newNm.Lst, "'", "''") & "' WHERE ([FirstName]+[LastName]) = '" & Replace(oldNm.Fst & oldNm.Lst, "'", "''") & "';"
                            LSSDB = LSSWS.OpenDatabase(gpthDB & gftlDB, False, False)
                            LSSDB.Execute(SqlStr)
                            SqlStr = "UPDATE [" & Replace(Trim(gUserRec.UName), "]", "]]") & "] SET [FirstName] = " _
                                     & "'" & Replace(NewFulLName, "'", "''") & "' WHERE [FirstName] = '" & Replace(longName, "'", "''") & "';"
                            HideDB.Execute(SqlStr)
                            updtList(0)
                            updtList(1)
                            If CompProfileName = longName Then
                                With TList(1)
                                    CompProfileName = NewFulLName
                                    SetPnl(2, (TList(1)), eventArgs.itemIndex)
                                End With
                            End If
                    End Select

                Case 2
                    Select Case UL
                        Case 0
                            ' In list 2 a top-level entry is renamed through updtUNorm and a child
                            ' entry through updtTeamName. Either way panel 4 follows when the
                            ' renamed entry is the comparison target.
                            Call updtUNorm(longName, NewFulLName)
                            updtList(1)
                            updtList(2)
                            If CompWithName = longName Then
                                With TList(2)
                                    CompWithName = NewFulLName
                                    SetPnl(4, (TList(2)), eventArgs.itemIndex)
                                End With
                            End If
                        Case 1
                            Call updtTeamName(longName, NewFulLName)
                            updtList(1)
                            updtList(2)
                            If CompWithName = longName Then
                                With TList(2)
                                    CompWithName = NewFulLName
                                    SetPnl(4, (TList(2)), eventArgs.itemIndex)
                                End With
                            End If
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs only for top-level items. In list 1 it uses image 2 when the item has children and
    ''' image 10 when it has none; in list 2 it uses images 4 and 1. Lists 0 and 3 are left
    ''' unchanged.
    ''' </summary>
    Private Sub TList_Collapse(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_CollapseEvent) Handles TList.Collapse
        Dim Index As Short = TList.GetIndex(eventSender)
        If TList(Index).get_Indent(eventArgs.i) <> 0 Then Exit Sub
        Select Case Index
            Case 0
            Case 1
                If TList(Index).get_HasSubItems(eventArgs.i) Then
                    TList(Index).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(2).Picture)
                Else
                    TList(Index).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(10).Picture)
                End If
            Case 2
                If TList(Index).get_HasSubItems(eventArgs.i) Then
                    TList(Index).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(4).Picture)
                Else
                    TList(Index).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(1).Picture)
                End If
            Case 3
        End Select
    End Sub
End Class

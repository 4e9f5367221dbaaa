' Handles the events of the four tree lists in the TList control array and of the status bar that
' acts as their drop target. A left press on an already selected item arms a drag, the next mouse
' move starts it with the list's index as text, and the status bar's drop handler reads that index
' back to find the source list. A drop or a double-click puts a person in CompProfileName and
' panel 2 and a comparison in CompWithName and panel 4, and sets the SelPerson, SelTeam, SelUNorm
' and SelFNorm flags. Once a person and a comparison are both chosen, toolbar buttons and menus
' switch between profile mode and team mode. The flags, names and drag state are form-level fields
' shared by all these handlers.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form
	'the four lists, by TList index
	Public Enum ListCode
		Profiles = 0
		Teams = 1
		UNorms = 2
		FNorms = 3
	End Enum
	
    Public Property IsInitializing() As Boolean
        Get
            Return mblnIsInitializing
        End Get
        Set(ByVal Value As Boolean)
            mblnIsInitializing = Value
        End Set
    End Property
	Private Sub sbrPro_OLEDragDrop(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.IStatusBarEvents_OLEDragDropEvent) Handles sbrPro.OLEDragDrop
		Dim PanelKey As Short
		Dim TLName As String
		Dim ListKey As Short
		Dim PKey As Short
		Dim iTemp As AxTListProLibCtl.AxTList
		
		' The drag-over flag is cleared first, so it is reset even when one of the Exit Sub lines
		' below leaves early.
		sbrDragOver = False
		' Clipboard format 1 is plain text; it holds the list index that TList_MouseMoveEvent
		' passed to DoDragDrop, e.g. "1" for the Teams list.
		TLName = DirectCast(eventArgs.data.GetData(1), String)
		iTemp = TList(CInt(TLName))
		
		'Determine the listkey for the selected item
		PKey = iTemp.get_SelItemIndex(0)
		ListKey = TList.GetIndex(iTemp)
		' Person choices fill panel 2 and comparison choices fill panel 4 through SetPnl; each
		' comparison branch sets one of SelTeam, SelUNorm or SelFNorm to -1 and the other two to
		' 0, so only one kind of comparison stays active.
		Select Case ListKey
			Case ListCode.Profiles
                'Get the profile name of this profile
                CompProfileName = iTemp.get_List(PKey)
				SelPerson = -1
				SetPnl(2, iTemp, PKey)
			Case ListCode.Teams
				'See if a team or profile was selected
				If iTemp.get_Indent(PKey) = 1 Then 
                    CompProfileName = iTemp.get_List(PKey)
					SelPerson = -1
					SetPnl(2, iTemp, PKey)
					
					'Get the team name of this profile
                    Dim iPKey As Short = iTemp.IndexByBM(iTemp.get_ItemParentBM(PKey))
                    CompWithName = iTemp.get_List(iPKey)
                    SelTeam = -1
					SelUNorm = 0
					SelFNorm = 0
					SetPnl(4, iTemp, iPKey)
				Else
					'Must be a lone team drop
					If (iTemp.get_HasSubItems(iTemp.get_SelItemIndex(0)) = False) Then Exit Sub 'On the drop the team must be selected
					'Set this item as SelTeam=-1
                    CompWithName = iTemp.get_List(PKey)
                    SelTeam = -1
					SelUNorm = 0
					SelFNorm = 0
					SetPnl(4, iTemp, PKey)
				End If
			Case ListCode.UNorms
                'Team Unorms are Norm lists that have the same slctCode code as a team list
                'so they must be graphed with a common Team Comparison
				If iTemp.get_Indent(PKey) = 1 Then 
					'show this team
                    CompWithName = iTemp.get_List(PKey)
                    ' An indented UNorms item is graphed as a team comparison, so SelTeam is set
                    ' rather than SelUNorm.
                    SelTeam = -1
					SelUNorm = 0
					SelFNorm = 0
					SetPnl(4, iTemp, PKey)
				Else
					'Must be a lone UNorm drop
					If (iTemp.get_HasSubItems(iTemp.get_SelItemIndex(0)) = False) Then Exit Sub 'On the drop the UNorm must be selected
					'Set this item as UNorm
                    CompWithName = iTemp.get_List(PKey)
                    ' A top-level UNorm with sub-items becomes the comparison as a UNorm rather
                    ' than as a team.
                    SelUNorm = -1
					SelTeam = 0
					SelFNorm = 0
					SetPnl(4, iTemp, PKey)
				End If
			' Any FNorms item is accepted as the comparison, whatever its indent.
			Case ListCode.FNorms
                CompWithName = iTemp.get_List(PKey)
                SelFNorm = -1
                SelTeam = 0
				SelUNorm = 0
				SetPnl(4, iTemp, PKey)
			Case Else
				Exit Sub
		End Select
		'Test to see if two are selected and set TeamCompare
		If SelPerson And (SelUNorm Or SelFNorm Or SelTeam) Then 
			TeamCompare = SelPerson And SelTeam
			tbrPro.Buttons(7).Enabled = True
			tbrPro.Buttons(6).Enabled = Not TeamCompare
			For PanelKey = 9 To 11
				tbrPro.Buttons(PanelKey).Enabled = Not TeamCompare
			Next PanelKey
			For PanelKey = 13 To 16
				tbrPro.Buttons(PanelKey).Enabled = TeamCompare
			Next PanelKey
			
			mnuAnalysis.Enabled = True
			mnu2DPlot.Enabled = True
			mnuGraph.Enabled = Not TeamCompare
            mnuProReports.Enabled = Not TeamCompare
            mnuTeamReports.Enabled = TeamCompare
		End If
	End Sub
	
	
	''' <summary>
	''' Raises the bevel of the panel the dragged item would fill: 2 for a person and 4 for a
	''' comparison. Teams items follow the drop handler's rule, so a top-level team maps to 4 and a
	''' member maps to 2.
	''' </summary>
	Private Sub sbrPro_OLEDragOver(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.IStatusBarEvents_OLEDragOverEvent) Handles sbrPro.OLEDragOver
		Dim TLName As String
		Dim TPanel As Short
        Dim PKey As Short
		TLName = DirectCast(eventArgs.data.GetData(1), String)
		Dim iTemp As AxTListProLibCtl.AxTList = TList(CInt(TLName))
        'Determine which panel the cursor is over
		Select Case TList.GetIndex(iTemp)
			Case ListCode.Profiles
				TPanel = 2
			Case ListCode.Teams
                PKey = iTemp.get_SelItemIndex(0)
                If iTemp.get_Indent(PKey) = 0 Then
                    TPanel = 4
                Else
                    TPanel = 2
                End If
            Case ListCode.UNorms, ListCode.FNorms
                TPanel = 4
        End Select
        'Set the correct panel to show marking
        Select Case eventArgs.state
            Case 0 'state=0 = dragging over
                sbrPro.Panels(TPanel).Bevel = ComctlLib.PanelBevelConstants.sbrRaised
            ' Leaving a panel changes nothing here; in this file the raised bevels return to inset
            ' only in sbrPro_MouseUpEvent.
            Case 1 'state=1 = object leaving panel
        End Select
    End Sub


	''' <summary>
	''' Resets both drop-target panels, 2 and 4, to inset, undoing the raised look set during
	''' drag-over.
	''' </summary>
	Private Sub sbrPro_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.IStatusBarEvents_MouseUpEvent) Handles sbrPro.MouseUpEvent
		sbrPro.Panels(CShort(2)).Bevel = ComctlLib.PanelBevelConstants.sbrInset
		sbrPro.Panels(CShort(4)).Bevel = ComctlLib.PanelBevelConstants.sbrInset
	End Sub

    ''' <summary>
    ''' A double-click selects the clicked item the same way a drop on the status bar does, with the
    ''' same panel and flag updates. PanelKey equals ListKey because both come from GetIndex on the
    ''' same control.
    ''' </summary>
    Private Sub TList_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TList.DblClick
        Dim ListKey As Short
        Dim PKey As Short
        Dim PanelKey As Short
        Dim TLName As AxTListProLibCtl.AxTList
        Dim iTemp As Short

        ListKey = TList.GetIndex(eventSender)
        TLName = TList(ListKey)
        PanelKey = TList.GetIndex(TLName)
        PKey = TLName.get_SelItemIndex(0)

        Select Case PanelKey
            Case ListCode.Profiles
                CompProfileName = TLName.get_List(PKey)
                SelPerson = -1
                SetPnl(2, TLName, PKey)
            Case ListCode.Teams
                If TLName.get_Indent(PKey) = 1 Then
                    CompProfileName = TLName.get_List(PKey)
                    SelPerson = -1
                    SetPnl(2, TLName, PKey)
                    ' iTemp first holds the parent team's index, then is reused below as the loop
                    ' counter for the toolbar buttons.
                    iTemp = TLName.IndexByBM(TLName.get_ItemParentBM(PKey))
                    CompWithName = TLName.get_List(iTemp)
                    SelTeam = -1 'SelTeam=-1
                    SelUNorm = 0
                    SelFNorm = 0
                    SetPnl(4, TLName, iTemp)
                Else
                    If (TLName.get_HasSubItems(TLName.get_SelItemIndex(0)) = False) Then Exit Sub 'On the drop the team must be selected
                    'Set this item as SelTeam=-1
                    CompWithName = TLName.get_List(PKey)
                    SelTeam = -1
                    SelUNorm = 0
                    SelFNorm = 0
                    SetPnl(4, TLName, PKey)
                End If
            Case ListCode.UNorms
                If TLName.get_Indent(PKey) = 1 Then
                    'show this team
                    CompWithName = TLName.get_List(PKey)
                    SelTeam = -1
                    SelUNorm = 0
                    SelFNorm = 0
                    SetPnl(4, TLName, PKey)
                Else
                    'Must be a lone UNorm drop
                    If (TLName.get_HasSubItems(TLName.get_SelItemIndex(0)) = False) Then Exit Sub 'On the drop the UNorm must be selected
                    'Set this item as UNorm
                    CompWithName = TLName.get_List(PKey)
                    SelUNorm = -1
                    SelTeam = 0
                    SelFNorm = 0
                    SetPnl(4, TLName, PKey)
                End If
            Case ListCode.FNorms
                CompWithName = TLName.get_List(PKey)
                SelFNorm = -1
                SelTeam = 0
                SelUNorm = 0
                SetPnl(4, TLName, PKey)
            Case Else
                Exit Sub
        End Select

        'Test to see if two are selected and set TeamCompare
        If SelPerson And (SelUNorm Or SelFNorm Or SelTeam) Then
            TeamCompare = SelPerson And SelTeam
            tbrPro.Buttons(7).Enabled = True
            tbrPro.Buttons(6).Enabled = Not TeamCompare
            For iTemp = 9 To 11
                tbrPro.Buttons(iTemp).Enabled = Not TeamCompare
            Next iTemp
            For iTemp = 13 To 16
                tbrPro.Buttons(iTemp).Enabled = TeamCompare
            Next iTemp

            mnuAnalysis.Enabled = True
            mnu2DPlot.Enabled = True
            mnuGraph.Enabled = Not TeamCompare
            mnuProReports.Enabled = Not TeamCompare
            mnuTeamReports.Enabled = TeamCompare
        End If
    End Sub

    ''' <summary>
    ''' Only top-level items get a new image. In Teams and UNorms the picture depends on whether the
    ''' item has sub-items; Profiles items are left as they are.
    ''' </summary>
    Private Sub TList_ExpandEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_ExpandEvent) Handles TList.ExpandEvent
        Dim ListIndex As Short
        ListIndex = TList.GetIndex(eventSender)
        ' Any nonzero indent counts as True here, so every nested item exits.
        If TList(ListIndex).get_Indent(eventArgs.i) Then Exit Sub
        Select Case ListIndex
            Case ListCode.Profiles
            Case ListCode.Teams
                If TList(ListIndex).get_HasSubItems(eventArgs.i) Then
                    TList(ListIndex).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(12).Picture)
                Else
                    TList(ListIndex).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(9).Picture)
                End If
            Case ListCode.UNorms
                If TList(ListIndex).get_HasSubItems(eventArgs.i) Then
                    TList(ListIndex).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(3).Picture)
                Else
                    TList(ListIndex).set_Image(eventArgs.i, mdiDALDAREL.imlListImage.ListImages(11).Picture)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Key code 82 is R. The comparison yields -1, and And with the shift mask is nonzero whenever
    ''' Shift, Ctrl or Alt is down, so any modifier sets RKey.
    ''' </summary>
    Private Sub TList_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_KeyDownEvent) Handles TList.KeyDownEvent
        Dim Index As Short = TList.GetIndex(eventSender)
        If (eventArgs.keyCode = 82) And eventArgs.shift Then RKey = True
    End Sub


    Private Sub TList_PictureClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TList.PictureClick
        Dim Index As Short = TList.GetIndex(eventSender)
        Select Case Index
            ' Indexes 1 and 2 are Teams and UNorms. Clicking the picture of a top-level item
            ' toggles its expansion, and nested items are ignored.
            Case 1, 2
                'do expansion
                If TList(Index).get_Indent(TList(Index).ListIndex) = 0 Then
                    TList(Index).set_Expand(TList(Index).ListIndex, Not TList(Index).get_Expand(TList(Index).ListIndex))
                End If
        End Select
    End Sub

    Private Sub TList_EditingKeyPress(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_EditingKeyPressEvent) Handles TList.EditingKeyPress
        Dim Index As Short = TList.GetIndex(eventSender)
        ' keyAscii 13 is Enter; pressing it while editing passes 1 to set_ItemEditText for the
        ' edited item.
        If eventArgs.keyAscii = 13 Then
            TList(Index).set_ItemEditText(eventArgs.itemIndex, 1)
        End If
    End Sub

    ''' <summary>
    ''' Stores the press position in XCheck and YCheck. The right button (2) without Shift or Ctrl
    ''' (mask 3) builds and shows the context menu. The left button on a selected item without those
    ''' keys arms a drag for TList_MouseMoveEvent.
    ''' </summary>
    Private Sub TList_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_MouseDownEvent) Handles TList.MouseDownEvent
        Dim Index As Short = TList.GetIndex(eventSender)
        Dim iTemp As Short
        XCheck = eventArgs.x
        YCheck = eventArgs.y
        If eventArgs.button = 2 Then
            If (eventArgs.shift And 3) > 0 Then Exit Sub
            If (TList(Index).ListCount < 1) Then iTemp = 0 ' If the list is empty then Select case 0
            If TList(Index).SelItemCount = 0 Then
                iTemp = 1 'No items are selected.
            Else
                iTemp = 2 'One or more items are selected.
            End If
            ' slctMenu gets the list index and the selection case before the menu opens at the
            ' click point, in the list's own coordinates.
            Call modProfileManager.slctMenu(Index, iTemp)
            ' The hidden Auto Edit menu's own drop-down pops up as the list's menu, freed first from
            ' its hidden item, which has no place on screen to open from.
            mnuAutoEdit.DropDown.OwnerItem = Nothing
            mnuAutoEdit.DropDown.Show(TList(Index), New Point(eventArgs.x, eventArgs.y))
        Else
            If (eventArgs.shift And 3) > 0 Then Exit Sub
            ' Pressing an unselected item exits, so a drag only starts from an item that was
            ' already selected before this click.
            If Not TList(Index).get_Selected(TList(Index).ListIndex) Then Exit Sub
            bMouseDownOnSelected = True
        End If
    End Sub

    Private Sub TList_MouseMoveEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_MouseMoveEvent) Handles TList.MouseMoveEvent
        Dim Index As Short = TList.GetIndex(eventSender)
        If bMouseDownOnSelected <> 0 Then
            XCheck = 0 : YCheck = 0
            ' DoDragDrop blocks until the drop or cancel completes, so the flag is cleared only
            ' afterwards; the text data is read back with GetData(1) on the status bar.
            TList(Index).DoDragDrop(CStr(Index), System.Windows.Forms.DragDropEffects.Copy)
            bMouseDownOnSelected = False
        End If
    End Sub

    Private Sub Tlist_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxTListProLibCtl._DTList4Events_MouseUpEvent) Handles TList.MouseUpEvent
        Dim Index As Short = TList.GetIndex(eventSender)

        ' Releasing the button without moving disarms the drag, so a later mouse move does not
        ' start one.
        bMouseDownOnSelected = False
    End Sub

    ''' <summary>
    ''' Double-clicking an item's picture gathers and shows its data. CompNum is the index of the
    ''' item's parent and is used only for Teams members.
    ''' </summary>
    Private Sub Tlist_PictureDblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TList.PictureDblClick
        Dim Index As Short = TList.GetIndex(eventSender)
        Dim iKey As Short
        Dim CompNum As Short
        Dim recProfile As modProfileManager.NewProfileRecord
        Dim TNorm As TNmType
        TNorm.Initialize()
        iKey = TList(Index).ListIndex
        CompNum = TList(Index).IndexByBM(TList(Index).get_ItemParentBM(iKey))
        CompProfileName = TList(Index).get_List(iKey)
        Select Case Index
            ' A profile is gathered against the "Adults (default)" norm with an empty TNorm. It is
            ' shown as bar and 2D graphs and passed to SendLongOutput. It is then gathered again
            ' against the current CompWithName and TeamCompare.
            Case ListCode.Profiles
                'Gather the data
                recProfile = gtrecProfile(CompProfileName, "Adults (default)", False, True, TNorm)
                'plot the data
                pltBarGraph(CompProfileName, recProfile.INorm, recProfile)
                plt2DGraph(CompProfileName, recProfile.INorm, recProfile, TeamCompare)
                Call SendLongOutput(recProfile)
                frmProfileDetails.Visible = False
                'Now get the team comparison data
                recProfile = gtrecProfile(CompProfileName, CompWithName, TeamCompare, True, TNorm)
            Case ListCode.Teams
                ' Only team members (indent 1) are handled. The parent team becomes CompWithName,
                ' TeamCompare is forced on, and the team norm from gtrecTeam drives both the
                ' gather and TReport case 3; clicking a team header exits.
                If TList(Index).get_Indent(iKey) = 1 Then
                    CompWithName = TList(Index).get_List(CompNum)
                    TeamCompare = True
                    TNorm = gtrecTeam(CompWithName)
                    'First get the people data
                    recProfile = gtrecProfile(CompProfileName, CompWithName, TeamCompare, True, TNorm)
                    'plot the pro data
                    plt2DGraph(CompProfileName, CompWithName, recProfile, TeamCompare)
                    'plot the team data
                    NewReport()
                    Call TReport(3, CompProfileName, CompWithName, recProfile, TNorm)

                Else
                    Exit Sub
                End If
            ' UNorms and FNorms pictures do nothing on double-click.
            Case ListCode.UNorms
            Case ListCode.FNorms
        End Select
    End Sub
End Class

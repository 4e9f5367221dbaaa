' Handles drag and drop between the form's array of list controls, turning each accepted drop into
' database updates and then refreshing the affected lists. The drop handler reads the source
' control's array index from data format 1. It then picks an action from the pair of target index
' and source index. A norm from list 2 or 3 dropped on list 0 or 1 sets the norm for the selected
' profiles or teams. Profiles from list 0 dropped on a row of list 1 set that team's column, and
' teams from list 1 dropped on list 2 set a column in the team table. A drop onto no row of list 1
' or 2 offers to add a new entry instead, depending on AddEnable and the registration state. The
' drag-over handler sets the drop effect and passes the pointer on to the target list.
Option Strict Off
Option Explicit On

Imports TListProLibCtl.TListType
Imports TListProLibCtl.TListDrawEvents
Imports TListProLibCtl.TListSelectEvGrp
Imports TListProLibCtl.TListPublishTypeEvGrp
Imports TListProLibCtl.TListEditEvGrp
Imports TListProLibCtl.TListSortType
Imports TListProLibCtl.ListProEvents
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so that a value can sit inside a single-quoted SQL literal, for
    ''' example O'Neil becomes O''Neil. Callers add the enclosing quotes themselves.
    ''' </summary>
    Private Function SqlTxt(ByVal Vl As String) As String
        Return Replace(Vl, "'", "''")
    End Function

    Private Sub TList_OLEDragDrop(ByVal sender As Object, _
                                  ByVal e As AxTListProLibCtl._DTList4Events_OLEDragDropEvent) Handles TList.OLEDragDrop
        ' Nm is initialised here because it is passed to gtrecProfile in the profile branch.
        Dim Nm As TNmType : Nm.Initialize()
        Dim UpdtSlct As String, Sprtr As String, Frmt As String
        Dim SrcList As AxTListProLibCtl.AxTList
        Dim rtnVl As Integer, Indx As Short, fRrInL2Pos As Short, iTmp As Short
        Dim SrcIndx As Short, PrntIndx As Integer, SlctCnt As Short, iCnt As Short
        Dim cNewNorm As String, Inrmz As NewProfileRecord
        Dim OrgProfList As String, rtnUpdtStmnt As String

        ' The control is told about the drop before any format check, so it gets the drop
        ' coordinates even when the drop is then rejected.
        Dim index As Short = TList.GetIndex(sender)
        TList(index).OnDragDrop(e.x, e.y)

        ' Effect 1 accepts the drop. Without format 1 the effect is set to 0 and the handler
        ' leaves at once.
        If CType(e.data, TListProLibCtl.ITListDataObject).GetFormat(1) Then
            e.effect = 1
        Else
            e.effect = 0
            GoTo DragDropExit
        End If
        ' Format 1 carries the source control's array index as text. Data from another program
        ' holds no index there, and is not dropped.
        Frmt = CType(e.data, TListProLibCtl.ITListDataObject).GetData(1)
        If Not IsNumeric(Frmt) Then GoTo DragDropExit
        SrcList = TList.Item(CInt(Frmt))

        If SrcList Is Nothing Then GoTo DragDropExit
        ' SrcIndx, not the raw text in Frmt, drives the inner Select Case statements below.
        SrcIndx = TList.GetIndex(SrcList)

        ' The outer Select Case picks the target list and the inner one picks the source list. Any
        ' pair not listed below does nothing.
        Select Case index
            Case 0
                Select Case SrcIndx
                    Case 2, 3
                        ' The selection count is taken from the target list, whose selected
                        ' profiles are updated. The norm is always the first selected item of the
                        ' source list.
                        SlctCnt = TList(index).SelItemCount
                        If SlctCnt < 1 Then
                            MsgBox("No Profile(s) Selected.  Please add more people!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Normalize Team(s)")
                        Else
                            iTmp = MsgBox("Nomalize Selected Profile(s) To '" & SrcList.get_List(SrcList.get_SelItemIndex(0)) & "' Norm?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Normalize Profile(s)")
                            Select Case iTmp
                                Case MsgBoxResult.Yes
                                    If TList(index).SelItemCount = 1 Then
                                        Sprtr = vbNullString
                                    Else
                                        Sprtr = ","
                                    End If
                                    ' The separator is empty for the first key and a comma after
                                    ' that, so three selected profiles build
                                    ' 'AnnLee','BobRay','CyKim'.
                                    For Indx = 0 To TList(index).SelItemCount - 1
                                        If Indx = 0 Then
                                            Sprtr = vbNullString
                                        Else
                                            Sprtr = ","
                                        End If
                                        OrgProfList = TList(index).get_List(TList(index).get_SelItemIndex(Indx))
                                        cNewNorm = SrcList.get_List(SrcList.get_SelItemIndex(0))
                                        ' gtrecProfile returns a record whose NmScore(0) to
                                        ' NmScore(3) are written to the four norm columns of that
                                        ' profile.
                                        Inrmz = gtrecProfile(OrgProfList, cNewNorm, False, True, Nm)
                                        Inrmz.INorm = cNewNorm
                                        ' Rows are matched on FirstName joined directly to
                                        ' LastName, so first name Ann and last name Lee match the
                                        ' key AnnLee. Both parts are quoted through SqlTxt.
                                        rtnUpdtStmnt = "UPDATE [ProfileTable] SET [ActivistNorm] = '" & VB6.Format(Inrmz.NmScore(0)) & "', [ReflectorNorm] = '" & VB6.Format(Inrmz.NmScore(1)) & "', [TheoristNorm] = '" & VB6.Format(Inrmz.NmScore(2)) & "', [PragmatistNorm] = '" & VB6.Format(Inrmz.NmScore(3)) & "'" & _
                                            "WHERE ([FirstName]+[LastName])= '" & SqlTxt(gtrecFullName(OrgProfList).Fst) & SqlTxt(gtrecFullName(OrgProfList).Lst) & "' ;"
                                        LSSDB.Execute(rtnUpdtStmnt)
                                        ' The same keys are gathered for the single IconNormName
                                        ' update that runs after the loop.
                                        UpdtSlct = UpdtSlct & Sprtr & "'" & SqlTxt(gtrecFullName(OrgProfList).Fst) & SqlTxt(gtrecFullName(OrgProfList).Lst) & "'"
                                    Next
                                    rtnUpdtStmnt = "UPDATE [ProfileTable] SET [IconNormName] = '" & SqlTxt(cNewNorm) & "' WHERE ([FirstName]+[LastName]) IN ( " & UpdtSlct & " );"
                                    LSSDB.Execute(rtnUpdtStmnt)
                                    ' Lists 0 and 1 are reloaded from the database. The properties
                                    ' view gets Inrmz, which holds the record of the last profile
                                    ' in the loop.
                                    updtList(0)
                                    updtList(1)
                                    If ProfileDetailsActive Then upfmProperties(Inrmz)
                                Case MsgBoxResult.No

                            End Select
                        End If
                End Select
            Case 1
                Select Case SrcIndx
                    Case 0
                        ' A negative drop target means the drop landed on no row, which leads to
                        ' the offer to create a new team.
                        rtnVl = TList(1).DropTarget
                        If rtnVl < 0 Then
                            ' When adding is not enabled, RegAlloc = -1 picks the unregistered
                            ' message and any other value picks the team-limit message. Both offer
                            ' cjrefresh followed by the management form.
                            If Not AddEnable(1) Then
                                If (gSuperRec.RegAlloc = -1) Then
                                    iTmp = MsgBox("Cannot Create New Team for Unregistered User." & vbCr & vbCr & "Register Now?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Unregistered User")
                                    Select Case iTmp
                                        Case MsgBoxResult.Ok
                                            cjrefresh()
                                            frmManagement.Show()
                                        Case MsgBoxResult.Cancel
                                    End Select
                                Else
                                    iTmp = MsgBox("Cannot Create New Team. Teams Are Currently Limited To One Only to which you can only add people." & vbCr & vbCr & "Update Now To Add More Teams?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Unregistered User")
                                    Select Case iTmp
                                        Case MsgBoxResult.Ok
                                            cjrefresh()
                                            frmManagement.Show()
                                        Case MsgBoxResult.Cancel
                                    End Select
                                End If
                            Else
                                iTmp = MsgBox("Add A New Team?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "No Team Selected")
                                Select Case iTmp
                                    Case MsgBoxResult.Ok
                                        ' Even when adding is enabled, an unregistered user only
                                        ' sees the demo and register prompts, and AddNew(1) is not
                                        ' called.
                                        If (gSuperRec.RegAlloc = -1) Then
                                            iTmp = MsgBox("You are in Team Demo Mode." & vbCr & "You may only create one team and add people to the team." & vbCr & _
                                                       "All other options are not allowed unless you purchase the Team Module." & vbCr & _
                                                       "You may produce team reports and graphs of your existing team when in Team Demo Mode.")
                                            iTmp = MsgBox("Register Now?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Unregistered User")
                                            Select Case iTmp
                                                Case MsgBoxResult.Ok
                                                    cjrefresh()
                                                    frmManagement.Show()
                                                Case MsgBoxResult.Cancel
                                            End Select
                                        Else
                                            AddNew(1)
                                        End If
                                    Case MsgBoxResult.Cancel
                                End Select
                            End If

                        Else

                            ' A drop on a child row is redirected to its parent team. IndexByBM
                            ' returns -1 for a top-level row, and then the dropped row itself is
                            ' used.
                            PrntIndx = TList(index).IndexByBM(TList(index).get_ItemParentBM(rtnVl))
                            If PrntIndx = -1 Then PrntIndx = rtnVl
                            ' Frmt now holds the team row's text, which is used as a column name
                            ' in ProfileTable. Dropping on a member under the team Sales sets
                            ' [Sales] = True for each dropped profile.
                            Frmt = VB6.Format(TList(index).get_List(PrntIndx))
                            If TList(index).SelItemCount = 1 Then
                                Sprtr = vbNullString
                            Else
                                Sprtr = ","
                            End If
                            ' Keys come from the source list's selection, that is the profiles
                            ' dragged from list 0.
                            For Indx = 0 To SrcList.SelItemCount - 1
                                If Indx = 0 Then
                                    Sprtr = vbNullString
                                Else
                                    Sprtr = ","
                                End If
                                OrgProfList = SrcList.get_List(SrcList.get_SelItemIndex(Indx))
                                UpdtSlct = UpdtSlct & Sprtr & "'" & SqlTxt(gtrecFullName(OrgProfList).Fst) & SqlTxt(gtrecFullName(OrgProfList).Lst) & "'"
                            Next
                            rtnUpdtStmnt = "UPDATE  [ProfileTable] SET [" & Frmt & "] = True WHERE ( [FirstName] + [LastName] ) IN ( " & UpdtSlct & " );"
                            LSSDB.Execute(rtnUpdtStmnt)
                            updtList(1)
                            ' After the reload the target team is expanded, and the source
                            ' selection is cleared with index -1.
                            TList(index).set_Expand(PrntIndx, True)
                            SrcList.set_SelectEx(-1, False)  ' Deselect All
                        End If

                    Case 2, 3
                        SlctCnt = TList(index).SelItemCount
                        ' fRrInL2Pos has not been assigned yet at this point, so it is zero and
                        ' the indent test looks at the first row of list 1.
                        If SlctCnt < 1 Or TList(index).get_Indent(+fRrInL2Pos) > 0 Then
                            MsgBox("No Team(s) Selected", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Normalize Team(s)")
                        Else
                            iTmp = MsgBox("Nomalize Selected Team(s) To '" & SrcList.get_List(SrcList.get_SelItemIndex(0)) & "' Norm?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Normalize Team(s)")
                            Select Case iTmp
                                Case MsgBoxResult.Yes
                                    ' iCnt counts the names already added, so only the first team
                                    ' name goes in without a leading comma. Team names are matched
                                    ' against the [Teams] column.
                                    For Indx = 0 To SlctCnt - 1
                                        fRrInL2Pos = TList(index).get_SelItemIndex(Indx)
                                        If iCnt = 0 Then
                                            Sprtr = vbNullString
                                        Else
                                            Sprtr = ","
                                        End If
                                        UpdtSlct = UpdtSlct & Sprtr & "'" & SqlTxt(TList(index).get_List((+fRrInL2Pos))) & "'"
                                        iCnt = iCnt + 1
                                    Next
                                    rtnUpdtStmnt = "UPDATE [TeamTable] SET [TeamNormName] = '" & SqlTxt(SrcList.get_List(SrcList.get_SelItemIndex(0))) & "' WHERE [Teams] IN ( " & UpdtSlct & " );"
                                    LSSDB.Execute(rtnUpdtStmnt)
                                    updtList(1)
                                    ' PrntIndx is not set on this path, so it is zero and the row
                                    ' expanded is the first one.
                                    TList(index).set_Expand(PrntIndx, True)
                                    SrcList.set_SelectEx(-1, False)  ' Deselect All
                                Case MsgBoxResult.No
                            End Select
                        End If
                End Select
            ' Only top-level rows of the source (indent 0) are collected, so member rows are
            ' skipped. A selection of team A, one of its members and team B gives 'A','B'.
            Case 2
                Select Case SrcIndx
                    Case 1
                        For Indx = 0 To SrcList.SelItemCount - 1
                            fRrInL2Pos = SrcList.get_SelItemIndex((+Indx))
                            If SrcList.get_Indent((+fRrInL2Pos)) = 0 Then
                                If iCnt = 0 Then
                                    Sprtr = vbNullString
                                Else
                                    Sprtr = ","
                                End If
                                UpdtSlct = UpdtSlct & Sprtr & "'" & SqlTxt(SrcList.get_List((+fRrInL2Pos))) & "'"
                                iCnt = iCnt + 1
                            End If
                        Next

                        ' Here only -1 is treated as a drop on no row. This path offers to add a
                        ' user norm, with cjrefresh and SuperSet when the user accepts the
                        ' register or update prompt.
                        rtnVl = TList(index).DropTarget
                        If rtnVl = -1 Then
                            If Not AddEnable(2) Then
                                If (gSuperRec.RegAlloc = -1) Then
                                    iTmp = MsgBox("Cannot Create New User Norms for Unregistered User." & vbCr & vbCr & "Register Now?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Unregistered User")
                                    Select Case iTmp
                                        Case MsgBoxResult.Ok
                                            cjrefresh()
                                            SuperSet()
                                        Case MsgBoxResult.Cancel
                                    End Select
                                Else
                                    iTmp = MsgBox("Cannot Create New User Norm. User Norms Are Currently Limited To 1 Only" & vbCr & vbCr & "Update Now To Add More User Norms?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Unregistered User")
                                    Select Case iTmp
                                        Case MsgBoxResult.Ok
                                            cjrefresh()
                                            SuperSet()
                                        Case MsgBoxResult.Cancel
                                    End Select
                                End If
                            Else
                                iTmp = MsgBox("Add A New User Norm?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "No User Norm Selected")
                                Select Case iTmp
                                    Case MsgBoxResult.Ok
                                        AddNew(2)
                                    Case MsgBoxResult.Cancel
                                End Select
                            End If
                        Else
                            ' As with list 1, a drop on a child row targets its parent, and the
                            ' parent row's text names the TeamTable column to set.
                            PrntIndx = TList(index).IndexByBM(TList(index).get_ItemParentBM(rtnVl))
                            If PrntIndx = -1 Then PrntIndx = rtnVl

                            ' The update runs only when the first selected source row has
                            ' sub-items. Otherwise nothing is written and list 2 is not reloaded.
                            If SrcList.get_HasSubItems(SrcList.get_SelItemIndex(0)) Then
                                rtnUpdtStmnt = "UPDATE [TeamTable] SET [" & TList(index).get_List(PrntIndx) & "] = True WHERE [Teams] IN ( " & UpdtSlct & " );"
                                LSSDB.Execute(rtnUpdtStmnt)
                                updtList(2)
                                TList(index).set_Expand(PrntIndx, True)
                            End If
                        End If
                End Select
        End Select
' Every early rejection jumps here, skipping all database work.
DragDropExit:
    End Sub

    Private Sub TList_OLEDragOver(ByVal sender As Object, _
                                  ByVal e As AxTListProLibCtl._DTList4Events_OLEDragOverEvent) Handles TList.OLEDragOver
        Dim Frmt As String
        Dim SrcList As AxTListProLibCtl.AxTList
        Dim index As Short = TList.GetIndex(sender)
        ' The effect is set to 1 when the dragged control object is this same target list.
        If CType(e.data, TListProLibCtl.ITListDataObject).GetData(GetType(AxTListProLibCtl.AxTList)) Is TList(index) Then e.effect = 1

        ' Data from another program holds no list index in format 1.
        If Not CType(e.data, TListProLibCtl.ITListDataObject).GetFormat(1) Then Exit Sub
        Frmt = CType(e.data, TListProLibCtl.ITListDataObject).GetData(1)
        If Not IsNumeric(Frmt) Then Exit Sub
        ' The source index is read the same way as in the drop handler, and both exits above also
        ' skip OnDragOver.
        SrcList = TList.Item(CInt(Frmt))

        ' Every branch for source, target and drag state is empty, so none of them changes the
        ' effect set above.
        Select Case TList.GetIndex(SrcList)
            Case 1
                Select Case index
                    Case 0, 3
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                    Case 2
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                End Select

            Case 2
                Select Case index

                    Case 3
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                    Case 0, 1
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select

                End Select

            Case 0
                Select Case index
                    Case 2, 3
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                    Case 1
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                End Select
            Case 3
                Select Case index
                    Case 0, 1
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                    Case 2
                        Select Case e.state
                            Case 0
                            Case 1
                        End Select
                End Select
        End Select
        ' Coordinates and drag state are passed on to the target list. This is only reached when
        ' format 1 holds a numeric index.
        TList(index).OnDragOver(e.x, e.y, e.state)
    End Sub
End Class

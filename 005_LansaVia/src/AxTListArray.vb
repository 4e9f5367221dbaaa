' Groups AxTList ActiveX controls into an indexed control array built on the VB6 compatibility
' BaseOcxArray, and gives each member an Index property at design time through IExtenderProvider.
' The Index helpers and the Item property forward to the base class, which owns the mapping
' between controls and Short indexes. When the base class hooks up a control, HookUpControlEvents
' attaches a private forwarding handler for each control event that already has a subscriber on
' the array. Each forwarder re-raises the same event from the array, passing on the original
' sender and arguments, so subscribers hear every member through one event and tell members apart
' by the sender. Option Strict Off permits implicit narrowing conversions and late binding here,
' while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' The ProvideProperty attribute makes the designer show an extra Index property on each AxTList
''' that CanExtend accepts. By the component model naming convention, the designer reads and writes
''' that property through GetIndex and SetIndex and consults ShouldSerializeIndex and ResetIndex.
''' </summary>
<System.ComponentModel.ProvideProperty("Index", GetType(AxTListProLibCtl.AxTList))> _
Public Class AxTListArray
    Inherits Microsoft.VisualBasic.Compatibility.VB6.BaseOcxArray
    Implements IExtenderProvider
    ''' <summary>
    ''' Parameterless constructor, for creating the array in code without a container.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Container overload, used when the array sits on a form as a component, so the container
    ''' tracks it and disposes it with the form.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
    ''' <summary>
    ''' EditorBrowsable Never hides this from IntelliSense; the designer calls it to decide whether
    ''' a component gets the Index property.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function CanExtend(ByVal target As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
        ' Only AxTList targets reach the base check. For any other type, or for Nothing, the
        ' function exits without assigning a value and so returns the default False.
        If TypeOf target Is AxTListProLibCtl.AxTList Then
            ' An AxTList can still be rejected here, because the base class makes the final
            ' decision.
            CanExtend = MyBase.BaseCanExtend(target)
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Returns the Short index the base class holds for this control. To learn which array member
    ''' raised a forwarded event, cast that event's sender to AxTList and pass it here.
    ''' </summary>
    Public Function GetIndex(ByVal o As AxTListProLibCtl.AxTList) As Short
        GetIndex = MyBase.BaseGetIndex(o)
    End Function
    ''' <summary>
    ''' Designer setter for the extended Index property. It places the control at the given slot
    ''' through the base class, which keeps the control-to-index mapping that GetIndex and Item
    ''' read.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub SetIndex(ByVal o As AxTListProLibCtl.AxTList, ByVal Index As Short)
        MyBase.BaseSetIndex(o, Index, False)
    End Sub
    ''' <summary>
    ''' Lets the designer ask the base class whether the Index value must be written into the
    ''' generated form code.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function ShouldSerializeIndex(ByVal o As AxTListProLibCtl.AxTList) As Boolean
        ShouldSerializeIndex = MyBase.BaseShouldSerializeIndex(o)
    End Function
    ''' <summary>
    ''' Runs when the designer's Reset command is used on the Index property; the base class decides
    ''' what the reset value is.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub ResetIndex(ByVal o As AxTListProLibCtl.AxTList)
        MyBase.BaseResetIndex(o)
    End Sub
    ''' <summary>
    ''' Default property, so arr(2) returns the control at index 2. The base class returns Object,
    ''' and it is cast back to AxTList here; what happens for an index with no control is up to the
    ''' base class.
    ''' </summary>
    Public ReadOnly Default Property Item(ByVal Index As Short) As AxTListProLibCtl.AxTList
        Get
            Item = CType(MyBase.BaseGetItem(Index), AxTListProLibCtl.AxTList)
        End Get
    End Property
    ''' <summary>
    ''' Tells the base class which control type this array holds.
    ''' </summary>
    Protected Overrides Function GetControlInstanceType() As System.Type
        Return GetType(AxTListProLibCtl.AxTList)
    End Function
    ''' <summary>
    ''' Runs for each control the base class hooks up. Order of calls matters: a handler is attached
    ''' only if the matching array event already has a subscriber at that moment. Handlers added to
    ''' an array event afterwards are therefore not attached to controls that were hooked up
    ''' earlier.
    ''' </summary>
    Protected Overrides Sub HookUpControlEvents(ByVal o As Object)
        ' The object is cast once up front, so each AddHandler below binds to the typed AxTList
        ' events.
        Dim ctl As AxTListProLibCtl.AxTList = CType(o, AxTListProLibCtl.AxTList)
        ' The base class's own hookup runs before the control-specific events below are attached.
        MyBase.HookUpControlEvents(o)
        ' MouseDownEventEvent is the hidden delegate field VB generates for the MouseDownEvent
        ' declared below. It is Nothing while no handler is subscribed, and each of these checks
        ' tests that field for its own event.
        If Not MouseDownEventEvent Is Nothing Then
            AddHandler ctl.MouseDownEvent, New AxTListProLibCtl._DTList4Events_MouseDownEventHandler(AddressOf HandleMouseDownEvent)
        End If
        If Not MouseMoveEventEvent Is Nothing Then
            AddHandler ctl.MouseMoveEvent, New AxTListProLibCtl._DTList4Events_MouseMoveEventHandler(AddressOf HandleMouseMoveEvent)
        End If
        If Not MouseUpEventEvent Is Nothing Then
            AddHandler ctl.MouseUpEvent, New AxTListProLibCtl._DTList4Events_MouseUpEventHandler(AddressOf HandleMouseUpEvent)
        End If
        If Not KeyDownEventEvent Is Nothing Then
            AddHandler ctl.KeyDownEvent, New AxTListProLibCtl._DTList4Events_KeyDownEventHandler(AddressOf HandleKeyDownEvent)
        End If
        If Not KeyPressEventEvent Is Nothing Then
            AddHandler ctl.KeyPressEvent, New AxTListProLibCtl._DTList4Events_KeyPressEventHandler(AddressOf HandleKeyPressEvent)
        End If
        If Not KeyUpEventEvent Is Nothing Then
            AddHandler ctl.KeyUpEvent, New AxTListProLibCtl._DTList4Events_KeyUpEventHandler(AddressOf HandleKeyUpEvent)
        End If
        ' Events without custom arguments, such as PictureClick, ClickEvent and DblClick, use the
        ' plain System.EventHandler signature, so their forwarders take System.EventArgs.
        If Not PictureClickEvent Is Nothing Then
            AddHandler ctl.PictureClick, New System.EventHandler(AddressOf HandlePictureClick)
        End If
        If Not PictureDblClickEvent Is Nothing Then
            AddHandler ctl.PictureDblClick, New System.EventHandler(AddressOf HandlePictureDblClick)
        End If
        If Not ClickEventEvent Is Nothing Then
            AddHandler ctl.ClickEvent, New System.EventHandler(AddressOf HandleClickEvent)
        End If
        If Not DblClickEvent Is Nothing Then
            AddHandler ctl.DblClick, New System.EventHandler(AddressOf HandleDblClick)
        End If
        If Not HScrollEvent Is Nothing Then
            AddHandler ctl.HScroll, New AxTListProLibCtl._DTList4Events_HScrollEventHandler(AddressOf HandleHScroll)
        End If
        If Not VScrollEvent Is Nothing Then
            AddHandler ctl.VScroll, New AxTListProLibCtl._DTList4Events_VScrollEventHandler(AddressOf HandleVScroll)
        End If
        If Not AfterEditingEvent Is Nothing Then
            AddHandler ctl.AfterEditing, New AxTListProLibCtl._DTList4Events_AfterEditingEventHandler(AddressOf HandleAfterEditing)
        End If
        If Not EditingKeyDownEvent Is Nothing Then
            AddHandler ctl.EditingKeyDown, New AxTListProLibCtl._DTList4Events_EditingKeyDownEventHandler(AddressOf HandleEditingKeyDown)
        End If
        If Not EditingKeyPressEvent Is Nothing Then
            AddHandler ctl.EditingKeyPress, New AxTListProLibCtl._DTList4Events_EditingKeyPressEventHandler(AddressOf HandleEditingKeyPress)
        End If
        If Not EditingKeyUpEvent Is Nothing Then
            AddHandler ctl.EditingKeyUp, New AxTListProLibCtl._DTList4Events_EditingKeyUpEventHandler(AddressOf HandleEditingKeyUp)
        End If
        If Not CollapseEvent Is Nothing Then
            AddHandler ctl.Collapse, New AxTListProLibCtl._DTList4Events_CollapseEventHandler(AddressOf HandleCollapse)
        End If
        If Not ExpandEventEvent Is Nothing Then
            AddHandler ctl.ExpandEvent, New AxTListProLibCtl._DTList4Events_ExpandEventHandler(AddressOf HandleExpandEvent)
        End If
        If Not MarkClickEvent Is Nothing Then
            AddHandler ctl.MarkClick, New AxTListProLibCtl._DTList4Events_MarkClickEventHandler(AddressOf HandleMarkClick)
        End If
        If Not MarkDblClickEvent Is Nothing Then
            AddHandler ctl.MarkDblClick, New AxTListProLibCtl._DTList4Events_MarkDblClickEventHandler(AddressOf HandleMarkDblClick)
        End If
        If Not PlusMinusClickEvent Is Nothing Then
            AddHandler ctl.PlusMinusClick, New AxTListProLibCtl._DTList4Events_PlusMinusClickEventHandler(AddressOf HandlePlusMinusClick)
        End If
        If Not PlusMinusDblClickEvent Is Nothing Then
            AddHandler ctl.PlusMinusDblClick, New AxTListProLibCtl._DTList4Events_PlusMinusDblClickEventHandler(AddressOf HandlePlusMinusDblClick)
        End If
        If Not RequestEditingEvent Is Nothing Then
            AddHandler ctl.RequestEditing, New AxTListProLibCtl._DTList4Events_RequestEditingEventHandler(AddressOf HandleRequestEditing)
        End If
        If Not GridCellClickEvent Is Nothing Then
            AddHandler ctl.GridCellClick, New AxTListProLibCtl._DTList4Events_GridCellClickEventHandler(AddressOf HandleGridCellClick)
        End If
        If Not ItemClickEvent Is Nothing Then
            AddHandler ctl.ItemClick, New AxTListProLibCtl._DTList4Events_ItemClickEventHandler(AddressOf HandleItemClick)
        End If
        If Not ItemQueryDataEvent Is Nothing Then
            AddHandler ctl.ItemQueryData, New AxTListProLibCtl._DTList4Events_ItemQueryDataEventHandler(AddressOf HandleItemQueryData)
        End If
        If Not OLEDragDropEvent Is Nothing Then
            AddHandler ctl.OLEDragDrop, New AxTListProLibCtl._DTList4Events_OLEDragDropEventHandler(AddressOf HandleOLEDragDrop)
        End If
        If Not OLEDragOverEvent Is Nothing Then
            AddHandler ctl.OLEDragOver, New AxTListProLibCtl._DTList4Events_OLEDragOverEventHandler(AddressOf HandleOLEDragOver)
        End If
        If Not GridCellDblClickEvent Is Nothing Then
            AddHandler ctl.GridCellDblClick, New AxTListProLibCtl._DTList4Events_GridCellDblClickEventHandler(AddressOf HandleGridCellDblClick)
        End If
        If Not ItemDblClickEvent Is Nothing Then
            AddHandler ctl.ItemDblClick, New AxTListProLibCtl._DTList4Events_ItemDblClickEventHandler(AddressOf HandleItemDblClick)
        End If
    End Sub

    ''' <summary>
    ''' Each event below pairs a public declaration with a private forwarder. HookUpControlEvents
    ''' attaches the forwarder to the control, and the forwarder raises the array event with the
    ''' control as sender, not the array.
    ''' </summary>
    Public Event MouseDownEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseDownEvent)
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is subscribed, so a forwarder that stays attached
    ''' after all subscribers are removed simply returns.
    ''' </summary>
    Private Sub HandleMouseDownEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseDownEvent)
        RaiseEvent MouseDownEvent(sender, e)
    End Sub
    Public Event MouseMoveEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseMoveEvent)
    Private Sub HandleMouseMoveEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseMoveEvent)
        RaiseEvent MouseMoveEvent(sender, e)
    End Sub
    Public Event MouseUpEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseUpEvent)
    Private Sub HandleMouseUpEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MouseUpEvent)
        RaiseEvent MouseUpEvent(sender, e)
    End Sub
    Public Event KeyDownEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyDownEvent)
    Private Sub HandleKeyDownEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyDownEvent)
        RaiseEvent KeyDownEvent(sender, e)
    End Sub
    Public Event KeyPressEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyPressEvent)
    Private Sub HandleKeyPressEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyPressEvent)
        RaiseEvent KeyPressEvent(sender, e)
    End Sub
    Public Event KeyUpEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyUpEvent)
    Private Sub HandleKeyUpEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_KeyUpEvent)
        RaiseEvent KeyUpEvent(sender, e)
    End Sub
    ''' <summary>
    ''' PictureClick carries only EventArgs, so its handlers can identify the clicked control only
    ''' through sender and GetIndex.
    ''' </summary>
    Public Event PictureClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Private Sub HandlePictureClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent PictureClick(sender, e)
    End Sub
    Public Event PictureDblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Private Sub HandlePictureDblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent PictureDblClick(sender, e)
    End Sub
    Public Event ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Private Sub HandleClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent ClickEvent(sender, e)
    End Sub
    Public Event DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Private Sub HandleDblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent DblClick(sender, e)
    End Sub
    Public Event HScroll(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_HScrollEvent)
    Private Sub HandleHScroll(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_HScrollEvent)
        RaiseEvent HScroll(sender, e)
    End Sub
    Public Event VScroll(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_VScrollEvent)
    Private Sub HandleVScroll(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_VScrollEvent)
        RaiseEvent VScroll(sender, e)
    End Sub
    Public Event AfterEditing(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_AfterEditingEvent)
    Private Sub HandleAfterEditing(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_AfterEditingEvent)
        RaiseEvent AfterEditing(sender, e)
    End Sub
    Public Event EditingKeyDown(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyDownEvent)
    Private Sub HandleEditingKeyDown(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyDownEvent)
        RaiseEvent EditingKeyDown(sender, e)
    End Sub
    Public Event EditingKeyPress(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyPressEvent)
    Private Sub HandleEditingKeyPress(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyPressEvent)
        RaiseEvent EditingKeyPress(sender, e)
    End Sub
    Public Event EditingKeyUp(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyUpEvent)
    Private Sub HandleEditingKeyUp(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_EditingKeyUpEvent)
        RaiseEvent EditingKeyUp(sender, e)
    End Sub
    Public Event Collapse(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_CollapseEvent)
    Private Sub HandleCollapse(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_CollapseEvent)
        RaiseEvent Collapse(sender, e)
    End Sub
    Public Event ExpandEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ExpandEvent)
    Private Sub HandleExpandEvent(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ExpandEvent)
        RaiseEvent ExpandEvent(sender, e)
    End Sub
    Public Event MarkClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MarkClickEvent)
    Private Sub HandleMarkClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MarkClickEvent)
        RaiseEvent MarkClick(sender, e)
    End Sub
    Public Event MarkDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MarkDblClickEvent)
    Private Sub HandleMarkDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_MarkDblClickEvent)
        RaiseEvent MarkDblClick(sender, e)
    End Sub
    Public Event PlusMinusClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_PlusMinusClickEvent)
    Private Sub HandlePlusMinusClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_PlusMinusClickEvent)
        RaiseEvent PlusMinusClick(sender, e)
    End Sub
    Public Event PlusMinusDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_PlusMinusDblClickEvent)
    Private Sub HandlePlusMinusDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_PlusMinusDblClickEvent)
        RaiseEvent PlusMinusDblClick(sender, e)
    End Sub
    ''' <summary>
    ''' The forwarder hands on the same argument object the control raised. A subscriber therefore
    ''' reads and writes that very instance, as with every other forwarded event.
    ''' </summary>
    Public Event RequestEditing(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_RequestEditingEvent)
    Private Sub HandleRequestEditing(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_RequestEditingEvent)
        RaiseEvent RequestEditing(sender, e)
    End Sub
    Public Event GridCellClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_GridCellClickEvent)
    Private Sub HandleGridCellClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_GridCellClickEvent)
        RaiseEvent GridCellClick(sender, e)
    End Sub
    Public Event ItemClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemClickEvent)
    Private Sub HandleItemClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemClickEvent)
        RaiseEvent ItemClick(sender, e)
    End Sub
    ''' <summary>
    ''' With several subscribers, each one receives the same argument object, in the order the
    ''' subscribers were added.
    ''' </summary>
    Public Event ItemQueryData(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemQueryDataEvent)
    Private Sub HandleItemQueryData(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemQueryDataEvent)
        RaiseEvent ItemQueryData(sender, e)
    End Sub
    Public Event OLEDragDrop(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_OLEDragDropEvent)
    Private Sub HandleOLEDragDrop(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_OLEDragDropEvent)
        RaiseEvent OLEDragDrop(sender, e)
    End Sub
    Public Event OLEDragOver(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_OLEDragOverEvent)
    Private Sub HandleOLEDragOver(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_OLEDragOverEvent)
        RaiseEvent OLEDragOver(sender, e)
    End Sub
    Public Event GridCellDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_GridCellDblClickEvent)
    Private Sub HandleGridCellDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_GridCellDblClickEvent)
        RaiseEvent GridCellDblClick(sender, e)
    End Sub
    ''' <summary>
    ''' This is the last of the forwarded events. A new control event needs a declaration and a
    ''' forwarder here, plus a matching guarded AddHandler in HookUpControlEvents, or it never
    ''' reaches array subscribers.
    ''' </summary>
    Public Event ItemDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemDblClickEvent)
    Private Sub HandleItemDblClick(ByVal sender As System.Object, ByVal e As AxTListProLibCtl._DTList4Events_ItemDblClickEvent)
        RaiseEvent ItemDblClick(sender, e)
    End Sub
End Class

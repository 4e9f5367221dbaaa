/*
 * Declares the dispatch-only COM event interface of a list control, delegate types matching some
 * of its events, and a sink class that receives those events and passes them on to .NET delegates.
 * A COM source calls a method on _DTList4Events_SinkHelper through IDispatch by dispatch ID. That
 * sink method reads its matching delegate field and, when the field is set, calls it with the same
 * arguments. By-reference arguments are passed straight through, so a handler's changes reach the
 * caller. The sink's constructor clears the cookie and each delegate field the methods read, so an
 * event is dropped until its field is assigned.
 */
namespace TListProLibCtl
{

    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with InterfaceIsIDispatch makes this a dispinterface: calls arrive through
    /// IDispatch.Invoke keyed by each member's DispId, so the dispatch IDs and parameter types, not
    /// member order or names, decide which method runs. 4096 is the TypeLibTypeFlags.FDispatchable
    /// flag, and the Guid is the interface identifier the event source asks for.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(((short)(4096)))]
    [Guid("9D998142-B884-11CE-8D47-444553540000")]
    public interface _DTList4Events
    {
        
        /// <summary>
        /// The negative IDs -602 to -607 are the standard OLE stock-event dispatch IDs for key and
        /// mouse events; X and Y carry the OLE pixel-coordinate aliases, while Button and Shift
        /// arrive as 16-bit values.
        /// </summary>
        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        
        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        
        /// <summary>
        /// KeyCode is passed by reference, so a value a handler writes reaches the control when the
        /// call returns; Shift is by value, and changes to it are lost.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// KeyAscii is the only argument, and it is also by reference, so a handler's write reaches
        /// the control the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-603)]
        void KeyPress(ref short KeyAscii);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        
        /// <summary>
        /// IDs 1 to 24 are the control's own events, numbered in declaration order from here to
        /// ItemDblClick.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void PictureClick();
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PictureDblClick();

        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void DblClick();

        /// <summary>
        /// CancelDefault comes first and is by reference, so a handler can set it and the new value
        /// reaches the control; ScrollCode and Pos are by-value copies.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        void HScroll(ref short CancelDefault, short ScrollCode, int Pos);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void VScroll(ref short CancelDefault, short ScrollCode, int Pos);
        
        /// <summary>
        /// EditedText is a BSTR passed by reference: the sink sees a .NET string, and any string
        /// the handler assigns is marshaled back as a BSTR; CancelledBy is by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void AfterEditing(int ItemIndex, [MarshalAs(UnmanagedType.BStr)] ref string EditedText, short CancelledBy);
        
        /// <summary>
        /// Unlike KeyDown and KeyUp, Shift is also by reference here, so a handler can change both
        /// key values during editing.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EditingKeyDown(int ItemIndex, ref short KeyCode, ref short Shift);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        void EditingKeyPress(int ItemIndex, ref short KeyAscii);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void EditingKeyUp(int ItemIndex, ref short KeyCode, ref short Shift);
        
        /// <summary>
        /// Collapse, Expand and the Mark and PlusMinus events each carry one int argument, I,
        /// passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void Collapse(int I);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        void Expand(int I);
        
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MarkClick(int I);
        
        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MarkDblClick(int I);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        void PlusMinusClick(int I);
        
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PlusMinusDblClick(int I);
        
        /// <summary>
        /// Cancel, TextToEdit and Options are all by reference, so a handler's changes to each of
        /// them reach the control; ItemIndex is the one input it cannot change.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(17)]
        void RequestEditing(ref short Cancel, int ItemIndex, [MarshalAs(UnmanagedType.BStr)] ref string TextToEdit, ref short Options);
        
        /// <summary>
        /// GridCell arrives as a COM interface pointer typed TListGridCell; the sink passes the
        /// same reference on without inspecting it.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GridCellClick([MarshalAs(UnmanagedType.Interface)] TListGridCell GridCell, short Button);
        
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ItemClick(int ItemIndex, short Button);
        
        /// <summary>
        /// Both indexes are by value and the method returns nothing, so nothing a handler does
        /// flows back through the arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        void ItemQueryData(int ItemIndex, int SiblingIndex);
        
        /// <summary>
        /// Unlike the mouse events, the drag events take X and Y as double with no pixel alias;
        /// effect is by reference, so a handler can set the effect value the control reads back.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] TListDataObject data, ref int effect, short Button, 
                         short Shift, double X, double Y);
        
        /// <summary>
        /// OLEDragOver adds a by-value State argument after the coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(22)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] TListDataObject data, ref int effect, short Button, 
                         short Shift, double X, double Y, short State);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(23)]
        void GridCellDblClick([MarshalAs(UnmanagedType.Interface)] TListGridCell GridCell, short Button);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(24)]
        void ItemDblClick(int ItemIndex, short Button);
    }

    /// <summary>
    /// The delegate types are ComVisible(false), which keeps them out of the type library; each
    /// mirrors its interface method parameter for parameter, including the ComAliasName and
    /// MarshalAs attributes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTList4Events_MouseDownEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DTList4Events_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DTList4Events_MouseUpEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    /// <summary>
    /// ref lets a handler change KeyCode and have the change carried back through the sink to the
    /// COM caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTList4Events_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DTList4Events_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DTList4Events_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Parameterless events, such as the four click handlers, need no marshaling attributes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTList4Events_PictureClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTList4Events_PictureDblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTList4Events_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTList4Events_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTList4Events_HScrollEventHandler(ref short CancelDefault, short ScrollCode, int Pos);

    [ComVisible(false)]
    public delegate void _DTList4Events_VScrollEventHandler(ref short CancelDefault, short ScrollCode, int Pos);

    /// <summary>
    /// EditedText stays a by-reference string, so a handler's new value travels back through
    /// AfterEditing in the sink.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTList4Events_AfterEditingEventHandler(int ItemIndex, [MarshalAs(UnmanagedType.BStr)] ref string EditedText, short CancelledBy);

    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed partial class _DTList4Events_SinkHelper : _DTList4Events
    {
        
        
        /// <summary>
        /// ClassInterface None means COM sees only _DTList4Events on this class, and FHidden hides
        /// it in the type library. Each sink method has the same shape: a null check on its
        /// delegate field, then either a call with the arguments in the same order or an immediate
        /// return. With no handler set, the COM call completes with no effect and nothing is
        /// reported back.
        /// </summary>
        public void MouseDown(short a, short b, int c, int d)
        {
            if ((m_MouseDownDelegate != null))
            {
                m_MouseDownDelegate(a, b, c, d);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// Parameters a to d keep the interface order: a is Button, b Shift, c X and d Y.
        /// </summary>
        public void MouseMove(short a, short b, int c, int d)
        {
            if ((m_MouseMoveDelegate != null))
            {
                m_MouseMoveDelegate(a, b, c, d);
            }
            else
            {
                return ;
            }
        }
        
        public void MouseUp(short a, short b, int c, int d)
        {
            if ((m_MouseUpDelegate != null))
            {
                m_MouseUpDelegate(a, b, c, d);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// a is forwarded as ref a, so if the handler sets KeyCode to 0, the caller sees 0 after
        /// the call; passing a copy would keep the change local to this method.
        /// </summary>
        public void KeyDown(ref short a, short b)
        {
            if ((m_KeyDownDelegate != null))
            {
                m_KeyDownDelegate(ref a, b);
            }
            else
            {
                return ;
            }
        }
        
        public void KeyPress(ref short a)
        {
            if ((m_KeyPressDelegate != null))
            {
                m_KeyPressDelegate(ref a);
            }
            else
            {
                return ;
            }
        }
        
        public void KeyUp(ref short a, short b)
        {
            if ((m_KeyUpDelegate != null))
            {
                m_KeyUpDelegate(ref a, b);
            }
            else
            {
                return ;
            }
        }
        
        public void PictureClick()
        {
            if ((m_PictureClickDelegate != null))
            {
                m_PictureClickDelegate();
            }
            else
            {
                return ;
            }
        }
        
        public void PictureDblClick()
        {
            if ((m_PictureDblClickDelegate != null))
            {
                m_PictureDblClickDelegate();
            }
            else
            {
                return ;
            }
        }
        
        public void Click()
        {
            if ((m_ClickDelegate != null))
            {
                m_ClickDelegate();
            }
            else
            {
                return ;
            }
        }
        
        public void DblClick()
        {
            if ((m_DblClickDelegate != null))
            {
                m_DblClickDelegate();
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// a is CancelDefault: if a handler sets it to, say, -1, the caller's variable holds -1
        /// once this returns.
        /// </summary>
        public void HScroll(ref short a, short b, int c)
        {
            if ((m_HScrollDelegate != null))
            {
                m_HScrollDelegate(ref a, b, c);
            }
            else
            {
                return ;
            }
        }
        
        public void VScroll(ref short a, short b, int c)
        {
            if ((m_VScrollDelegate != null))
            {
                m_VScrollDelegate(ref a, b, c);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// b is forwarded by reference, so if the handler replaces EditedText, the COM caller
        /// receives the new string; if the handler leaves it alone, the original value comes back
        /// unchanged.
        /// </summary>
        public void AfterEditing(int a, ref string b, short c)
        {
            if ((m_AfterEditingDelegate != null))
            {
                m_AfterEditingDelegate(a, ref b, c);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// Both b and c go by reference, matching EditingKeyDown in the interface, where KeyCode
        /// and Shift are both ref.
        /// </summary>
        public void EditingKeyDown(int a, ref short b, ref short c)
        {
            if ((m_EditingKeyDownDelegate != null))
            {
                m_EditingKeyDownDelegate(a, ref b, ref c);
            }
            else
            {
                return ;
            }
        }
        
        public void EditingKeyPress(int a, ref short b)
        {
            if ((m_EditingKeyPressDelegate != null))
            {
                m_EditingKeyPressDelegate(a, ref b);
            }
            else
            {
                return ;
            }
        }
        
        public void EditingKeyUp(int a, ref short b, ref short c)
        {
            if ((m_EditingKeyUpDelegate != null))
            {
                m_EditingKeyUpDelegate(a, ref b, ref c);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// a is the int argument I; it is passed by value, so nothing a handler does to it is seen
        /// by the caller.
        /// </summary>
        public void Collapse(int a)
        {
            if ((m_CollapseDelegate != null))
            {
                m_CollapseDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        public void Expand(int a)
        {
            if ((m_ExpandDelegate != null))
            {
                m_ExpandDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        public void MarkClick(int a)
        {
            if ((m_MarkClickDelegate != null))
            {
                m_MarkClickDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        public void MarkDblClick(int a)
        {
            if ((m_MarkDblClickDelegate != null))
            {
                m_MarkDblClickDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        public void PlusMinusClick(int a)
        {
            if ((m_PlusMinusClickDelegate != null))
            {
                m_PlusMinusClickDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        public void PlusMinusDblClick(int a)
        {
            if ((m_PlusMinusDblClickDelegate != null))
            {
                m_PlusMinusDblClickDelegate(a);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// The argument order differs from the other editing events: a is Cancel, b ItemIndex, c
        /// TextToEdit and d Options; a, c and d go by reference, b by value.
        /// </summary>
        public void RequestEditing(ref short a, int b, ref string c, ref short d)
        {
            if ((m_RequestEditingDelegate != null))
            {
                m_RequestEditingDelegate(ref a, b, ref c, ref d);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// a is the TListGridCell reference the control passed in, handed on unchanged; b is
        /// Button.
        /// </summary>
        public void GridCellClick(TListGridCell a, short b)
        {
            if ((m_GridCellClickDelegate != null))
            {
                m_GridCellClickDelegate(a, b);
            }
            else
            {
                return ;
            }
        }
        
        public void ItemClick(int a, short b)
        {
            if ((m_ItemClickDelegate != null))
            {
                m_ItemClickDelegate(a, b);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// a is ItemIndex and b SiblingIndex, both by value.
        /// </summary>
        public void ItemQueryData(int a, int b)
        {
            if ((m_ItemQueryDataDelegate != null))
            {
                m_ItemQueryDataDelegate(a, b);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// Only b, the effect, is by reference; e and f are the double coordinates X and Y.
        /// </summary>
        public void OLEDragDrop(TListDataObject a, ref int b, short c, short d, double e, double f)
        {
            if ((m_OLEDragDropDelegate != null))
            {
                m_OLEDragDropDelegate(a, ref b, c, d, e, f);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// g is State, the one argument OLEDragOver has beyond OLEDragDrop.
        /// </summary>
        public void OLEDragOver(TListDataObject a, ref int b, short c, short d, double e, double f, short g)
        {
            if ((m_OLEDragOverDelegate != null))
            {
                m_OLEDragOverDelegate(a, ref b, c, d, e, f, g);
            }
            else
            {
                return ;
            }
        }
        
        public void GridCellDblClick(TListGridCell a, short b)
        {
            if ((m_GridCellDblClickDelegate != null))
            {
                m_GridCellDblClickDelegate(a, b);
            }
            else
            {
                return ;
            }
        }
        
        public void ItemDblClick(int a, short b)
        {
            if ((m_ItemDblClickDelegate != null))
            {
                m_ItemDblClickDelegate(a, b);
            }
            else
            {
                return ;
            }
        }
        
        /// <summary>
        /// The constructor is internal, so only code in this assembly creates sinks; it starts
        /// m_dwCookie at 0 and each delegate field at null, so every event is ignored until its
        /// field is assigned.
        /// </summary>
        internal _DTList4Events_SinkHelper()
        {
            m_dwCookie = 0;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_PictureClickDelegate = null;
            m_PictureDblClickDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_HScrollDelegate = null;
            m_VScrollDelegate = null;
            m_AfterEditingDelegate = null;
            m_EditingKeyDownDelegate = null;
            m_EditingKeyPressDelegate = null;
            m_EditingKeyUpDelegate = null;
            m_CollapseDelegate = null;
            m_ExpandDelegate = null;
            m_MarkClickDelegate = null;
            m_MarkDblClickDelegate = null;
            m_PlusMinusClickDelegate = null;
            m_PlusMinusDblClickDelegate = null;
            m_RequestEditingDelegate = null;
            m_GridCellClickDelegate = null;
            m_ItemClickDelegate = null;
            m_ItemQueryDataDelegate = null;
            m_OLEDragDropDelegate = null;
            m_OLEDragOverDelegate = null;
            m_GridCellDblClickDelegate = null;
            m_ItemDblClickDelegate = null;
        }
    }
}

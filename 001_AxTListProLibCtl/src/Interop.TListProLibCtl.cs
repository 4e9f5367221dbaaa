/*
 * Adapts the list control's COM event interface to .NET events. AxTListEventMulticaster implements
 * TListProLibCtl._DTList4Events, so the control calls its methods directly. Each method packs its
 * arguments into one of the small argument classes above, or a plain EventArgs, and passes it to
 * the matching Raise method on the AxTList it was built with, naming that AxTList as sender.
 * Argument fields are public and writable, and after the Raise call returns, every by-ref COM
 * parameter is copied back from them. That lets handlers change a key code, cancel flag, edited
 * text or drop effect before control returns to the control. The delegates at the end give each
 * argument class a typed handler signature.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxTListProLibCtl
{
    /// <summary>
    /// Carries a key-down notification. keyCode is copied back to the control after handlers run,
    /// but shift is not, because the interface takes shift by value.
    /// </summary>
    public class _DTList4Events_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DTList4Events_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Carries a key-press character code. KeyPress copies keyAscii back after handlers run, so
    /// changing it here alters what the control receives.
    /// </summary>
    public class _DTList4Events_KeyPressEvent
    {
        public short keyAscii;
        public _DTList4Events_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Carries a key-up notification and follows the same rule as the key-down class: only keyCode
    /// is returned to the control.
    /// </summary>
    public class _DTList4Events_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DTList4Events_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Carries a horizontal scroll notification from the control.
    /// </summary>
    public class _DTList4Events_HScrollEvent
    {
        /// <summary>
        /// This is the only field HScroll copies back. For example, if it arrives as 0 and a
        /// handler stores 1, the control's cancelDefault parameter ends up as 1. Changes to
        /// scrollCode and pos are dropped.
        /// </summary>
        public short cancelDefault;
        public short scrollCode;
        public int pos;
        public _DTList4Events_HScrollEvent(short cancelDefault, short scrollCode, int pos)
        {
            this.cancelDefault = cancelDefault;
            this.scrollCode = scrollCode;
            this.pos = pos;
        }
    }

    /// <summary>
    /// Carries a vertical scroll notification and mirrors the horizontal class. Only cancelDefault
    /// travels back to the control.
    /// </summary>
    public class _DTList4Events_VScrollEvent
    {
        public short cancelDefault;
        public short scrollCode;
        public int pos;
        public _DTList4Events_VScrollEvent(short cancelDefault, short scrollCode, int pos)
        {
            this.cancelDefault = cancelDefault;
            this.scrollCode = scrollCode;
            this.pos = pos;
        }
    }

    /// <summary>
    /// Carries the result of an in-place edit of the item at itemIndex.
    /// </summary>
    public class _DTList4Events_AfterEditingEvent
    {
        public int itemIndex;
        /// <summary>
        /// This is the only field AfterEditing returns to the control, so a handler can replace the
        /// edited text here. itemIndex and cancelledBy are passed by value, and changes to them
        /// stay local.
        /// </summary>
        public string editedText;
        public short cancelledBy;
        public _DTList4Events_AfterEditingEvent(int itemIndex, string editedText, short cancelledBy)
        {
            this.itemIndex = itemIndex;
            this.editedText = editedText;
            this.cancelledBy = cancelledBy;
        }
    }

    /// <summary>
    /// Carries a key-down that happens while an item is being edited. Unlike the plain key-down
    /// class, both keyCode and shift are copied back, because the interface passes both by
    /// reference.
    /// </summary>
    public class _DTList4Events_EditingKeyDownEvent
    {
        public int itemIndex;
        public short keyCode;
        public short shift;
        public _DTList4Events_EditingKeyDownEvent(int itemIndex, short keyCode, short shift)
        {
            this.itemIndex = itemIndex;
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Carries a key press typed while an item is being edited. keyAscii is copied back, and
    /// itemIndex is not.
    /// </summary>
    public class _DTList4Events_EditingKeyPressEvent
    {
        public int itemIndex;
        public short keyAscii;
        public _DTList4Events_EditingKeyPressEvent(int itemIndex, short keyAscii)
        {
            this.itemIndex = itemIndex;
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Carries a key-up that happens while an item is being edited. As in the key-down case,
    /// keyCode and shift both return to the control.
    /// </summary>
    public class _DTList4Events_EditingKeyUpEvent
    {
        public int itemIndex;
        public short keyCode;
        public short shift;
        public _DTList4Events_EditingKeyUpEvent(int itemIndex, short keyCode, short shift)
        {
            this.itemIndex = itemIndex;
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Holds the index the control reports for a collapse. Nothing is copied back, so changing i
    /// has no effect on the control.
    /// </summary>
    public class _DTList4Events_CollapseEvent
    {
        /// <summary>
        /// The index stays under the short name used by the COM interface parameter.
        /// </summary>
        public int i;
        public _DTList4Events_CollapseEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Holds the index the control reports for an expand. It is notification only, with no
    /// write-back.
    /// </summary>
    public class _DTList4Events_ExpandEvent
    {
        public int i;
        public _DTList4Events_ExpandEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Holds the index passed with a mark click. It is notification only.
    /// </summary>
    public class _DTList4Events_MarkClickEvent
    {
        public int i;
        public _DTList4Events_MarkClickEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Holds the index passed with a mark double-click. It is notification only.
    /// </summary>
    public class _DTList4Events_MarkDblClickEvent
    {
        public int i;
        public _DTList4Events_MarkDblClickEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Holds the index passed with a plus/minus click. It is notification only.
    /// </summary>
    public class _DTList4Events_PlusMinusClickEvent
    {
        public int i;
        public _DTList4Events_PlusMinusClickEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Holds the index passed with a plus/minus double-click. It is notification only.
    /// </summary>
    public class _DTList4Events_PlusMinusDblClickEvent
    {
        public int i;
        public _DTList4Events_PlusMinusDblClickEvent(int i)
        {
            this.i = i;
        }
    }

    /// <summary>
    /// Carries a request to start editing an item. Handlers can cancel the request or adjust it,
    /// because RequestEditing copies cancel, textToEdit and options back to the control.
    /// </summary>
    public class _DTList4Events_RequestEditingEvent
    {
        /// <summary>
        /// A handler writes a non-zero value here to set the control's cancel parameter. Its
        /// starting value is whatever the control passed in.
        /// </summary>
        public short cancel;
        public int itemIndex;
        /// <summary>
        /// Replacing this string changes the text the control receives back through its by-ref
        /// textToEdit parameter.
        /// </summary>
        public string textToEdit;
        public short options;
        public _DTList4Events_RequestEditingEvent(short cancel, int itemIndex, string textToEdit, short options)
        {
            this.cancel = cancel;
            this.itemIndex = itemIndex;
            this.textToEdit = textToEdit;
            this.options = options;
        }
    }

    /// <summary>
    /// Carries a click on a grid cell. The cell object is passed through as given, and nothing is
    /// copied back.
    /// </summary>
    public class _DTList4Events_GridCellClickEvent
    {
        /// <summary>
        /// This holds the same reference the control passed to GridCellClick. Any change made
        /// through it acts on that object, not on a copy made here.
        /// </summary>
        public TListProLibCtl.TListGridCell gridCell;
        public short button;
        public _DTList4Events_GridCellClickEvent(TListProLibCtl.TListGridCell gridCell, short button)
        {
            this.gridCell = gridCell;
            this.button = button;
        }
    }

    /// <summary>
    /// Carries an item click, with the index and mouse button the control supplied. Nothing is
    /// returned to the control.
    /// </summary>
    public class _DTList4Events_ItemClickEvent
    {
        public int itemIndex;
        public short button;
        public _DTList4Events_ItemClickEvent(int itemIndex, short button)
        {
            this.itemIndex = itemIndex;
            this.button = button;
        }
    }

    /// <summary>
    /// Carries the item and sibling indexes the control passes with ItemQueryData. Neither value is
    /// copied back, so a handler can only read them.
    /// </summary>
    public class _DTList4Events_ItemQueryDataEvent
    {
        public int itemIndex;
        public int siblingIndex;
        public _DTList4Events_ItemQueryDataEvent(int itemIndex, int siblingIndex)
        {
            this.itemIndex = itemIndex;
            this.siblingIndex = siblingIndex;
        }
    }

    /// <summary>
    /// Carries a double-click on a grid cell. It mirrors the single-click class and shares the same
    /// cell reference.
    /// </summary>
    public class _DTList4Events_GridCellDblClickEvent
    {
        public TListProLibCtl.TListGridCell gridCell;
        public short button;
        public _DTList4Events_GridCellDblClickEvent(TListProLibCtl.TListGridCell gridCell, short button)
        {
            this.gridCell = gridCell;
            this.button = button;
        }
    }

    /// <summary>
    /// Carries an item double-click. It is notification only.
    /// </summary>
    public class _DTList4Events_ItemDblClickEvent
    {
        public int itemIndex;
        public short button;
        public _DTList4Events_ItemDblClickEvent(int itemIndex, short button)
        {
            this.itemIndex = itemIndex;
            this.button = button;
        }
    }

    //===================================================================
    //  Events multicaster class for '_DTList4Events'
    //===================================================================
    [
    ClassInterface(ClassInterfaceType.None)
    ]
    public class AxTListEventMulticaster : TListProLibCtl._DTList4Events
    {
        /// <summary>
        /// This is the AxTList that receives every event. It serves both as the target of the Raise
        /// calls and as the sender handed to handlers. The same instance must stay valid for the
        /// multicaster's whole life, because no method checks it for null.
        /// </summary>
        AxTList parent;
        /// <summary>
        /// Binds the sink to one AxTList. Callbacks arriving before this field is set would have
        /// nowhere to go.
        /// </summary>
        public AxTListEventMulticaster(AxTList parent)
        {
            this.parent = parent;
        }
        /// <summary>
        /// Forwards the mouse-down data unchanged. Nothing returns to the control, because every
        /// parameter is passed by value.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
			_DTList4Events_MouseDownEvent e = new _DTList4Events_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent,e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
			_DTList4Events_MouseMoveEvent e = new _DTList4Events_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent,e);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
			_DTList4Events_MouseUpEvent e = new _DTList4Events_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent,e);
        }

        /// <summary>
        /// The Raise call runs the handlers synchronously, so the assignment after it sees their
        /// final edits. For example, if a handler sets e.keyCode to 0, the control receives 0 in
        /// its by-ref keyCode.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
			_DTList4Events_KeyDownEvent e = new _DTList4Events_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent,e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// Follows the same pattern for a single character code. Whatever keyAscii holds after the
        /// handlers run becomes the control's value.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
			_DTList4Events_KeyPressEvent e = new _DTList4Events_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent,e);
            keyAscii = e.keyAscii;
        }

        /// <summary>
        /// Forwards key-up to handlers and returns only the possibly changed keyCode.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
			_DTList4Events_KeyUpEvent e = new _DTList4Events_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent,e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// The control supplies no data for a picture click, so handlers receive an empty
        /// EventArgs.
        /// </summary>
        public virtual void PictureClick()
        {
            EventArgs e = new EventArgs();
			parent.RaiseOnPictureClick(parent, e);
        }

        public virtual void PictureDblClick()
        {
            EventArgs e = new EventArgs();
			parent.RaiseOnPictureDblClick(parent, e);
        }

        /// <summary>
        /// Plain click with no arguments. Handlers receive a new empty EventArgs each time.
        /// </summary>
        public virtual void Click()
        {
            EventArgs e = new EventArgs();
			parent.RaiseOnClickEvent(parent, e);
        }

        public virtual void DblClick()
        {
            EventArgs e = new EventArgs();
			parent.RaiseOnDblClick(parent, e);
        }

        /// <summary>
        /// Lets handlers cancel default scrolling. The writable cancelDefault is sent through the
        /// argument object and read back after the handlers finish.
        /// </summary>
        public virtual void HScroll(ref short cancelDefault, short scrollCode, int pos)
        {
			_DTList4Events_HScrollEvent e = new _DTList4Events_HScrollEvent(cancelDefault, scrollCode, pos);
			parent.RaiseOnHScroll(parent,e);
            cancelDefault = e.cancelDefault;
        }

        /// <summary>
        /// Works like HScroll for the vertical bar.
        /// </summary>
        public virtual void VScroll(ref short cancelDefault, short scrollCode, int pos)
        {
			_DTList4Events_VScrollEvent e = new _DTList4Events_VScrollEvent(cancelDefault, scrollCode, pos);
			parent.RaiseOnVScroll(parent,e);
            cancelDefault = e.cancelDefault;
        }

        /// <summary>
        /// Only editedText is by-ref here. itemIndex and cancelledBy are shown to handlers but
        /// cannot be changed for the control.
        /// </summary>
        public virtual void AfterEditing(int itemIndex, ref string editedText, short cancelledBy)
        {
			_DTList4Events_AfterEditingEvent e = new _DTList4Events_AfterEditingEvent(itemIndex, editedText, cancelledBy);
			parent.RaiseOnAfterEditing(parent,e);
            editedText = e.editedText;
        }

        /// <summary>
        /// Both keyCode and shift are by-ref, so both are read back after the handlers return.
        /// </summary>
        public virtual void EditingKeyDown(int itemIndex, ref short keyCode, ref short shift)
        {
			_DTList4Events_EditingKeyDownEvent e = new _DTList4Events_EditingKeyDownEvent(itemIndex, keyCode, shift);
			parent.RaiseOnEditingKeyDown(parent,e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        /// <summary>
        /// Returns the possibly replaced keyAscii for the item being edited.
        /// </summary>
        public virtual void EditingKeyPress(int itemIndex, ref short keyAscii)
        {
			_DTList4Events_EditingKeyPressEvent e = new _DTList4Events_EditingKeyPressEvent(itemIndex, keyAscii);
			parent.RaiseOnEditingKeyPress(parent,e);
            keyAscii = e.keyAscii;
        }

        /// <summary>
        /// Works like EditingKeyDown: keyCode and shift are both copied back.
        /// </summary>
        public virtual void EditingKeyUp(int itemIndex, ref short keyCode, ref short shift)
        {
			_DTList4Events_EditingKeyUpEvent e = new _DTList4Events_EditingKeyUpEvent(itemIndex, keyCode, shift);
			parent.RaiseOnEditingKeyUp(parent,e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        /// <summary>
        /// Collapse, Expand, the mark and plus/minus callbacks all wrap a single index and have no
        /// return path.
        /// </summary>
        public virtual void Collapse(int i)
        {
			_DTList4Events_CollapseEvent e = new _DTList4Events_CollapseEvent(i);
			parent.RaiseOnCollapse(parent,e);
        }

        public virtual void Expand(int i)
        {
			_DTList4Events_ExpandEvent e = new _DTList4Events_ExpandEvent(i);
			parent.RaiseOnExpandEvent(parent,e);
        }

        public virtual void MarkClick(int i)
        {
			_DTList4Events_MarkClickEvent e = new _DTList4Events_MarkClickEvent(i);
			parent.RaiseOnMarkClick(parent,e);
        }

        public virtual void MarkDblClick(int i)
        {
			_DTList4Events_MarkDblClickEvent e = new _DTList4Events_MarkDblClickEvent(i);
			parent.RaiseOnMarkDblClick(parent,e);
        }

        public virtual void PlusMinusClick(int i)
        {
			_DTList4Events_PlusMinusClickEvent e = new _DTList4Events_PlusMinusClickEvent(i);
			parent.RaiseOnPlusMinusClick(parent,e);
        }

        public virtual void PlusMinusDblClick(int i)
        {
			_DTList4Events_PlusMinusDblClickEvent e = new _DTList4Events_PlusMinusDblClickEvent(i);
			parent.RaiseOnPlusMinusDblClick(parent,e);
        }

        /// <summary>
        /// Three of the four parameters are by-ref. Reading them back after the Raise call lets
        /// handlers veto editing, or change the text and options the control will use.
        /// </summary>
        public virtual void RequestEditing(ref short cancel, int itemIndex, ref string textToEdit, ref short options)
        {
			_DTList4Events_RequestEditingEvent e = new _DTList4Events_RequestEditingEvent(cancel, itemIndex, textToEdit, options);
			parent.RaiseOnRequestEditing(parent,e);
            cancel = e.cancel;
            textToEdit = e.textToEdit;
            options = e.options;
        }

        /// <summary>
        /// Forwards the grid cell reference and button to handlers, with no write-back.
        /// </summary>
        public virtual void GridCellClick(TListProLibCtl.TListGridCell gridCell, short button)
        {
			_DTList4Events_GridCellClickEvent e = new _DTList4Events_GridCellClickEvent(gridCell, button);
			parent.RaiseOnGridCellClick(parent,e);
        }

        /// <summary>
        /// Forwards an item click, with no write-back.
        /// </summary>
        public virtual void ItemClick(int itemIndex, short button)
        {
			_DTList4Events_ItemClickEvent e = new _DTList4Events_ItemClickEvent(itemIndex, button);
			parent.RaiseOnItemClick(parent,e);
        }

        /// <summary>
        /// Passes both indexes to handlers. The method has no by-ref parameters, so handlers cannot
        /// return anything through it.
        /// </summary>
        public virtual void ItemQueryData(int itemIndex, int siblingIndex)
        {
			_DTList4Events_ItemQueryDataEvent e = new _DTList4Events_ItemQueryDataEvent(itemIndex, siblingIndex);
			parent.RaiseOnItemQueryData(parent,e);
        }

        /// <summary>
        /// Wraps a drop so handlers can set the effect. The data object and coordinates are
        /// read-only from the control's point of view.
        /// </summary>
        public virtual void OLEDragDrop(TListProLibCtl.TListDataObject data, ref int effect, short button, short shift, double x, double y)
        {
			_DTList4Events_OLEDragDropEvent e = new _DTList4Events_OLEDragDropEvent(data, effect, button, shift, x, y);
			parent.RaiseOnOLEDragDrop(parent,e);
            // Whatever effect the handlers leave on the argument object is what the control's
            // by-ref effect parameter receives once this method returns.
            effect = e.effect;
        }

        /// <summary>
        /// Handles drag-over the same way as the drop callback, with an extra state value. Only
        /// effect is copied back.
        /// </summary>
        public virtual void OLEDragOver(TListProLibCtl.TListDataObject data, ref int effect, short button, short shift, double x, double y, short state)
        {
			_DTList4Events_OLEDragOverEvent e = new _DTList4Events_OLEDragOverEvent(data, effect, button, shift, x, y, state);
			parent.RaiseOnOLEDragOver(parent,e);
            effect = e.effect;
        }

        /// <summary>
        /// Forwards a grid cell double-click, with no write-back.
        /// </summary>
        public virtual void GridCellDblClick(TListProLibCtl.TListGridCell gridCell, short button)
        {
			_DTList4Events_GridCellDblClickEvent e = new _DTList4Events_GridCellDblClickEvent(gridCell, button);
			parent.RaiseOnGridCellDblClick(parent,e);
        }

        /// <summary>
        /// Forwards an item double-click, with no write-back.
        /// </summary>
        public virtual void ItemDblClick(int itemIndex, short button)
        {
			_DTList4Events_ItemDblClickEvent e = new _DTList4Events_ItemDblClickEvent(itemIndex, button);
			parent.RaiseOnItemDblClick(parent,e);
        }
    }
    //Handler for _DTList4Events_AfterEditing
    public delegate void _DTList4Events_AfterEditingEventHandler(object sender, _DTList4Events_AfterEditingEvent e);

    //Handler for _DTList4Events_Collapse
    public delegate void _DTList4Events_CollapseEventHandler(object sender, _DTList4Events_CollapseEvent e);

    //Handler for _DTList4Events_EditingKeyDown
    public delegate void _DTList4Events_EditingKeyDownEventHandler(object sender, _DTList4Events_EditingKeyDownEvent e);

    //Handler for _DTList4Events_EditingKeyPress
    public delegate void _DTList4Events_EditingKeyPressEventHandler(object sender, _DTList4Events_EditingKeyPressEvent e);

    //Handler for _DTList4Events_EditingKeyUp
    public delegate void _DTList4Events_EditingKeyUpEventHandler(object sender, _DTList4Events_EditingKeyUpEvent e);

    //Handler for _DTList4Events_Expand
    public delegate void _DTList4Events_ExpandEventHandler(object sender, _DTList4Events_ExpandEvent e);

    //Handler for _DTList4Events_GridCellClick
    public delegate void _DTList4Events_GridCellClickEventHandler(object sender, _DTList4Events_GridCellClickEvent e);

    //Handler for _DTList4Events_GridCellDblClick
    public delegate void _DTList4Events_GridCellDblClickEventHandler(object sender, _DTList4Events_GridCellDblClickEvent e);

    //Handler for _DTList4Events_HScroll
    public delegate void _DTList4Events_HScrollEventHandler(object sender, _DTList4Events_HScrollEvent e);

    //Handler for _DTList4Events_ItemClick
    public delegate void _DTList4Events_ItemClickEventHandler(object sender, _DTList4Events_ItemClickEvent e);

    //Handler for _DTList4Events_ItemDblClick
    public delegate void _DTList4Events_ItemDblClickEventHandler(object sender, _DTList4Events_ItemDblClickEvent e);

    //Handler for _DTList4Events_ItemQueryData
    public delegate void _DTList4Events_ItemQueryDataEventHandler(object sender, _DTList4Events_ItemQueryDataEvent e);

    //Handler for _DTList4Events_KeyDown
    public delegate void _DTList4Events_KeyDownEventHandler(object sender, _DTList4Events_KeyDownEvent e);

    //Handler for _DTList4Events_KeyPress
    public delegate void _DTList4Events_KeyPressEventHandler(object sender, _DTList4Events_KeyPressEvent e);

    //Handler for _DTList4Events_KeyUp
    public delegate void _DTList4Events_KeyUpEventHandler(object sender, _DTList4Events_KeyUpEvent e);

    //Handler for _DTList4Events_MarkClick
    public delegate void _DTList4Events_MarkClickEventHandler(object sender, _DTList4Events_MarkClickEvent e);

    //Handler for _DTList4Events_MarkDblClick
    public delegate void _DTList4Events_MarkDblClickEventHandler(object sender, _DTList4Events_MarkDblClickEvent e);

    //Handler for _DTList4Events_MouseDown
    public delegate void _DTList4Events_MouseDownEventHandler(object sender, _DTList4Events_MouseDownEvent e);

    //Handler for _DTList4Events_MouseMove
    public delegate void _DTList4Events_MouseMoveEventHandler(object sender, _DTList4Events_MouseMoveEvent e);

    //Handler for _DTList4Events_MouseUp
    public delegate void _DTList4Events_MouseUpEventHandler(object sender, _DTList4Events_MouseUpEvent e);

    //Handler for _DTList4Events_OLEDragDrop
    public delegate void _DTList4Events_OLEDragDropEventHandler(object sender, _DTList4Events_OLEDragDropEvent e);

    //Handler for _DTList4Events_OLEDragOver
    public delegate void _DTList4Events_OLEDragOverEventHandler(object sender, _DTList4Events_OLEDragOverEvent e);

    //Handler for _DTList4Events_PlusMinusClick
    public delegate void _DTList4Events_PlusMinusClickEventHandler(object sender, _DTList4Events_PlusMinusClickEvent e);

    //Handler for _DTList4Events_PlusMinusDblClick
    public delegate void _DTList4Events_PlusMinusDblClickEventHandler(object sender, _DTList4Events_PlusMinusDblClickEvent e);

    //Handler for _DTList4Events_RequestEditing
    public delegate void _DTList4Events_RequestEditingEventHandler(object sender, _DTList4Events_RequestEditingEvent e);

    //Handler for _DTList4Events_VScroll
    public delegate void _DTList4Events_VScrollEventHandler(object sender, _DTList4Events_VScrollEvent e);
}

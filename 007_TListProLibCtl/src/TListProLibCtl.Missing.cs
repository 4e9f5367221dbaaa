namespace TListProLibCtl
{

    using System.Runtime.InteropServices;

    // The coclass interfaces of the type library: each stands for its dispinterface.
    public interface TListColDef : ITListColDef
    {
    }

    public interface TListColDefs : ITListColDefs
    {
    }

    public interface TListDataObject : ITListDataObject
    {
    }

    public interface TListGrid : ITListGrid
    {
    }

    public interface TListLevelDefs : ITListLevelDefs
    {
    }

    public interface TListValues : ITListValues
    {
    }

    public interface TListCellDef
    {
    }

    public interface TListGridCell
    {
    }

    [ComVisible(false)]
    public delegate void _DTList4Events_EditingKeyDownEventHandler(int ItemIndex, ref short KeyCode, ref short Shift);

    [ComVisible(false)]
    public delegate void _DTList4Events_EditingKeyPressEventHandler(int ItemIndex, ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DTList4Events_EditingKeyUpEventHandler(int ItemIndex, ref short KeyCode, ref short Shift);

    [ComVisible(false)]
    public delegate void _DTList4Events_CollapseEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_ExpandEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_MarkClickEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_MarkDblClickEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_PlusMinusClickEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_PlusMinusDblClickEventHandler(int I);

    [ComVisible(false)]
    public delegate void _DTList4Events_RequestEditingEventHandler(ref short Cancel, int ItemIndex, ref string TextToEdit, ref short Options);

    [ComVisible(false)]
    public delegate void _DTList4Events_GridCellClickEventHandler(TListGridCell GridCell, short Button);

    [ComVisible(false)]
    public delegate void _DTList4Events_ItemClickEventHandler(int ItemIndex, short Button);

    [ComVisible(false)]
    public delegate void _DTList4Events_ItemQueryDataEventHandler(int ItemIndex, int SiblingIndex);

    [ComVisible(false)]
    public delegate void _DTList4Events_OLEDragDropEventHandler(TListDataObject data, ref int effect, short Button, short Shift, double X, double Y);

    [ComVisible(false)]
    public delegate void _DTList4Events_OLEDragOverEventHandler(TListDataObject data, ref int effect, short Button, short Shift, double X, double Y, short State);

    [ComVisible(false)]
    public delegate void _DTList4Events_GridCellDblClickEventHandler(TListGridCell GridCell, short Button);

    [ComVisible(false)]
    public delegate void _DTList4Events_ItemDblClickEventHandler(int ItemIndex, short Button);

    public sealed partial class _DTList4Events_SinkHelper
    {

        public int m_dwCookie;

        public _DTList4Events_MouseDownEventHandler m_MouseDownDelegate;

        public _DTList4Events_MouseMoveEventHandler m_MouseMoveDelegate;

        public _DTList4Events_MouseUpEventHandler m_MouseUpDelegate;

        public _DTList4Events_KeyDownEventHandler m_KeyDownDelegate;

        public _DTList4Events_KeyPressEventHandler m_KeyPressDelegate;

        public _DTList4Events_KeyUpEventHandler m_KeyUpDelegate;

        public _DTList4Events_PictureClickEventHandler m_PictureClickDelegate;

        public _DTList4Events_PictureDblClickEventHandler m_PictureDblClickDelegate;

        public _DTList4Events_ClickEventHandler m_ClickDelegate;

        public _DTList4Events_DblClickEventHandler m_DblClickDelegate;

        public _DTList4Events_HScrollEventHandler m_HScrollDelegate;

        public _DTList4Events_VScrollEventHandler m_VScrollDelegate;

        public _DTList4Events_AfterEditingEventHandler m_AfterEditingDelegate;

        public _DTList4Events_EditingKeyDownEventHandler m_EditingKeyDownDelegate;

        public _DTList4Events_EditingKeyPressEventHandler m_EditingKeyPressDelegate;

        public _DTList4Events_EditingKeyUpEventHandler m_EditingKeyUpDelegate;

        public _DTList4Events_CollapseEventHandler m_CollapseDelegate;

        public _DTList4Events_ExpandEventHandler m_ExpandDelegate;

        public _DTList4Events_MarkClickEventHandler m_MarkClickDelegate;

        public _DTList4Events_MarkDblClickEventHandler m_MarkDblClickDelegate;

        public _DTList4Events_PlusMinusClickEventHandler m_PlusMinusClickDelegate;

        public _DTList4Events_PlusMinusDblClickEventHandler m_PlusMinusDblClickDelegate;

        public _DTList4Events_RequestEditingEventHandler m_RequestEditingDelegate;

        public _DTList4Events_GridCellClickEventHandler m_GridCellClickDelegate;

        public _DTList4Events_ItemClickEventHandler m_ItemClickDelegate;

        public _DTList4Events_ItemQueryDataEventHandler m_ItemQueryDataDelegate;

        public _DTList4Events_OLEDragDropEventHandler m_OLEDragDropDelegate;

        public _DTList4Events_OLEDragOverEventHandler m_OLEDragOverDelegate;

        public _DTList4Events_GridCellDblClickEventHandler m_GridCellDblClickDelegate;

        public _DTList4Events_ItemDblClickEventHandler m_ItemDblClickDelegate;

    }
}

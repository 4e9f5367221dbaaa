/*
 * Declares a managed view of a COM automation interface for a list/tree control, so .NET code can
 * drive the control through late-bound calls. The interface is imported by its IID and marked
 * dispatch-only (ComInterfaceType 2), so each call becomes an IDispatch::Invoke keyed by its
 * DispId; member order and C# names do not choose the target. Paired get_/set_ members that share
 * a DispId form indexed properties: the getter takes an index and returns a value, and the setter
 * takes the same index plus the new value last. Most members address items by Int32 index, some
 * take Int32 bookmarks instead, and TranslateIndex, IndexByBM and get_ItemBM move between these
 * numberings. The TreeBuffer Int32 that LoadBuffer and PasteBuffer can write through a ref
 * parameter is the same kind of value the by-value buffer methods take.
 */
namespace TListProLibCtl {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using StdType;
    
    
    [ComImport()]
    [TypeLibType(((System.Int16)(4112)))]
    [Guid("9D998141-B884-11CE-8D47-444553540000")]
    [InterfaceType(((System.Int16)(2)))]
    public partial interface _DTList4 {
        
        /// <summary>
        /// -552 is the standard OLE stock dispatch id for an about box, so this call reaches the
        /// control's stock entry rather than a custom member. It takes no arguments and returns
        /// nothing.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void AboutBox();
        
        /// <summary>
        /// -550 is the standard stock dispatch id for Refresh. It takes no arguments, unlike
        /// RefreshItems (DispId 197), which takes an optional from/to pair, and UpdateBackground
        /// (DispId 191).
        /// </summary>
        [DispId(-550)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void Refresh();
        
        /// <summary>
        /// ItemText crosses as a BSTR. Index is an optional VARIANT: when C# callers omit it, the
        /// compiler passes Type.Missing, which reaches the control as an absent argument rather
        /// than as zero. FastAddItem, FastAddItemEx, AddItem2 and AddItem2Ex are the other adding
        /// entry points; they take a Shift and Options instead of an index.
        /// </summary>
        [DispId(74)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void AddItem([MarshalAs(UnmanagedType.BStr)] [In()] string ItemText, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object Index);
        
        /// <summary>
        /// Takes a bookmark rather than an index and returns a Boolean, which dispatch carries as
        /// VARIANT_BOOL. Bookmarks are plain Int32 values with no managed type to tell them apart
        /// from indexes, so this check is the only guard in this interface against passing an
        /// unrelated Int32 to IndexByBM.
        /// </summary>
        [DispId(75)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Boolean IsValidBM(System.Int32 hTreeBookmark);
        
        /// <summary>
        /// Coordinates are Single here, while GetItemByXY takes Int16 coordinates. Callers must
        /// convert and round before mixing the two. State is an Int16 code; no constants for it are
        /// declared in this interface.
        /// </summary>
        [DispId(76)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnDragOver(System.Single X, System.Single Y, System.Int16 State);
        
        /// <summary>
        /// Same Single coordinate pair as OnDragOver, without the State code.
        /// </summary>
        [DispId(77)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnDragDrop(System.Single X, System.Single Y);
        
        /// <summary>
        /// Takes no arguments. BeforeDrag, OnDragOver, OnDragDrop and DropTarget are the
        /// drag-related members of this interface.
        /// </summary>
        [DispId(78)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void BeforeDrag();
        
        /// <summary>
        /// Takes no arguments and returns nothing, so a caller gets no count or status back from
        /// this call.
        /// </summary>
        [DispId(79)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void Clear();
        
        /// <summary>
        /// FindWhat crosses as a BSTR. nFromIndex and nToIndex bound the search, and nFlags is an
        /// Int16 option code with no constants declared here. The Int32 result has the same width
        /// as the item indexes used elsewhere. FindValue is the VARIANT-typed counterpart.
        /// </summary>
        [DispId(80)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 FindItem([MarshalAs(UnmanagedType.BStr)] [In()] string FindWhat, System.Int16 nFlags, System.Int32 nFromIndex, System.Int32 nToIndex);
        
        /// <summary>
        /// FindWhat is a VARIANT, so numbers or strings can be passed, unlike FindItem's BSTR. The
        /// trailing ValueName is optional and, when omitted from C#, is sent as Type.Missing. The
        /// flag and range arguments have the same types as in FindItem.
        /// </summary>
        [DispId(81)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 FindValue([MarshalAs(UnmanagedType.Struct)] [In()] object FindWhat, System.Int16 nFlags, System.Int32 nFromIndex, System.Int32 nToIndex, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object ValueName);
        
        /// <summary>
        /// nX and nY are Int16, so coordinates must fit in −32768..32767 before the call. For
        /// example, a Single X of 40000 cannot be passed without overflow. nType is an Int16
        /// selector.
        /// </summary>
        [DispId(82)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 GetItemByXY(System.Int16 nX, System.Int16 nY, System.Int16 nType);
        
        /// <summary>
        /// pRect is a single Int16 passed by reference, so whatever the control writes back lands
        /// in that one caller variable. The Int16 return value is separate from it. nOpts is an
        /// Int16 option code.
        /// </summary>
        [DispId(83)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 GetItemRect(System.Int32 Index, System.Int16 nOpts, ref System.Int16 pRect);
        
        /// <summary>
        /// Maps a bookmark back to an Int32 index. get_ItemBM (DispId 108) goes the other way, and
        /// IsValidBM can be used to test the bookmark first.
        /// </summary>
        [DispId(84)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 IndexByBM(System.Int32 hTreeBookmark);
        
        /// <summary>
        /// Takes an Int32 index and returns nothing, so nothing in the signature reports a bad
        /// index.
        /// </summary>
        [DispId(85)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void RemoveItem(System.Int32 Index);
        
        /// <summary>
        /// The two Int16 codes name the source and target numbering schemes, and nFromIndex is read
        /// in the source scheme. No constants for the codes are declared in this interface.
        /// </summary>
        [DispId(86)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 TranslateIndex(System.Int16 nFromIndexMethod, System.Int16 nToIndexMethod, System.Int32 nFromIndex);
        
        /// <summary>
        /// Takes no arguments and returns an Int32.
        /// </summary>
        [DispId(87)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int32 DropTarget();
        
        /// <summary>
        /// Returns an Int16 rather than the Int32 used for indexes elsewhere, so the result is not
        /// directly an item index of full width. AddItem2 (DispId 219) has the identical signature
        /// under a different DispId.
        /// </summary>
        [DispId(88)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 FastAddItem(System.Int16 Shift, [MarshalAs(UnmanagedType.BStr)] [In()] string Text, System.Int32 Options);
        
        /// <summary>
        /// Extends FastAddItem with a font name (BSTR), an Int16 FontSize and Int32 Back/ForeColor
        /// values. get_ItemFontSize returns a Single, so a size read back can carry a fraction this
        /// call cannot pass. AddItem2Ex (DispId 220) has the identical signature.
        /// </summary>
        [DispId(89)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 FastAddItemEx(System.Int16 Shift, [MarshalAs(UnmanagedType.BStr)] [In()] string Text, System.Int32 Options, [MarshalAs(UnmanagedType.BStr)] [In()] string FontName, System.Int16 FontSize, System.Int32 BackColor, System.Int32 ForeColor);
        
        /// <summary>
        /// Getter of an indexed property: Int32 index in, Int16 out. It shares DispId 91 with
        /// set_Clipboard; dispatch tells the two apart by the get/put invoke kind, not by name.
        /// </summary>
        [DispId(91)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_Clipboard(System.Int32 Index);
        
        /// <summary>
        /// Setter of the same DispId 91. The index comes first and the new value p1 last; dispatch
        /// sends p1 as the property-put argument.
        /// </summary>
        [DispId(91)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Clipboard(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Here the index is Int16 and the value is Int32, the reverse of most indexed properties
        /// in this interface. An index above 32767 cannot be passed.
        /// </summary>
        [DispId(92)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_CoerceIndex(System.Int16 Index);
        
        /// <summary>
        /// Setter paired with get_CoerceIndex. It keeps the same Int16-index, Int32-value layout.
        /// </summary>
        [DispId(92)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_CoerceIndex(System.Int16 Index, System.Int32 p1);
        
        /// <summary>
        /// Int32 index in and Int32 out. CopyItem, CopyItemSub and CopyOne (DispIds 93–95) share
        /// this shape.
        /// </summary>
        [DispId(93)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_CopyItem(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 93, with the Int32 value passed last.
        /// </summary>
        [DispId(93)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_CopyItem(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Same Int32-to-Int32 shape as CopyItem, under DispId 94.
        /// </summary>
        [DispId(94)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_CopyItemSub(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 94.
        /// </summary>
        [DispId(94)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_CopyItemSub(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Same shape again, under DispId 95.
        /// </summary>
        [DispId(95)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_CopyOne(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 95.
        /// </summary>
        [DispId(95)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_CopyOne(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Boolean per item, carried as VARIANT_BOOL over dispatch. ExpandEx (DispId 97) has the
        /// same shape under a separate id.
        /// </summary>
        [DispId(96)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_Expand(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 96, taking a Boolean value.
        /// </summary>
        [DispId(96)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Expand(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Same Boolean shape as Expand, but a separate DispId, so reading one does not go through
        /// the other's accessor.
        /// </summary>
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ExpandEx(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 97.
        /// </summary>
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ExpandEx(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Boolean per item, under DispId 98.
        /// </summary>
        [DispId(98)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_HasSubItems(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 98.
        /// </summary>
        [DispId(98)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_HasSubItems(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// StdPicture crosses as a COM interface pointer. The getter hands back a runtime wrapper
        /// around the control's object, not a managed copy. Image, InvImage, ItemPicValue,
        /// MarkPicture and TitlePicture (DispIds 99–103) all follow this pattern.
        /// </summary>
        [DispId(99)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_Image(System.Int32 Index);
        
        /// <summary>
        /// Passing C# null sends a null interface pointer. The control decides what that means.
        /// </summary>
        [DispId(99)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Image(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// Same StdPicture-by-interface getter pattern as Image, under DispId 100.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_InvImage(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 100.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_InvImage(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// StdPicture getter under DispId 101.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_ItemPicValue(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 101.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemPicValue(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// StdPicture getter under DispId 102.
        /// </summary>
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_MarkPicture(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 102.
        /// </summary>
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_MarkPicture(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// StdPicture getter under DispId 103. PictureList (DispId 203) is the only picture
        /// property indexed by Int16 instead of Int32.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_TitlePicture(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 103.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_TitlePicture(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// Int16 value per Int32 index.
        /// </summary>
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_Indent(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 104.
        /// </summary>
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Indent(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int32 value per index. InsertItem (DispId 106) is the string-typed property with a
        /// similar name.
        /// </summary>
        [DispId(105)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_Insert(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 105.
        /// </summary>
        [DispId(105)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Insert(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// BSTR value per index.
        /// </summary>
        [DispId(106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_InsertItem(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 106; the string crosses as a BSTR.
        /// </summary>
        [DispId(106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_InsertItem(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Boolean per index.
        /// </summary>
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_IsItemVisible(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 107.
        /// </summary>
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_IsItemVisible(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Yields the Int32 bookmark for an index; IndexByBM reverses it. Bookmarks and indexes
        /// share the Int32 type, so nothing stops them being swapped by mistake.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemBM(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 108.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemBM(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Colors are plain Int32 values here and in FastAddItemEx, with no managed color type
        /// involved.
        /// </summary>
        [DispId(109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemBackColor(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 109.
        /// </summary>
        [DispId(109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemBackColor(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Typed Int16, not string, despite the member name.
        /// </summary>
        [DispId(110)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemEditText(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 110, taking an Int16.
        /// </summary>
        [DispId(110)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemEditText(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Bold, Italic, Strike and Under (DispIds 111, 112, 115, 116) are independent Boolean
        /// properties, each read and written by its own DispId.
        /// </summary>
        [DispId(111)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemFontBold(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 111.
        /// </summary>
        [DispId(111)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontBold(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Boolean getter under DispId 112.
        /// </summary>
        [DispId(112)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemFontItalic(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 112.
        /// </summary>
        [DispId(112)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontItalic(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Font name crosses as a BSTR.
        /// </summary>
        [DispId(113)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ItemFontName(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 113.
        /// </summary>
        [DispId(113)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontName(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Single here, while FastAddItemEx and AddItem2Ex take an Int16 FontSize.
        /// </summary>
        [DispId(114)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Single get_ItemFontSize(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 114, taking a Single.
        /// </summary>
        [DispId(114)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontSize(System.Int32 Index, System.Single p1);
        
        /// <summary>
        /// Boolean getter under DispId 115.
        /// </summary>
        [DispId(115)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemFontStrike(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 115.
        /// </summary>
        [DispId(115)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontStrike(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Boolean getter under DispId 116.
        /// </summary>
        [DispId(116)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemFontUnder(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 116.
        /// </summary>
        [DispId(116)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemFontUnder(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Int32 color, the same width as ItemBackColor.
        /// </summary>
        [DispId(117)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemForeColor(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 117.
        /// </summary>
        [DispId(117)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemForeColor(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// ItemIntValue, ItemLngValue, ItemSngValue and ItemStrValue are separate DispIds typed
        /// Int16, Int32, Single and BSTR. Each is read and written only through its own pair.
        /// </summary>
        [DispId(118)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemIntValue(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 118.
        /// </summary>
        [DispId(118)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemIntValue(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int32-typed value slot.
        /// </summary>
        [DispId(119)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemLngValue(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 119.
        /// </summary>
        [DispId(119)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemLngValue(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Int32 per index. MarkTag (DispId 131) and MarkedItemsAlwaysHidden (DispId 201) are the
        /// other members named for marks.
        /// </summary>
        [DispId(120)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemMark(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 120.
        /// </summary>
        [DispId(120)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemMark(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Int16 value per index.
        /// </summary>
        [DispId(121)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemMultiLine(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 121.
        /// </summary>
        [DispId(121)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemMultiLine(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Returns a bookmark-typed Int32. ItemParent (DispId 185) is the separate property with a
        /// similar name.
        /// </summary>
        [DispId(122)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemParentBM(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 122.
        /// </summary>
        [DispId(122)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemParentBM(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Single-typed value slot.
        /// </summary>
        [DispId(123)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Single get_ItemSngValue(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 123.
        /// </summary>
        [DispId(123)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemSngValue(System.Int32 Index, System.Single p1);
        
        /// <summary>
        /// Int16 per index.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemSorted(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 124.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemSorted(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// BSTR-typed value slot.
        /// </summary>
        [DispId(125)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ItemStrValue(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 125.
        /// </summary>
        [DispId(125)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemStrValue(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Int16 per index; no constants for it are declared here.
        /// </summary>
        [DispId(126)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemType(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 126.
        /// </summary>
        [DispId(126)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemType(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Text per index as BSTR.
        /// </summary>
        [DispId(127)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_List(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 127.
        /// </summary>
        [DispId(127)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_List(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Unlike a plain count, this count is itself indexed by an Int32 argument.
        /// </summary>
        [DispId(128)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ListCountEx(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 128.
        /// </summary>
        [DispId(128)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ListCountEx(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// LoadAndAdd and LoadAndInsert (DispIds 129–130) are indexed Int16 properties, not
        /// methods, so their work runs through get/put invocations.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_LoadAndAdd(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 129.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_LoadAndAdd(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int16 getter under DispId 130.
        /// </summary>
        [DispId(130)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_LoadAndInsert(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 130.
        /// </summary>
        [DispId(130)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_LoadAndInsert(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// BSTR per index.
        /// </summary>
        [DispId(131)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MarkTag(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 131.
        /// </summary>
        [DispId(131)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_MarkTag(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Save, SaveOne and SaveSub (DispIds 132–134) are indexed Int16 properties with the same
        /// shape as the Load ones above.
        /// </summary>
        [DispId(132)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_Save(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 132.
        /// </summary>
        [DispId(132)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Save(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int16 getter under DispId 133.
        /// </summary>
        [DispId(133)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_SaveOne(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 133.
        /// </summary>
        [DispId(133)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_SaveOne(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int16 getter under DispId 134.
        /// </summary>
        [DispId(134)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_SaveSub(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 134.
        /// </summary>
        [DispId(134)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_SaveSub(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Int32 value per Int32 index.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_SelItemIndex(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 135.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_SelItemIndex(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// SelectEx and Selected (DispIds 136–137) are separate Boolean properties with separate
        /// DispIds.
        /// </summary>
        [DispId(136)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_SelectEx(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 136.
        /// </summary>
        [DispId(136)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_SelectEx(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Boolean getter under DispId 137.
        /// </summary>
        [DispId(137)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_Selected(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 137.
        /// </summary>
        [DispId(137)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Selected(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Int16 per index, the same type as the Shift argument of the add methods.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_Shift(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 138.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_Shift(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Title text, picture, visibility and width each have their own DispId (139–141 and 103).
        /// </summary>
        [DispId(139)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TitleText(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 139.
        /// </summary>
        [DispId(139)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_TitleText(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Boolean per index.
        /// </summary>
        [DispId(140)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_TitleVisible(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 140.
        /// </summary>
        [DispId(140)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_TitleVisible(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Width is a Single, so it may be fractional.
        /// </summary>
        [DispId(141)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Single get_TitleWidth(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 141.
        /// </summary>
        [DispId(141)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_TitleWidth(System.Int32 Index, System.Single p1);
        
        /// <summary>
        /// Path string per index, carried as a BSTR.
        /// </summary>
        [DispId(142)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FullPath(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 142.
        /// </summary>
        [DispId(142)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_FullPath(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// Indexed by an Int16 FileIndex. SaveBuffer and LoadBuffer take the same width as nFile.
        /// </summary>
        [DispId(143)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_File(System.Int16 FileIndex);
        
        /// <summary>
        /// Setter for DispId 143; both the index and the value are Int16.
        /// </summary>
        [DispId(143)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_File(System.Int16 FileIndex, System.Int16 p1);
        
        /// <summary>
        /// Int16 per Int32 index.
        /// </summary>
        [DispId(144)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int16 get_ItemPMPicType(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 144.
        /// </summary>
        [DispId(144)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemPMPicType(System.Int32 Index, System.Int16 p1);
        
        /// <summary>
        /// Takes the buffer value by value and returns nothing, so the caller's variable still
        /// holds the old Int32 afterwards.
        /// </summary>
        [DispId(146)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void FreeBuffer(System.Int32 TreeBuffer);
        
        /// <summary>
        /// Returns an Int16 rather than a Boolean, unlike IsValidBM.
        /// </summary>
        [DispId(147)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 IsValidBuffer(System.Int32 TreeBuffer);
        
        /// <summary>
        /// Takes the buffer by value and a file number of the same Int16 width as get_File's index.
        /// </summary>
        [DispId(148)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 SaveBuffer(System.Int32 TreeBuffer, System.Int16 nFile);
        
        /// <summary>
        /// TreeBuffer is by reference, so the call can overwrite the caller's variable; the Int16
        /// result is a separate value.
        /// </summary>
        [DispId(149)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 LoadBuffer(ref System.Int32 TreeBuffer, System.Int16 nFile);
        
        /// <summary>
        /// Buffer passed by value, Int16 result.
        /// </summary>
        [DispId(150)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 CopyBuffer(System.Int32 TreeBuffer);
        
        /// <summary>
        /// By-reference buffer like LoadBuffer, so the caller's variable may change.
        /// </summary>
        [DispId(151)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 PasteBuffer(ref System.Int32 TreeBuffer);
        
        /// <summary>
        /// Takes no arguments and returns Int16.
        /// </summary>
        [DispId(152)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 IsClipboardFormatAvailable();
        
        /// <summary>
        /// No arguments, Int16 result; WebGoForward mirrors it.
        /// </summary>
        [DispId(164)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 WebGoBack();
        
        /// <summary>
        /// No arguments, Int16 result.
        /// </summary>
        [DispId(165)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 WebGoForward();
        
        /// <summary>
        /// The URL crosses as a BSTR. Frame name and flags are optional VARIANTs sent as
        /// Type.Missing when omitted from C#.
        /// </summary>
        [DispId(166)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 WebNavigate([MarshalAs(UnmanagedType.BStr)] [In()] string lpszURL, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object varFrameName, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object varFlags);
        
        /// <summary>
        /// File name as BSTR, Int16 result; LoadData has the same shape.
        /// </summary>
        [DispId(167)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 SaveData([MarshalAs(UnmanagedType.BStr)] [In()] string lpszFileName);
        
        /// <summary>
        /// File name as BSTR, Int16 result.
        /// </summary>
        [DispId(168)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 LoadData([MarshalAs(UnmanagedType.BStr)] [In()] string lpszFileName);
        
        /// <summary>
        /// The code string crosses as a BSTR. vParam is an optional VARIANT.
        /// </summary>
        [DispId(169)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 CheckRuntimeLicense([MarshalAs(UnmanagedType.BStr)] [In()] string lpszCode, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object vParam);
        
        /// <summary>
        /// Returns a TListGrid interface pointer wrapped by the runtime.
        /// </summary>
        [DispId(172)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        TListGrid get_ItemGrid(System.Int32 Index);
        
        /// <summary>
        /// Setter passes the TListGrid as an interface pointer; a C# null sends a null pointer.
        /// </summary>
        [DispId(172)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemGrid(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] TListGrid p1);
        
        /// <summary>
        /// Returned as an IDispatch, so the managed result is a late-bound object. ValueName is
        /// optional here and sent as Type.Missing when omitted.
        /// </summary>
        [DispId(173)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get_ItemValues(System.Int32 Index, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object ValueName);
        
        /// <summary>
        /// In the setter ValueName is not optional, and the IDispatch value p2 comes last as the
        /// property-put argument.
        /// </summary>
        [DispId(173)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemValues(System.Int32 Index, [MarshalAs(UnmanagedType.Struct)] [In()] object ValueName, [MarshalAs(UnmanagedType.IDispatch)] [In()] object p2);
        
        /// <summary>
        /// Int32 per index. ItemParentBM (DispId 122) is the bookmark-typed property with a similar
        /// name.
        /// </summary>
        [DispId(185)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemParent(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 185.
        /// </summary>
        [DispId(185)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemParent(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Int32 per index.
        /// </summary>
        [DispId(186)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemVirtualCount(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 186.
        /// </summary>
        [DispId(186)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemVirtualCount(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Boolean per index.
        /// </summary>
        [DispId(187)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemVirtualParent(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 187.
        /// </summary>
        [DispId(187)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemVirtualParent(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// Boolean per index.
        /// </summary>
        [DispId(188)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemAlwaysHidden(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 188.
        /// </summary>
        [DispId(188)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemAlwaysHidden(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// varTarget is a required VARIANT, and the result comes back as a VARIANT, so callers must
        /// inspect the returned object's runtime type.
        /// </summary>
        [DispId(190)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Struct)]
        object HitTest(System.Single X, System.Single Y, [MarshalAs(UnmanagedType.Struct)] [In()] object varTarget);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [DispId(191)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void UpdateBackground();
        
        /// <summary>
        /// BSTR per index.
        /// </summary>
        [DispId(192)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ItemURL(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 192.
        /// </summary>
        [DispId(192)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemURL(System.Int32 Index, [MarshalAs(UnmanagedType.BStr)] [In()] string p1);
        
        /// <summary>
        /// A Boolean under its own DispId, separate from the ItemGrid object property (DispId 172).
        /// </summary>
        [DispId(194)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemHasGrid(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 194.
        /// </summary>
        [DispId(194)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemHasGrid(System.Int32 Index, System.Boolean p1);
        
        /// <summary>
        /// DispId 177 appears after 194 in source order. This does no harm because dispatch binds
        /// by id, not by member order.
        /// </summary>
        [DispId(177)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        TListCellDef get_ItemCell(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 177, passing a TListCellDef interface pointer.
        /// </summary>
        [DispId(177)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemCell(System.Int32 Index, [MarshalAs(UnmanagedType.Interface)] [In()] TListCellDef p1);
        
        /// <summary>
        /// A VARIANT per index, so any automation-compatible value can be stored and read back as
        /// object.
        /// </summary>
        [DispId(196)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ItemTag(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 196, taking a VARIANT.
        /// </summary>
        [DispId(196)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemTag(System.Int32 Index, [MarshalAs(UnmanagedType.Struct)] [In()] object p1);
        
        /// <summary>
        /// Both bounds are optional VARIANTs, so callers can omit either one; omitted arguments go
        /// as Type.Missing.
        /// </summary>
        [DispId(197)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void RefreshItems([MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object varFrom, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object varTo);
        
        /// <summary>
        /// Int32 value per Int32 index.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_MarkedItemsAlwaysHidden(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 201.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_MarkedItemsAlwaysHidden(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Indexed by Int16, unlike the per-item picture properties, which take Int32.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_PictureList(System.Int16 Index);
        
        /// <summary>
        /// Setter for DispId 203.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_PictureList(System.Int16 Index, [MarshalAs(UnmanagedType.Interface)] [In()] StdPicture p1);
        
        /// <summary>
        /// The getter takes a required VARIANT ValueName alongside the index.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Boolean get_ItemHasValue(System.Int32 Index, [MarshalAs(UnmanagedType.Struct)] [In()] object ValueName);
        
        /// <summary>
        /// Setter for DispId 205; the Boolean p2 comes after both keys.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemHasValue(System.Int32 Index, [MarshalAs(UnmanagedType.Struct)] [In()] object ValueName, System.Boolean p2);
        
        /// <summary>
        /// Keyed by two arguments, an item index and an Int16 SortOrder; the value is a VARIANT.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ItemSortingKey(System.Int32 Index, System.Int16 SortOrder);
        
        /// <summary>
        /// Setter for DispId 206; the VARIANT p2 comes last.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemSortingKey(System.Int32 Index, System.Int16 SortOrder, [MarshalAs(UnmanagedType.Struct)] [In()] object p2);
        
        /// <summary>
        /// Int32 per index. ItemNextSibling (DispId 208) has the same shape.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemPrevSibling(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 207.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemPrevSibling(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Int32 getter under DispId 208.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Int32 get_ItemNextSibling(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 208.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemNextSibling(System.Int32 Index, System.Int32 p1);
        
        /// <summary>
        /// Single per index.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        System.Single get_ItemHeight(System.Int32 Index);
        
        /// <summary>
        /// Setter for DispId 209.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [PreserveSig()]
        void set_ItemHeight(System.Int32 Index, System.Single p1);
        
        /// <summary>
        /// Same parameter list and Int16 result as FastAddItem, but DispId 219. The two are
        /// distinct dispatch members even though they look alike.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 AddItem2(System.Int16 Shift, [MarshalAs(UnmanagedType.BStr)] [In()] string Text, System.Int32 Options);
        
        /// <summary>
        /// Same parameter list as FastAddItemEx under DispId 220. This is the last member; any
        /// member added later needs its own DispId, since dispatch resolves calls by that number.
        /// </summary>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        System.Int16 AddItem2Ex(System.Int16 Shift, [MarshalAs(UnmanagedType.BStr)] [In()] string Text, System.Int32 Options, [MarshalAs(UnmanagedType.BStr)] [In()] string FontName, System.Int16 FontSize, System.Int32 BackColor, System.Int32 ForeColor);
    }
}

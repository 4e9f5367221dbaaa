/*
 * Declares the managed side of a COM control library: six creatable coclass wrappers, the six
 * dispatch interfaces they implement, and integer enums for the control's settings. Creating one
 * of the *Class types with new makes the runtime create the COM object whose CLSID is in its Guid
 * attribute. Every extern method forwards to that object, so no managed body runs. Calls through
 * the I-prefixed interfaces go to IDispatch::Invoke with the member's DispId, so the DispId, not
 * the method name or its order, picks the member on the COM side. The three collection wrappers
 * answer DISPID_NEWENUM and are adapted so foreach can walk them, while the enums hold no logic
 * and only their numeric values reach the control.
 */
namespace TListProLibCtl {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the CLSID used for COM creation. ClassInterfaceType.None gives the type no class
    /// interface of its own, so its members reach COM only through the interfaces it lists. Only
    /// MoveTo is declared on the class itself.
    /// </summary>
    [Guid("48ABDAA1-B824-11D0-8F72-00403332E47E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListColDefClass : ITListColDef, TListColDef {
        
        /// <summary>
        /// Carries DispId 6, the same id as ITListColDef.MoveTo. lNewPos goes across as a 32-bit
        /// integer and nothing is returned.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void MoveTo(int lNewPos);
    }
    
    [Guid("48ABDAA3-B824-11D0-8F72-00403332E47E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListColDefsClass : ITListColDefs, TListColDefs, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, so the control returns an IEnumVARIANT.
        /// EnumeratorToEnumVariantMarshaler wraps it as an IEnumerator, which lets foreach walk
        /// this object, and each item arrives as an object unwrapped from its VARIANT. The
        /// MarshalType string is joined at compile time into one assembly-qualified name, so the
        /// break inside the token has no effect.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Wraps a data object created under its own CLSID. Both members take the format as a VARIANT,
    /// so the caller chooses the type of the format value.
    /// </summary>
    [Guid("5A23CF81-4B9D-11D1-ABB4-00403333B3B0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListDataObjectClass : ITListDataObject, TListDataObject {
        
        /// <summary>
        /// Format is marshalled as a VARIANT, so a string, a number or null (sent as VT_EMPTY) all
        /// pass the marshaller. The result comes back as a VARIANT unwrapped to object, giving a
        /// boxed number, a string, an array, or null for VT_EMPTY, and the caller must cast it.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern object GetData([MarshalAs(UnmanagedType.Struct)] object Format);
        
        /// <summary>
        /// Takes the same VARIANT format as GetData but returns only a bool converted from the
        /// control's reply, so it moves no data.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool GetFormat([MarshalAs(UnmanagedType.Struct)] object Format);
    }
    
    /// <summary>
    /// Grid wrapper whose members carry the same DispIds as ITListGrid: 22 through 33, with 25 to
    /// 27 and 29 absent. Each get_/set_ pair shares one DispId because the two are the read and
    /// write halves of one indexed property. C# has no named parameterized properties, so both
    /// halves appear as methods.
    /// </summary>
    [Guid("62DED24B-B80D-11D0-8F72-00403332E47E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListGridClass : ITListGrid, TListGrid {
        
        /// <summary>
        /// Reads indexed property DispId 22, using RowIndex and ColIndex as its two indexes. Both
        /// are plain ints, so a missing index cannot be expressed here.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool get_HasCell(int RowIndex, int ColIndex);
        
        /// <summary>
        /// Write half of DispId 22: the indexes come first and the new value p2 comes last. Giving
        /// the getter and setter different ids would split one property into two unrelated members.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void set_HasCell(int RowIndex, int ColIndex, bool p2);
        
        /// <summary>
        /// strData is marshalled as a BSTR and varIndex as an optional VARIANT. Passing
        /// Type.Missing, or omitting it where the compiler allows, sends VT_ERROR with
        /// DISP_E_PARAMNOTFOUND, so the control sees no argument. Passing null instead sends
        /// VT_EMPTY, which is a present but empty argument.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AddRow([MarshalAs(UnmanagedType.BStr)] string strData, [MarshalAs(UnmanagedType.Struct), Optional()] object varIndex);
        
        /// <summary>
        /// Index is a plain int rather than a VARIANT, so unlike AddRow's varIndex only a numeric
        /// position can be passed and it cannot be left out.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveRow(int Index);
        
        /// <summary>
        /// This method and RowToItemIndex each take one int and return one int, through DispIds 28
        /// and 33.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ItemIndexToRow(int ItemIndex);
        
        /// <summary>
        /// The optional SortOrder index is a VARIANT, and the key comes back as a VARIANT unwrapped
        /// to object. Leaving SortOrder out sends the same missing-argument marker described for
        /// AddRow. The order of the MethodImpl and return attributes has no effect.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_SortingKey([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder);
        
        /// <summary>
        /// The value p1 follows the optional SortOrder, so a positional call must still fill
        /// SortOrder, with Type.Missing if no index is meant.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void set_SortingKey([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder, [MarshalAs(UnmanagedType.Struct)] object p1);
        
        /// <summary>
        /// Returns a 16-bit short, and widening it to int loses nothing. Values written through
        /// set_SortingMethod must fit -32768 to 32767, because an unchecked cast from int keeps
        /// only the low 16 bits; for example, 65537 becomes 1.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short get_SortingMethod([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder);
        
        /// <summary>
        /// Shares DispId 31 with the getter, with SortOrder as the optional index and p1 as the
        /// short value, so the placeholder rule from set_SortingKey holds here too.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void set_SortingMethod([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder, short p1);
        
        /// <summary>
        /// Row height travels as a single-precision float indexed by an int row. A double must be
        /// narrowed with a cast before set_RowHeight and may lose precision.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern float get_RowHeight(int lRowIndex);
        
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void set_RowHeight(int lRowIndex, float p1);
        
        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int RowToItemIndex(int Row);
    }
    
    /// <summary>
    /// Collection wrapper with its own CLSID. Like TListColDefsClass it declares only the
    /// DISPID_NEWENUM enumerator, so it is walked with foreach and its items arrive as object.
    /// </summary>
    [Guid("49ABDAA3-B824-11D0-8F72-00403332E47E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListLevelDefsClass : ITListLevelDefs, TListLevelDefs, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Uses the same enumerator pattern, and items come back as object that must be cast to the
    /// type the control returned.
    /// </summary>
    [Guid("62DED249-B80D-11D0-8F72-00403332E47E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class TListValuesClass : ITListValues, TListValues, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Dispatch-only interface: InterfaceIsIDispatch sends every call through IDispatch::Invoke by
    /// DispId. FHidden keeps the interface out of type-library browsers.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("48ABDAA0-B824-11D0-8F72-00403332E47E")]
    [ComImport()]
    public interface ITListColDef {
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MoveTo(int lNewPos);
    }
    
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("48ABDAA2-B824-11D0-8F72-00403332E47E")]
    [ComImport()]
    public interface ITListColDefs : System.Collections.IEnumerable {
        
        /// <summary>
        /// The new modifier hides IEnumerable.GetEnumerator, so this declaration can carry DispId
        /// -4 and the marshaller. One implementation on the class satisfies both.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("5A23CF7F-4B9D-11D1-ABB4-00403333B3B0")]
    [ComImport()]
    public interface ITListDataObject {
        
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object GetData([MarshalAs(UnmanagedType.Struct)] object Format);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool GetFormat([MarshalAs(UnmanagedType.Struct)] object Format);
    }
    
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("62DED24A-B80D-11D0-8F72-00403332E47E")]
    [ComImport()]
    public interface ITListGrid {
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_HasCell(int RowIndex, int ColIndex);
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_HasCell(int RowIndex, int ColIndex, bool p2);
        
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddRow([MarshalAs(UnmanagedType.BStr)] string strData, [MarshalAs(UnmanagedType.Struct), Optional()] object varIndex);
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveRow(int Index);
        
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ItemIndexToRow(int ItemIndex);
        
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_SortingKey([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder);
        
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_SortingKey([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder, [MarshalAs(UnmanagedType.Struct)] object p1);
        
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short get_SortingMethod([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder);
        
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_SortingMethod([MarshalAs(UnmanagedType.Struct), Optional()] object SortOrder, short p1);
        
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float get_RowHeight(int lRowIndex);
        
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_RowHeight(int lRowIndex, float p1);
        
        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int RowToItemIndex(int Row);
    }
    
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("49ABDAA2-B824-11D0-8F72-00403332E47E")]
    [ComImport()]
    public interface ITListLevelDefs : System.Collections.IEnumerable {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("62DED248-B80D-11D0-8F72-00403332E47E")]
    [ComImport()]
    public interface ITListValues : System.Collections.IEnumerable {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Each enum here has an int underlying type and explicit values, so
    /// default(ECurrentIndexMethod) and any unset field give TLSYS_ENUM, the member at 0. A cast
    /// from an int outside 0 to 2 still compiles and yields an unnamed value, because C# does not
    /// check it.
    /// </summary>
    public enum ECurrentIndexMethod {
        
        TLSYS_ENUM = 0,
        
        TLSYS_VIS = 1,
        
        TLSYS_LEVEL = 2,
    }
    
    public enum EAutoExpand {
        
        TLAUTOEX_NONE = 0,
        
        TLAUTOEX_PMDBL = 1,
        
        TLAUTOEX_PM = 2,
        
        TLAUTOEX_DBL = 3,
    }
    
    /// <summary>
    /// Values 1 to 9 follow a fixed grid: value = 1 + 3 × horizontal + vertical, with left, center
    /// and right as 0, 1, 2 and top, center and bottom as 0, 1, 2. For example, RIGHT_CENTER is 1 +
    /// 6 + 1 = 8. STRETCH and COUPLED follow at 10 and 11, and NOT_VISIBLE sits at 0.
    /// </summary>
    public enum EPicAlignment {
        
        TLPICTUREALIGNMENT_NOT_VISIBLE = 0,
        
        TLPICTUREALIGNMENT_LEFT_TOP = 1,
        
        TLPICTUREALIGNMENT_LEFT_CENTER = 2,
        
        TLPICTUREALIGNMENT_LEFT_BOTTOM = 3,
        
        TLPICTUREALIGNMENT_CENTER_TOP = 4,
        
        TLPICTUREALIGNMENT_CENTER_CENTER = 5,
        
        TLPICTUREALIGNMENT_CENTER_BOTTOM = 6,
        
        TLPICTUREALIGNMENT_RIGHT_TOP = 7,
        
        TLPICTUREALIGNMENT_RIGHT_CENTER = 8,
        
        TLPICTUREALIGNMENT_RIGHT_BOTTOM = 9,
        
        TLPICTUREALIGNMENT_STRETCH = 10,
        
        TLPICTUREALIGNMENT_COUPLED = 11,
    }
    
    /// <summary>
    /// Uses the same 0 to 9 layout as EPicAlignment, so casting a value between the two keeps the
    /// same named position. EPicAlignment's 10 and 11 have no counterpart here.
    /// </summary>
    public enum ETextAlignment {
        
        TLTEXTALIGNMENT_NOT_VISIBLE = 0,
        
        TLTEXTALIGNMENT_LEFT_TOP = 1,
        
        TLTEXTALIGNMENT_LEFT_CENTER = 2,
        
        TLTEXTALIGNMENT_LEFT_BOTTOM = 3,
        
        TLTEXTALIGNMENT_CENTER_TOP = 4,
        
        TLTEXTALIGNMENT_CENTER_CENTER = 5,
        
        TLTEXTALIGNMENT_CENTER_BOTTOM = 6,
        
        TLTEXTALIGNMENT_RIGHT_TOP = 7,
        
        TLTEXTALIGNMENT_RIGHT_CENTER = 8,
        
        TLTEXTALIGNMENT_RIGHT_BOTTOM = 9,
    }
    
    /// <summary>
    /// Five members from 0 to 4, with TLPICTYPE_SOLVED as the default value.
    /// </summary>
    public enum EPictureType {
        
        TLPICTYPE_SOLVED = 0,
        
        TLPICTYPE_ROOT = 1,
        
        TLPICTYPE_OPEN = 2,
        
        TLPICTYPE_CLOSED = 3,
        
        TLPICTYPE_LEAF = 4,
    }
    
    public enum EAlignment {
        
        TLALIGNMENT_PICTURE_LEFT_OF_TEXT = 0,
        
        TLALIGNMENT_PICTURE_RIGHT_OF_TEXT = 1,
        
        TLALIGNMENT_PICTURE_ABOVE_TEXT = 2,
        
        TLALIGNMENT_PICTURE_BELOW_TEXT = 3,
    }
    
    public enum EAppearance {
        
        TLAPPEARANCE_FLAT = 0,
        
        TLAPPEARANCE_3D = 1,
    }
    
    /// <summary>
    /// Unlike EPicAlignment, this grid starts at 0 with no offset: value = 3 × horizontal +
    /// vertical, so RIGHT_MIDDLE is 6 + 1 = 7. NOT_VISIBLE is 11 rather than 0, and a LEFT_TOP cast
    /// from EPicAlignment (1) lands on LEFT_MIDDLE here.
    /// </summary>
    public enum EBackPicAlignment {
        
        TLBACKPICTUREALIGNMENT_LEFT_TOP = 0,
        
        TLBACKPICTUREALIGNMENT_LEFT_MIDDLE = 1,
        
        TLBACKPICTUREALIGNMENT_LEFT_BOTTOM = 2,
        
        TLBACKPICTUREALIGNMENT_CENTER_TOP = 3,
        
        TLBACKPICTUREALIGNMENT_CENTER_MIDDLE = 4,
        
        TLBACKPICTUREALIGNMENT_CENTER_BOTTOM = 5,
        
        TLBACKPICTUREALIGNMENT_RIGHT_TOP = 6,
        
        TLBACKPICTUREALIGNMENT_RIGHT_MIDDLE = 7,
        
        TLBACKPICTUREALIGNMENT_RIGHT_BOTTOM = 8,
        
        TLBACKPICTUREALIGNMENT_STRETCH = 9,
        
        TLBACKPICTUREALIGNMENT_TILE = 10,
        
        TLBACKPICTUREALIGNMENT_NOT_VISIBLE = 11,
    }
    
    public enum EBorderStyle {
        
        TLBORD_NONE = 0,
        
        TLBORD_FIXEDSINGLE = 1,
        
        TLBORD_2PIXELBORDER = 2,
        
        TLBORD_3DINSET = 3,
        
        TLBORD_3DOUTSET = 4,
    }
    
    public enum EDragHighlight {
        
        TLDRAGHI_NONE = 0,
        
        TLDRAGHI_INVERT = 1,
        
        TLDRAGHI_RECT = 2,
    }
    
    public enum EInvStyle {
        
        TLINVS_TEXTPIC = 0,
        
        TLINVS_PIC = 1,
        
        TLINVS_TEXT = 2,
        
        TLINVS_ALL = 3,
        
        TLINVS_TEXTPICEX = 4,
        
        TLINVS_TEXTBACK = 5,
    }
    
    public enum EInvBorderStyle {
        
        TLINVBORDERSTYLE_NONE = 0,
        
        TLINVBORDERSTYLE_CHANGE = 1,
    }
    
    public enum EMultiSelect {
        
        TLMULSEL_NONE = 0,
        
        TLMULSEL_SIMPLE = 1,
        
        TLMULSEL_EXT = 2,
    }
    
    /// <summary>
    /// The enum has no Flags attribute, yet TLSB_BOTH (3) equals TLSB_HORZ (1) OR TLSB_VERT (2), so
    /// a value built with | still lands on a named member.
    /// </summary>
    public enum EScrollbars {
        
        TLSB_NONE = 0,
        
        TLSB_HORZ = 1,
        
        TLSB_VERT = 2,
        
        TLSB_BOTH = 3,
    }
    
    public enum EShowCaption {
        
        TLSHOWCAP_NONE = 0,
        
        TLSHOWCAP_SIMPLE = 1,
        
        TLSHOWCAP_3D = 2,
    }
    
    public enum ETreeLinesStyle {
        
        TLTREEL_SOLID = 0,
        
        TLTREEL_DASH = 1,
        
        TLTREEL_DOT = 2,
        
        TLTREEL_DASHDOT = 3,
        
        TLTREEL_DASHDOTDOT = 4,
    }
    
    /// <summary>
    /// TLEXPLORER_BEHAV_APPEAR (3) is numerically BEHAVIOR (1) OR APPEARANCE (2), the same pattern
    /// as EScrollbars.
    /// </summary>
    public enum EExplorer {
        
        TLEXPLORER_NONE = 0,
        
        TLEXPLORER_BEHAVIOR = 1,
        
        TLEXPLORER_APPEARANCE = 2,
        
        TLEXPLORER_BEHAV_APPEAR = 3,
    }
    
    /// <summary>
    /// These pointer values are passed to the control as plain integers. Custom is 99.
    /// </summary>
    public enum EMousePointer {
        
        Default = 0,
        
        Arrow = 1,
        
        Cross = 2,
        
        IBeam = 3,
        
        Icon = 4,
        
        SizeOld = 5,
        
        SizeNESW = 6,
        
        SizeNS = 7,
        
        SizeNWSE = 8,
        
        SizeEW = 9,
        
        UpArrow = 10,
        
        Hourglass = 11,
        
        NoDrop = 12,
        
        AppStarting = 13,
        
        Help = 14,
        
        SizeAll = 15,
        
        /// <summary>
        /// The members jump from SizeAll at 15 to 99, so ints 16 through 98 cast to this enum
        /// compile but Enum.IsDefined returns false for them.
        /// </summary>
        Custom = 99,
    }
    
    /// <summary>
    /// Six members from 0 to 5 with no Flags attribute. Unlike EScrollbars, a combined name is not
    /// the OR of its parts: TLVIEWS_PICTEXT is 1, while TLVIEWS_PIC is 3 and TLVIEWS_TEXT is 5.
    /// </summary>
    public enum EViewStyle {
        
        TLVIEWS_PICTEXTLINKS = 0,
        
        TLVIEWS_PICTEXT = 1,
        
        TLVIEWS_PICLINKS = 2,
        
        TLVIEWS_PIC = 3,
        
        TLVIEWS_TEXTLINKS = 4,
        
        TLVIEWS_TEXT = 5,
    }
    
    public enum EViewStyleEx {
        
        TLVIEWSEX_NONE = 0,
        
        TLVIEWSEX_PLUSMIN = 1,
        
        TLVIEWSEX_MARKPM = 2,
        
        TLVIEWSEX_MARK = 3,
    }
    
    public enum EEnvironment {
        
        TLENVIRONM_VB = 0,
        
        TLENVIRONM_FOXPRO = 1,
    }
    
    public enum ETriggerEvents {
        
        TLTRIGGEREVENTS_NONE = 0,
        
        TLTRIGGEREVENTS_COLLAPSE = 1,
    }
    
    /// <summary>
    /// TLGRADIENT_NONE is 0, the value a new field holds, so a gradient setting left unassigned
    /// maps to it.
    /// </summary>
    public enum EGradientStyle {
        
        TLGRADIENT_NONE = 0,
        
        TLGRADIENT_FROM_LEFT_TO_RIGHT = 1,
        
        TLGRADIENT_FROM_TOP_TO_BOTTOM = 2,
        
        TLGRADIENT_HORIZONTAL_CENTER = 3,
        
        TLGRADIENT_VERTICAL_CENTER = 4,
    }
    
    /// <summary>
    /// Same layout as EScrollbars: TLAUTOSCR_BOTH (3) equals HORZ | VERT, and the two enums match
    /// value for value from 0 to 3.
    /// </summary>
    public enum EAutoScrDuringDragDrop {
        
        TLAUTOSCR_NONE = 0,
        
        TLAUTOSCR_HORZ = 1,
        
        TLAUTOSCR_VERT = 2,
        
        TLAUTOSCR_BOTH = 3,
    }
    
    /// <summary>
    /// Two-member enums like this one use 0 and 1, so any other int cast to them has no name.
    /// </summary>
    public enum EOLEDropMode {
        
        TLOLEDROPMODE_NONE = 0,
        
        TLOLEDROPMODE_MANUAL = 1,
    }
    
    public enum EToolTipsMode {
        
        TLTOOLTIPSMODE_DISABLE = 0,
        
        TLTOOLTIPSMODE_ENABLE = 1,
    }
    
    public enum EToolTipsViewStyle {
        
        TLTOOLTIPSVSTYLE_PREDEFINED = 0,
        
        TLTOOLTIPSVSTYLE_USERDEFINED = 1,
    }
    
    public enum EWebAutoNavigate {
        
        TLAUTONAVIGATE_NONE = 0,
        
        TLAUTONAVIGATE_STANDARD = 1,
    }
    
    /// <summary>
    /// Three positions from 0 to 2, with TLPICINML_ATTOP as the default value.
    /// </summary>
    public enum EPicInMultiLine {
        
        TLPICINML_ATTOP = 0,
        
        TLPICINML_INTHEMIDDLE = 1,
        
        TLPICINML_ATTHEBOTTOM = 2,
    }
}

namespace TListProLibCtl {
    using System.Runtime.InteropServices;
    using StdType;

    // The properties of the control's dispinterface, which the wrapper reads and writes.
    public partial interface _DTList4 {

        [DispId(1)]
        TListProLibCtl.EMousePointer MousePointer { get; set; }

        [DispId(2)]
        System.Boolean FontBold { get; set; }

        [DispId(3)]
        System.Boolean FontItalic { get; set; }

        [DispId(4)]
        System.String FontName { get; set; }

        [DispId(5)]
        System.Single FontSize { get; set; }

        [DispId(6)]
        System.Boolean FontStrikethru { get; set; }

        [DispId(7)]
        System.Boolean FontUnderline { get; set; }

        [DispId(8)]
        uint ForeColor { get; set; }

        [DispId(9)]
        System.Boolean ImageStretch { get; set; }

        [DispId(10)]
        TListProLibCtl.EInvStyle InvStyle { get; set; }

        [DispId(11)]
        TListProLibCtl.EViewStyle ViewStyle { get; set; }

        [DispId(12)]
        System.Boolean Redraw { get; set; }

        [DispId(13)]
        TListProLibCtl.EMultiSelect MultiSelect { get; set; }

        [DispId(14)]
        TListProLibCtl.EPictureType PictureType { get; set; }

        [DispId(15)]
        System.String PathSeparator { get; set; }

        [DispId(16)]
        StdPicture PictureRoot { get; set; }

        [DispId(17)]
        StdPicture PictureOpen { get; set; }

        [DispId(18)]
        TListProLibCtl.ECurrentIndexMethod CurrentIndexMethod { get; set; }

        [DispId(19)]
        uint SelForeColor { get; set; }

        [DispId(20)]
        uint SelBackColor { get; set; }

        [DispId(21)]
        System.Boolean NoIntegralHeight { get; set; }

        [DispId(22)]
        System.Boolean DisableNoScroll { get; set; }

        [DispId(23)]
        System.String CurrentItem { get; set; }

        [DispId(24)]
        System.Boolean ShowChildren { get; set; }

        [DispId(25)]
        System.Boolean FixedSize { get; set; }

        [DispId(26)]
        TListProLibCtl.ETriggerEvents TriggerEvents { get; set; }

        [DispId(27)]
        TListProLibCtl.EScrollbars Scrollbars { get; set; }

        [DispId(28)]
        System.Int16 ScrollHorz { get; set; }

        [DispId(29)]
        System.String Text { get; set; }

        [DispId(30)]
        System.Boolean IsClipboardAvailable { get; set; }

        [DispId(31)]
        StdPicture PicturePlus { get; set; }

        [DispId(32)]
        StdPicture PictureMinus { get; set; }

        [DispId(33)]
        StdPicture PictureMark { get; set; }

        [DispId(34)]
        System.Boolean NoPictureRoot { get; set; }

        [DispId(35)]
        TListProLibCtl.EViewStyleEx ViewStyleEx { get; set; }

        [DispId(36)]
        TListProLibCtl.EAutoExpand AutoExpand { get; set; }

        [DispId(37)]
        TListProLibCtl.ETreeLinesStyle TreeLinesStyle { get; set; }

        [DispId(38)]
        TListProLibCtl.EPicInMultiLine PicInMultiLine { get; set; }

        [DispId(39)]
        TListProLibCtl.EShowCaption ShowCaption { get; set; }

        [DispId(40)]
        System.String Caption { get; set; }

        [DispId(41)]
        System.Int16 ShowTitles { get; set; }

        [DispId(42)]
        System.Boolean MSOutlineAdd { get; set; }

        [DispId(43)]
        System.Int32 CurrentItemBM { get; set; }

        [DispId(44)]
        System.Boolean BackwardCompatibility { get; set; }

        [DispId(45)]
        System.Boolean ExpandChildren { get; set; }

        [DispId(46)]
        System.Boolean ExpandNewItem { get; set; }

        [DispId(47)]
        uint BackColor { get; set; }

        [DispId(48)]
        TListProLibCtl.EAutoScrDuringDragDrop AutoScrDuringDragDrop { get; set; }

        [DispId(49)]
        TListProLibCtl.EDragHighlight DragHighlight { get; set; }

        [DispId(50)]
        System.Single ShiftStep { get; set; }

        [DispId(51)]
        System.Single ItemImageDefHeight { get; set; }

        [DispId(52)]
        System.Single ItemImageDefWidth { get; set; }

        [DispId(53)]
        System.Single MarkHeight { get; set; }

        [DispId(54)]
        System.Single MarkWidth { get; set; }

        [DispId(55)]
        System.Single TabStopDistance { get; set; }

        [DispId(56)]
        System.Single TitleHeight { get; set; }

        [DispId(57)]
        System.Single WidthOfText { get; set; }

        [DispId(58)]
        System.Single XOffset { get; set; }

        [DispId(59)]
        System.Boolean DefMultiLine { get; set; }

        [DispId(60)]
        StdPicture MouseIcon { get; set; }

        [DispId(61)]
        System.Int32 BottomIndex { get; set; }

        [DispId(62)]
        System.Int32 ClearItem { get; set; }

        [DispId(63)]
        System.Int32 CopySelected { get; set; }

        [DispId(64)]
        StdPicture PictureClosed { get; set; }

        [DispId(65)]
        StdPicture PictureInverted { get; set; }

        [DispId(66)]
        StdPicture PictureLeaf { get; set; }

        [DispId(67)]
        System.Int32 ListCount { get; set; }

        [DispId(68)]
        System.Int32 ListIndex { get; set; }

        [DispId(69)]
        System.Int32 NewIndex { get; set; }

        [DispId(70)]
        System.Int32 TopIndex { get; set; }

        [DispId(71)]
        System.Int32 SelItemCount { get; set; }

        [DispId(72)]
        System.Single WidthOfTextMin { get; set; }

        [DispId(73)]
        System.Boolean SmartDragDrop { get; set; }

        [DispId(-512)]
        StdFont Font { get; set; }

        [DispId(-504)]
        TListProLibCtl.EBorderStyle BorderStyle { get; set; }

        [DispId(-514)]
        System.Boolean Enabled { get; set; }

        [DispId(-515)]
        System.Int32 hWnd { get; set; }

        [DispId(145)]
        TListProLibCtl.EEnvironment Environment { get; set; }

        [DispId(153)]
        uint TreeLinesColor { get; set; }

        [DispId(154)]
        System.Boolean DrawFocusRect { get; set; }

        [DispId(155)]
        System.Boolean _LcPresent { get; set; }

        [DispId(156)]
        TListProLibCtl.EExplorer ExplorerCompatible { get; set; }

        [DispId(157)]
        TListProLibCtl.EToolTipsMode ToolTipsMode { get; set; }

        [DispId(158)]
        TListProLibCtl.EToolTipsViewStyle ToolTipsViewStyle { get; set; }

        [DispId(159)]
        uint ToolTipsForeColor { get; set; }

        [DispId(160)]
        uint ToolTipsBackColor { get; set; }

        [DispId(161)]
        TListProLibCtl.EWebAutoNavigate WebAutoNavigate { get; set; }

        [DispId(162)]
        System.String WebTargetFrame { get; set; }

        [DispId(163)]
        System.String WebURLBase { get; set; }

        [DispId(170)]
        System.Int32 Version { get; set; }

        [DispId(171)]
        TListProLibCtl.TListGrid Grid { get; set; }

        [DispId(-520)]
        TListProLibCtl.EAppearance Appearance { get; set; }

        [DispId(174)]
        TListProLibCtl.TListLevelDefs LevelDefs { get; set; }

        [DispId(175)]
        StdPicture BackPicture { get; set; }

        [DispId(176)]
        TListProLibCtl.EBackPicAlignment BackPictureAlignment { get; set; }

        [DispId(178)]
        TListProLibCtl.EBorderStyle DefItemCellBorderStyle { get; set; }

        [DispId(179)]
        TListProLibCtl.EPicAlignment DefItemCellPictureAlignment { get; set; }

        [DispId(180)]
        TListProLibCtl.EAlignment DefItemCellAlignment { get; set; }

        [DispId(181)]
        TListProLibCtl.ETextAlignment DefItemCellTextAlignment { get; set; }

        [DispId(182)]
        uint GradientColorFrom { get; set; }

        [DispId(183)]
        uint GradientColorTo { get; set; }

        [DispId(184)]
        TListProLibCtl.EGradientStyle GradientStyle { get; set; }

        [DispId(189)]
        System.Boolean TransparentBackground { get; set; }

        [DispId(193)]
        System.Boolean HasGrid { get; set; }

        [DispId(195)]
        uint DefItemCellBorderColor { get; set; }

        [DispId(198)]
        TListProLibCtl.EInvBorderStyle InvBorderStyle { get; set; }

        [DispId(199)]
        System.Boolean ShowHiddenItems { get; set; }

        [DispId(200)]
        TListProLibCtl.TListGrid ActiveGrid { get; set; }

        [DispId(202)]
        uint DefItemCellBackColor { get; set; }

        [DispId(204)]
        System.Int16 PictureListCount { get; set; }

        [DispId(210)]
        TListProLibCtl.EOLEDropMode OLEDropMode { get; set; }

        [DispId(211)]
        System.Int16 ColDelimiter { get; set; }

        [DispId(212)]
        System.Boolean ConvertTabsToCols { get; set; }

        [DispId(213)]
        System.Object CurrentParent { get; set; }

        [DispId(214)]
        TListProLibCtl.TListDataObject _Dummy1 { get; set; }

        [DispId(215)]
        TListProLibCtl.TListValues _Dummy2 { get; set; }

        [DispId(216)]
        StdPicture PicturePalette { get; set; }

        [DispId(217)]
        uint TransparentBitmapColor { get; set; }

        [DispId(218)]
        System.Boolean TransparentBitmap { get; set; }

        int get_Add(int Index);

        void set_Add(int Index, int p1);
    }
}

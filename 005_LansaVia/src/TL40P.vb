' Declares routines exported by TLIST4.OCX that copy, paste, save, load, validate and free tree
' buffers, along with the numeric constants and a rectangle structure used with the tree list
' control. Each routine identifies a tree buffer by a 32-bit handle. The copy, save, validity and
' free routines receive the handle by value, while paste and load receive the caller's variable by
' reference so the library can write a handle into it. The module's functions pass each call on to
' the matching method of an AxTList control, and only the value search changes its arguments
' first. The module keeps no state, so its members can be called in any order.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6

Module TL40P

    ''' <summary>
    ''' Declared as a Sub, so no status comes back, and because the handle is passed by value the
    ''' caller's variable still holds the same number afterwards.
    ''' </summary>
    Public Declare Sub TListFreeBuffer Lib "TLIST4.OCX" (ByVal TreeBuffer As Int32)
    ''' <summary>
    ''' Int16 is the same type as Short, so these results fit Short variables without conversion.
    ''' </summary>
    Public Declare Function TListIsValidBuffer Lib "TLIST4.OCX" (ByVal TreeBuffer As Int32) As Int16
    Public Declare Function TListCopyBuffer Lib "TLIST4.OCX" (ByVal TreeBuffer As Int32) As Int16
    ''' <summary>
    ''' ByRef hands the library the address of the caller's Int32 so it can store a buffer handle
    ''' there, unlike the by-value routines above.
    ''' </summary>
    Public Declare Function TListPasteBuffer Lib "TLIST4.OCX" (ByRef TreeBuffer As Int32) As Int16
    Public Declare Function TListIsClipboardFormatAvailable Lib "TLIST4.OCX" () As Int16
    Public Declare Function TListSaveBuffer Lib "TLIST4.OCX" (ByVal TreeBuffer As Int32, ByVal nFile As Int16) As Int16
    ''' <summary>
    ''' As with TListPasteBuffer, the handle is ByRef so the library can fill it, while nFile is a
    ''' 16-bit value passed by value.
    ''' </summary>
    Public Declare Function TListLoadBuffer Lib "TLIST4.OCX" (ByRef TreeBuffer As Int32, ByVal nFile As Int16) As Int16

    Public Const TLDEFAULT_COLOR As Integer = 1
    Public Const TLTRANSPARENT_COLOR As Integer = &H2000000

    ''' <summary>
    ''' The type codes are compared as whole values rather than as bits, and TLTYPE_NONE is zero.
    ''' </summary>
    Public Const TLTYPE_NONE As Integer = 0
    Public Const TLTYPE_INT As Integer = &H494E
    Public Const TLTYPE_LNG As Integer = &H4C4E
    Public Const TLTYPE_SNG As Integer = &H534E
    Public Const TLTYPE_STR As Integer = &H5354
    Public Const TLTYPE_PIC As Integer = &H5450

    ''' <summary>
    ''' Each PTFIND value is a single bit, so they can be combined with Or; for example, PTFIND_ITEM
    ''' Or PTFIND_TEXT gives 5, and the result stays a Short.
    ''' </summary>
    Public Const PTFIND_ITEM As Short = 1
    Public Const PTFIND_PIC As Short = 2
    Public Const PTFIND_TEXT As Short = 4

    ''' <summary>
    ''' The TLGR values are the bits 1 to 16, so all five combined give 31.
    ''' </summary>
    Public Const TLGR_ITEM As Integer = 1
    Public Const TLGR_PLUSMINUS As Integer = 2
    Public Const TLGR_MARK As Integer = 4
    Public Const TLGR_PICTURE As Integer = 8
    Public Const TLGR_TEXT As Integer = 16

    ''' <summary>
    ''' The error codes run consecutively from 20101 to 20113 and stay well inside the Short limit
    ''' of 32767.
    ''' </summary>
    Public Const TLERR_BADINDENTATION As Short = 20101
    Public Const TLERR_WRONPARAMS As Short = 20102
    Public Const TLERR_ITEMNOTFOUND As Short = 20103
    Public Const TLERR_PARENTNOTEXPANDED As Short = 20104
    Public Const TLERR_INITFAULT As Short = 20105
    Public Const TLERR_CANNOTSHOW As Short = 20106
    Public Const TLERR_INVALIDSEPARATOR As Short = 20107
    Public Const TLERR_INVALIDTREEBUFFER As Short = 20108
    Public Const TLERR_BIGPICSIZE As Short = 20109
    Public Const TLERR_NOTHINGTOCOPY As Short = 20110
    Public Const TLERR_TOMANYITEMS As Short = 20111
    Public Const TLERR_TOMANYSUBITEMS As Short = 20112
    Public Const TLERR_INVALIDARGS As Short = 20113

    Public Const TL_TRIGGER_INITIAL As Short = 0
    Public Const TL_TRIGGER_COLLAPSE_FOR_ALL As Short = 1

    Public Const TL_EDITTEXT_CANCEL As Integer = 0
    Public Const TL_EDITTEXT_END As Integer = 1
    Public Const TL_EDITTEXT_BEGIN As Integer = 2

    Public Const TL_CLP_COPY As Short = 0
    Public Const TL_CLP_COPYONE As Short = 1
    Public Const TL_CLP_COPYSUB As Short = 2
    Public Const TL_CLP_PASTEANDADD As Short = 3
    Public Const TL_CLP_PASTEANDINSERT As Short = 4

    ''' <summary>
    ''' The scroll codes are consecutive values rather than bits, so they must be used one at a
    ''' time; combining them with Or produces another code, for example TL_SB_LINEDOWN Or
    ''' TL_SB_PAGEUP gives 3, which is TL_SB_PAGEDOWN.
    ''' </summary>
    Public Const TL_SB_LINEUP As Short = 0
    Public Const TL_SB_LINEDOWN As Short = 1
    Public Const TL_SB_PAGEUP As Short = 2
    Public Const TL_SB_PAGEDOWN As Short = 3
    Public Const TL_SB_THUMBPOSITION As Short = 4
    Public Const TL_SB_THUMBTRACK As Short = 5
    Public Const TL_SB_TOP As Short = 6
    Public Const TL_SB_BOTTOM As Short = 7
    Public Const TL_SB_ENDSCROLL As Short = 8

    Public Const TL_EDCANCELLEDBY_USER As Integer = 0
    Public Const TL_EDCANCELLEDBY_PROPERTY As Integer = 1

    ''' <summary>
    ''' Left, center and right are the values 0, 1 and 2 rather than separate bits, so only one of
    ''' them should be used, and the remaining options are distinct bits from 4 upward that can be
    ''' added with Or; for example, TL_REQED_RIGHT Or TL_REQED_MULTILINE Or TL_REQED_BORDER gives 2
    ''' + 4 + 512 = 518.
    ''' </summary>
    Public Const TL_REQED_LEFT As Integer = 0
    Public Const TL_REQED_CENTER As Integer = 1
    Public Const TL_REQED_RIGHT As Integer = 2
    Public Const TL_REQED_MULTILINE As Integer = 4
    Public Const TL_REQED_UPPERCASE As Integer = 8
    Public Const TL_REQED_LOWERCASE As Integer = 16
    Public Const TL_REQED_PASSWORD As Integer = 32
    Public Const TL_REQED_AUTOVSCROLL As Integer = 64
    Public Const TL_REQED_AUTOHSCROLL As Integer = 128
    Public Const TL_REQED_STDCOLORS As Integer = 256
    Public Const TL_REQED_BORDER As Integer = 512
    Public Const TL_REQED_VSCROLLER As Integer = 1024
    Public Const TL_REQED_READONLY As Integer = 2048
    Public Const TL_REQED_HSCROLLER As Integer = 8192

    ''' <summary>
    ''' The search flags are the bits 1, 2, 4 and 8 plus 256 and 512, so any set of them can be
    ''' combined without collision.
    ''' </summary>
    Public Const TL_FI_DONTUSECASE As Integer = 1
    Public Const TL_FI_RELAXED As Integer = 2
    Public Const TL_FI_STARTSWITH As Integer = 4
    Public Const TL_FI_BYVALUE As Integer = 8
    Public Const TL_FI_BACKDIR As Integer = 256
    Public Const TL_FI_SELONLY As Integer = 512

    Public Const TL_IODATA_OK As Integer = 0
    Public Const TL_IODATA_ERROR As Integer = 1
    Public Const TL_IODATA_FILENOTFOUND As Integer = 2

    ''' <summary>
    ''' Every TLFAST value is a single power of two, and each NOT style flag is its plain
    ''' counterpart shifted four bits left, for example bold 32 and not-bold 512; TLFAST_FONTBOLD Or
    ''' TLFAST_EXPANDED gives 4128.
    ''' </summary>
    Public Const TLFAST_BACKCOLOR As Integer = 1
    Public Const TLFAST_FORECOLOR As Integer = 2
    Public Const TLFAST_FONTNAME As Integer = 4
    Public Const TLFAST_FONTSIZE As Integer = 8
    Public Const TLFAST_FONTITALIC As Integer = 16
    Public Const TLFAST_FONTBOLD As Integer = 32
    Public Const TLFAST_FONTUNDER As Integer = 64
    Public Const TLFAST_FONTSTRIKE As Integer = 128
    Public Const TLFAST_NOTFONTITALIC As Integer = 256
    Public Const TLFAST_NOTFONTBOLD As Integer = 512
    Public Const TLFAST_NOTFONTUNDER As Integer = 1024
    Public Const TLFAST_NOTFONTSTRIKE As Integer = 2048
    Public Const TLFAST_EXPANDED As Integer = 4096
    Public Const TLFAST_NOTEXPANDED As Integer = 8192

    ''' <summary>
    ''' The hit-test results are plain codes rather than bits, so they are checked with equality and
    ''' not with And.
    ''' </summary>
    Public Const TLHITTEST_ERROR As Integer = 0
    Public Const TLHITTEST_ITEM As Integer = 1
    Public Const TLHITTEST_ITEMTEXT As Integer = 2
    Public Const TLHITTEST_ITEMCELLPICTURE As Integer = 3
    Public Const TLHITTEST_ITEMPICTURE As Integer = 4
    Public Const TLHITTEST_ITEMPMPICTURE As Integer = 5
    Public Const TLHITTEST_ITEMMARK As Integer = 6
    Public Const TLHITTEST_GRIDLINES As Integer = 7
    Public Const TLHITTEST_GRIDCELL As Integer = 8
    Public Const TLHITTEST_GRIDCELLPICTURE As Integer = 9
    Public Const TLHITTEST_GRIDCELLTEXT As Integer = 16

    Public Const TLMULTILINE_DEFAULT As Integer = 0
    Public Const TLMULTILINE_TRUE As Integer = 1
    Public Const TLMULTILINE_FALSE As Integer = 2

    Public Const TLPMPIC_TYPE_SOLVED As Integer = 0
    Public Const TLPMPIC_TYPE_PLUS As Integer = 1
    Public Const TLPMPIC_TYPE_MINUS As Integer = 2
    Public Const TLPMPIC_TYPE_NONE As Integer = 3

    ''' <summary>
    ''' The file modes are the three exclusive values 0 to 2.
    ''' </summary>
    Public Const TLFILE_MODE_OPEN_FOR_READ As Integer = 0
    Public Const TLFILE_MODE_OPEN_FOR_WRITE As Integer = 1
    Public Const TLFILE_MODE_CLOSE As Integer = 2

    Public Const TLPROCESS_OK As Integer = 0
    Public Const TLPROCESS_FAILED As Integer = 1
    Public Const TLPROCESS_FILENOTFOUND As Integer = 2
    Public Const TLPROCESS_ALIENFILE As Integer = 3
    Public Const TLPROCESS_BADFILEFORMAT As Integer = 4

    Public Const TLDRAG_STATE_ENTER As Integer = 0
    Public Const TLDRAG_STATE_EXIT As Integer = 1
    Public Const TLDRAG_STATE_OVER As Integer = 2

    Public Const TLDRAG_CANCEL As Integer = 0
    Public Const TLDRAG_START As Integer = 1
    Public Const TLDRAG_END As Integer = 2

    Public Const TLRESIZING_NONE As Integer = 0
    Public Const TLRESIZING_COLS As Integer = 1
    Public Const TLRESIZING_ROWS As Integer = 2
    Public Const TLRESIZING_BOTH As Integer = 3

    Public Const TLAUTOFILL_TITLES_NONE As Integer = 0
    Public Const TLAUTOFILL_TITLES_NUMBERS As Integer = 1
    Public Const TLAUTOFILL_TITLES_CHARACTERS As Integer = 2

    Public Const GRIDLINES_NONE As Integer = 0
    Public Const GRIDLINES_HORIZONTAL As Integer = 1
    Public Const GRIDLINES_VERTICAL As Integer = 2
    Public Const GRIDLINES_BOTH As Integer = 3

    ''' <summary>
    ''' The structure holds four 16-bit fields in left, top, right, bottom order, so each coordinate
    ''' must lie between -32768 and 32767.
    ''' </summary>
    Public Structure Rect
        Dim Left_Renamed As Short
        Dim Top As Short
        Dim Right_Renamed As Short
        Dim Bottom As Short
    End Structure

    ''' <summary>
    ''' The control is an object reference taken ByRef; none of these wrappers assign to it, so the
    ''' caller's variable always points to the same control afterwards.
    ''' </summary>
    Public Function TListTranslateIndex(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                        ByVal nFromIndexMethod As Short, _
                                        ByVal nToIndexMethod As Short, _
                                        ByVal nFromIndex As Short) As Short
        TListTranslateIndex = tltTree.TranslateIndex(nFromIndexMethod, nToIndexMethod, nFromIndex)
    End Function

    ''' <summary>
    ''' The flags reach FindItem unchanged here, whereas TListFindValue adds the by-value bit to
    ''' them.
    ''' </summary>
    Public Function TListFindItem(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                  ByVal FindWhat As String, _
                                  ByVal nFlags As Short, _
                                  ByVal nFromIndex As Short, _
                                  ByVal nToIndex As Short) As Short
        TListFindItem = tltTree.FindItem(FindWhat, nFlags, nFromIndex, nToIndex)
    End Function

    Public Function TListFindValue(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                   ByRef FindWhat As Object, _
                                   ByVal nFlags As Short, _
                                   ByVal nFromIndex As Short, _
                                   ByVal nToIndex As Short) As Short

        ' Bit 8 (TL_FI_BYVALUE) is always added to the caller's flags, e.g. nFlags 1 becomes 9.
        ' CShort is needed because Or with the Integer constant TL_FI_BYVALUE yields an Integer. The value is
        ' turned into text before the search.
        TListFindValue = tltTree.FindItem(CStr(FindWhat), CShort(TL_FI_BYVALUE Or nFlags), nFromIndex, nToIndex)
    End Function

    ''' <summary>
    ''' The bookmark is a 32-bit Integer, while the index returned is a 16-bit Short.
    ''' </summary>
    Public Function TListIndexByBM(ByRef tltTree As AxTListProLibCtl.AxTList, ByVal hTreeBookmark As Integer) As Short
        TListIndexByBM = tltTree.IndexByBM(hTreeBookmark)
    End Function

    ''' <summary>
    ''' Returns whatever IsValidBM reports, stored as a Boolean.
    ''' </summary>
    Public Function TListIsValidBM(ByRef tltTree As AxTListProLibCtl.AxTList, ByVal hTreeBookmark As Integer) As Boolean
        TListIsValidBM = tltTree.IsValidBM(hTreeBookmark)
    End Function

    Public Function TListGetItemByXY(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                      ByVal nX As Short, _
                                      ByVal nY As Short, _
                                      ByVal nType As Short) As Short
        TListGetItemByXY = tltTree.GetItemByXY(nX, nY, nType)
    End Function


    ''' <summary>
    ''' pRect is a single Short passed by reference and handed to GetItemRect as is, rather than the
    ''' Rect structure declared above.
    ''' </summary>
    Public Function TListGetItemRect(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                     ByVal nIndex As Short, ByVal nOpts As Short, _
                                     ByRef pRect As Short) As Short
        TListGetItemRect = tltTree.GetItemRect(nIndex, nOpts, pRect)
    End Function

    ''' <summary>
    ''' The text and options pass straight to FastAddItem, and its Short result is returned
    ''' unchanged.
    ''' </summary>
    Public Function TListFastAddItem(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                     ByVal nShift As Short, _
                                     ByVal Text As String, _
                                     ByVal lOptions As Integer) As Short
        TListFastAddItem = tltTree.FastAddItem(nShift, Text, lOptions)
    End Function

    ''' <summary>
    ''' BackColor and ForeColor are 32-bit Integers, the same type as TLDEFAULT_COLOR and
    ''' TLTRANSPARENT_COLOR, so those constants can be passed without conversion.
    ''' </summary>
    Public Function TListFastAddItemEx(ByRef tltTree As AxTListProLibCtl.AxTList, _
                                       ByVal nShift As Short, _
                                       ByVal Text As String, _
                                       ByVal lOptions As Integer, _
                                       ByVal FontName As String, _
                                       ByVal FontSize As Short, _
                                       ByVal BackColor As Integer, _
                                       ByVal ForeColor As Integer) As Short
        TListFastAddItemEx = tltTree.FastAddItemEx(nShift, Text, lOptions, FontName, FontSize, BackColor, ForeColor)
    End Function

End Module

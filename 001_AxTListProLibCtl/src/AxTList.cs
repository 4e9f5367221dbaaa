/*
 * Hosts the TList ActiveX control in a Windows Forms control derived from AxHost and exposes its
 * _DTList4 interface as ordinary .NET properties, methods and events. AttachInterfaces stores the
 * interface in ocx. Each wrapped property and method checks that field and throws
 * InvalidActiveXStateException while it is null, except Font and Enabled, which fall back to the
 * base values. Indexed COM properties appear as get_/set_ method pairs, and six overloads fill
 * omitted optional arguments with Type.Missing and call the interface through reflection.
 * CreateSink connects an event sink built around this instance, DetachSink disconnects it, and the
 * internal RaiseOn methods at the end fire the public events.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Windows.Forms;
using AxHost = Stubs.ActiveX.AxHostStandIn;
using TListProLibCtl;
using StdType;

namespace AxTListProLibCtl
{

	/// <summary>
	/// This class wraps an ActiveX control and exposes the public methods and properties of the control.
	/// When instantiated, it creates an instance of the ActiveX control and hosts it in the wrapper class.
	/// In addition, this instance of the ActiveX control is cast to its native interface and the interface
	/// handle is saved for future reference.
	/// </summary>
	[DefaultEvent("PictureClick")]
	[AxHost.Clsid("{9d998140-b884-11ce-8d47-444553540000}")]
	[DesignTimeVisible(true)]
	public class AxTList : AxHost
	{
		// Handle for the ActiveX interface
		private TListProLibCtl._DTList4 ocx = null;

		/// <summary>
		/// Holds the sink object that CreateSink builds with a reference back to this instance. It
		/// stays null if that construction throws, because the exception is caught and dropped
		/// there.
		/// </summary>
		private AxTListEventMulticaster eventMulticaster = null;
		/// <summary>
		/// The connection made between the sink and the control's _DTList4Events source; DetachSink
		/// calls Disconnect on it. It remains null whenever CreateSink did not get as far as
		/// connecting.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;
		/// <summary>
		/// Each event starts with no subscribers and is fired only by the matching internal RaiseOn
		/// method near the end of the class. Names with an Event suffix, such as MouseDownEvent,
		/// still carry the control's own argument type.
		/// </summary>
		public event _DTList4Events_MouseDownEventHandler MouseDownEvent = null;
		public event _DTList4Events_MouseMoveEventHandler MouseMoveEvent = null;
		public event _DTList4Events_MouseUpEventHandler MouseUpEvent = null;
		public event _DTList4Events_KeyDownEventHandler KeyDownEvent = null;
		public event _DTList4Events_KeyPressEventHandler KeyPressEvent = null;
		public event _DTList4Events_KeyUpEventHandler KeyUpEvent = null;
		/// <summary>
		/// PictureClick is the designer default event named by DefaultEvent. It, PictureDblClick,
		/// ClickEvent and DblClick use plain EventHandler, so their handlers get a System.EventArgs
		/// with no control-specific data.
		/// </summary>
		public event EventHandler PictureClick = null;
		public event EventHandler PictureDblClick = null;
		public event EventHandler ClickEvent = null;
		public event EventHandler DblClick = null;
		public event _DTList4Events_HScrollEventHandler HScroll = null;
		public event _DTList4Events_VScrollEventHandler VScroll = null;
		public event _DTList4Events_AfterEditingEventHandler AfterEditing = null;
		public event _DTList4Events_EditingKeyDownEventHandler EditingKeyDown = null;
		public event _DTList4Events_EditingKeyPressEventHandler EditingKeyPress = null;
		public event _DTList4Events_EditingKeyUpEventHandler EditingKeyUp = null;
		public event _DTList4Events_CollapseEventHandler Collapse = null;
		public event _DTList4Events_ExpandEventHandler ExpandEvent = null;
		public event _DTList4Events_MarkClickEventHandler MarkClick = null;
		public event _DTList4Events_MarkDblClickEventHandler MarkDblClick = null;
		public event _DTList4Events_PlusMinusClickEventHandler PlusMinusClick = null;
		public event _DTList4Events_PlusMinusDblClickEventHandler PlusMinusDblClick = null;
		public event _DTList4Events_RequestEditingEventHandler RequestEditing = null;
		public event _DTList4Events_GridCellClickEventHandler GridCellClick = null;
		public event _DTList4Events_ItemClickEventHandler ItemClick = null;
		public event _DTList4Events_ItemQueryDataEventHandler ItemQueryData = null;
		public event _DTList4Events_OLEDragDropEventHandler OLEDragDrop = null;
		public event _DTList4Events_OLEDragOverEventHandler OLEDragOver = null;
		public event _DTList4Events_GridCellDblClickEventHandler GridCellDblClick = null;
		public event _DTList4Events_ItemDblClickEventHandler ItemDblClick = null;

		/// <summary>
		/// The base constructor receives the same class id that the Clsid attribute carries,
		/// written here without braces; the two values name one control and have to match.
		/// </summary>
		public AxTList() : base("9d998140-b884-11ce-8d47-444553540000")
		{
			// Registers AboutBox as the about-box callback. AboutBox itself throws
			// InvalidActiveXStateException if it runs before ocx has been assigned.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}

		//-------------- Start of wrapper class properties --------------

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(1)
		]
		public virtual TListProLibCtl.EMousePointer MousePointer
		{
			// Every wrapped property repeats this shape: getter and setter test ocx first and
			// throw InvalidActiveXStateException naming the property and PropertyGet or
			// PropertySet. Touching a property before AttachInterfaces has stored the interface,
			// or after that cast failed, therefore raises a descriptive error rather than a
			// NullReferenceException.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertyGet);
				}
				// The value is read from the control on every call and nothing is cached in this
				// class, so the result always reflects the control's current state, including
				// changes the control made on its own.
				return ocx.MousePointer;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertySet);
				}
				// The enum value goes to the control unchanged. No range check is done here, so an
				// integer cast to EMousePointer that names no member still reaches the control.
				ocx.MousePointer = value;
			}
		}

		/// <summary>
		/// Hidden serialization keeps the Windows Forms designer from writing this property into
		/// generated initialization code. DispId(2) records the dispatch id of the matching member
		/// on the control's interface, and every property below carries the same pair of attributes
		/// with its own id.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(2)
		]
		public virtual System.Boolean FontBold
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontBold;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertySet);
				}
				// Sets only the bold flag on the control; it does not go through the overridden
				// Font property, so base.Font keeps whatever value it held before.
				ocx.FontBold = value;
			}
		}

		/// <summary>
		/// Like FontBold, this flag and the other Font* properties act on the control alone. None
		/// of their setters assigns base.Font, which only the Font setter updates.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(3)
		]
		public virtual System.Boolean FontItalic
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontItalic;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertySet);
				}
				ocx.FontItalic = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(4)
		]
		public virtual System.String FontName
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertyGet);
				}
				// Returns the control's string exactly as given; nothing here trims it or
				// substitutes a default for an empty name.
				return ocx.FontName;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertySet);
				}
				// A null or empty name is passed to the control without any check in this class.
				ocx.FontName = value;
			}
		}

		/// <summary>
		/// FontSize is a Single, while AddItem2Ex and FastAddItemEx take an Int16 font size per
		/// item. A size such as 9.75 can therefore be set for the whole control but only whole
		/// numbers through those methods.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(5)
		]
		public virtual System.Single FontSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontSize;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertySet);
				}
				// The float is forwarded unrounded: 9.75f arrives at the control as 9.75f.
				ocx.FontSize = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(6)
		]
		public virtual System.Boolean FontStrikethru
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontStrikethru;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertySet);
				}
				ocx.FontStrikethru = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(7)
		]
		public virtual System.Boolean FontUnderline
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontUnderline;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertySet);
				}
				ocx.FontUnderline = value;
			}
		}

		/// <summary>
		/// ComAliasName marks the control-side type as an unsigned OLE color number. This property
		/// presents it as System.Drawing.Color and maps the name CtlForeColor onto the control's
		/// ForeColor member.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(8),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color CtlForeColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertyGet);
				}
				// GetColorFromOleColor turns the control's numeric color into a Color on each
				// read, so the raw number is never exposed through this property.
				return AxHost.GetColorFromOleColor(ocx.ForeColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertySet);
				}
				// The reverse conversion runs before the assignment, so the control only ever
				// receives the numeric OLE form of the Color passed in.
				ocx.ForeColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// The Boolean is forwarded and nothing here repaints or refreshes afterwards; any redraw
		/// is left to the control.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(9)
		]
		public virtual System.Boolean ImageStretch
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ImageStretch", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ImageStretch;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ImageStretch", ActiveXInvokeKind.PropertySet);
				}
				ocx.ImageStretch = value;
			}
		}

		/// <summary>
		/// InvStyle, ViewStyle, MultiSelect and the other enum-typed properties below pass the
		/// library's own enum types through untouched, with no mapping to or from .NET enums.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(10)
		]
		public virtual TListProLibCtl.EInvStyle InvStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("InvStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.InvStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.InvStyle = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(11)
		]
		public virtual TListProLibCtl.EViewStyle ViewStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ViewStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ViewStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ViewStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.ViewStyle = value;
			}
		}

		/// <summary>
		/// The control's flag is read and written directly and no copy is kept. Nothing in this
		/// class restores Redraw after it is changed, so code that turns it off has to set it back
		/// itself.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(12)
		]
		public virtual System.Boolean Redraw
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Redraw;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertySet);
				}
				ocx.Redraw = value;
			}
		}

		/// <summary>
		/// MultiSelect is typed as EMultiSelect rather than Boolean and is forwarded without
		/// conversion.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(13)
		]
		public virtual TListProLibCtl.EMultiSelect MultiSelect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MultiSelect", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MultiSelect;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MultiSelect", ActiveXInvokeKind.PropertySet);
				}
				ocx.MultiSelect = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(14)
		]
		public virtual TListProLibCtl.EPictureType PictureType
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureType", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PictureType;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureType", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureType = value;
			}
		}

		/// <summary>
		/// The separator string is passed on unchanged; empty or multi-character values reach the
		/// control as given, with no validation here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(15)
		]
		public virtual System.String PathSeparator
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PathSeparator", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PathSeparator;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PathSeparator", ActiveXInvokeKind.PropertySet);
				}
				ocx.PathSeparator = value;
			}
		}

		/// <summary>
		/// ComAliasName StdPicture says the control side holds a picture object. This property
		/// presents it as System.Drawing.Image and converts in both directions on each access.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(16),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureRoot
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureRoot", ActiveXInvokeKind.PropertyGet);
				}
				// GetPictureFromIPicture converts the control's picture object into an Image on
				// every read.
				return AxHost.GetPictureFromIPicture(ocx.PictureRoot);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureRoot", ActiveXInvokeKind.PropertySet);
				}
				// The Image is converted to a picture object and then cast to StdType.StdPicture.
				// If the converted object does not implement StdPicture, that explicit cast throws
				// InvalidCastException and the assignment to the control never happens.
				ocx.PictureRoot = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// PictureOpen and the other Image-typed Picture* properties below use the same two-way
		/// conversion as PictureRoot, including the StdPicture cast in the setter.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(17),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureOpen
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureOpen", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureOpen);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureOpen", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureOpen = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// The enum is forwarded as is; TranslateIndex further down takes its index-method
		/// arguments as plain Int16 values instead of this enum type.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(18)
		]
		public virtual TListProLibCtl.ECurrentIndexMethod CurrentIndexMethod
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentIndexMethod", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentIndexMethod;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentIndexMethod", ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentIndexMethod = value;
			}
		}

		/// <summary>
		/// SelForeColor and SelBackColor use the same OLE color conversion as CtlForeColor, so they
		/// accept and return Color values rather than numbers.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(19),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color SelForeColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelForeColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.SelForeColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelForeColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.SelForeColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(20),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color SelBackColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelBackColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.SelBackColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelBackColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.SelBackColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(21)
		]
		public virtual System.Boolean NoIntegralHeight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("NoIntegralHeight", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.NoIntegralHeight;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NoIntegralHeight", ActiveXInvokeKind.PropertySet);
				}
				ocx.NoIntegralHeight = value;
			}
		}

		/// <summary>
		/// DisableNoScroll, like NoIntegralHeight above, is a Boolean forwarded in both directions
		/// with no side effects in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(22)
		]
		public virtual System.Boolean DisableNoScroll
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisableNoScroll", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DisableNoScroll;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DisableNoScroll", ActiveXInvokeKind.PropertySet);
				}
				ocx.DisableNoScroll = value;
			}
		}

		/// <summary>
		/// CurrentItem is a string on the control, whereas CurrentItemBM further down is an Int32;
		/// they are separate members, and setting one does not touch the other here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(23)
		]
		public virtual System.String CurrentItem
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentItem", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentItem;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentItem", ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentItem = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(24)
		]
		public virtual System.Boolean ShowChildren
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowChildren", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowChildren;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ShowChildren", ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowChildren = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(25)
		]
		public virtual System.Boolean FixedSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedSize", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FixedSize;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FixedSize", ActiveXInvokeKind.PropertySet);
				}
				ocx.FixedSize = value;
			}
		}

		/// <summary>
		/// TriggerEvents is forwarded as an ETriggerEvents value. The RaiseOn methods at the end
		/// check only for subscribers, so this setting is not consulted anywhere in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(26)
		]
		public virtual TListProLibCtl.ETriggerEvents TriggerEvents
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TriggerEvents", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TriggerEvents;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TriggerEvents", ActiveXInvokeKind.PropertySet);
				}
				ocx.TriggerEvents = value;
			}
		}

		/// <summary>
		/// The EScrollbars value is forwarded; ScrollHorz below is a separate Int16 member, and
		/// neither is adjusted when the other changes.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(27)
		]
		public virtual TListProLibCtl.EScrollbars Scrollbars
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Scrollbars", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Scrollbars;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Scrollbars", ActiveXInvokeKind.PropertySet);
				}
				ocx.Scrollbars = value;
			}
		}

		/// <summary>
		/// ScrollHorz is an Int16, so only values from -32768 to 32767 can be passed; a larger int
		/// must be narrowed by the caller before the assignment compiles.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(28)
		]
		public virtual System.Int16 ScrollHorz
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollHorz", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollHorz;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ScrollHorz", ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollHorz = value;
			}
		}

		/// <summary>
		/// CtlText maps onto the control's Text member; the string is passed as is in both
		/// directions.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(29)
		]
		public virtual System.String CtlText
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlText", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Text;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlText", ActiveXInvokeKind.PropertySet);
				}
				ocx.Text = value;
			}
		}

		/// <summary>
		/// IsClipboardAvailable has a setter that forwards like any other property. The separate
		/// method IsClipboardFormatAvailable returns an Int16 rather than a Boolean.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(30)
		]
		public virtual System.Boolean IsClipboardAvailable
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("IsClipboardAvailable", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IsClipboardAvailable;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IsClipboardAvailable", ActiveXInvokeKind.PropertySet);
				}
				ocx.IsClipboardAvailable = value;
			}
		}

		/// <summary>
		/// PicturePlus, PictureMinus and PictureMark each convert between Image and StdPicture
		/// exactly as PictureRoot does.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(31),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PicturePlus
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PicturePlus", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PicturePlus);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PicturePlus", ActiveXInvokeKind.PropertySet);
				}
				ocx.PicturePlus = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(32),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureMinus
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureMinus", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureMinus);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureMinus", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureMinus = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(33),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureMark
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureMark", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureMark);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureMark", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureMark = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(34)
		]
		public virtual System.Boolean NoPictureRoot
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("NoPictureRoot", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.NoPictureRoot;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NoPictureRoot", ActiveXInvokeKind.PropertySet);
				}
				ocx.NoPictureRoot = value;
			}
		}

		/// <summary>
		/// ViewStyleEx is a separate EViewStyleEx member alongside ViewStyle; setting one does not
		/// set the other in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(35)
		]
		public virtual TListProLibCtl.EViewStyleEx ViewStyleEx
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ViewStyleEx", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ViewStyleEx;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ViewStyleEx", ActiveXInvokeKind.PropertySet);
				}
				ocx.ViewStyleEx = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(36)
		]
		public virtual TListProLibCtl.EAutoExpand AutoExpand
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AutoExpand", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoExpand;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoExpand", ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoExpand = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(37)
		]
		public virtual TListProLibCtl.ETreeLinesStyle TreeLinesStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TreeLinesStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TreeLinesStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TreeLinesStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.TreeLinesStyle = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(38)
		]
		public virtual TListProLibCtl.EPicInMultiLine PicInMultiLine
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PicInMultiLine", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PicInMultiLine;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PicInMultiLine", ActiveXInvokeKind.PropertySet);
				}
				ocx.PicInMultiLine = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(39)
		]
		public virtual TListProLibCtl.EShowCaption ShowCaption
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowCaption", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowCaption;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ShowCaption", ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowCaption = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(40)
		]
		public virtual System.String Caption
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Caption;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertySet);
				}
				ocx.Caption = value;
			}
		}

		/// <summary>
		/// ShowTitles is typed Int16 rather than Boolean, so any number in the Int16 range is
		/// forwarded without mapping.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(41)
		]
		public virtual System.Int16 ShowTitles
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowTitles", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowTitles;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ShowTitles", ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowTitles = value;
			}
		}

		[
			DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden ),
			DispId(42)
		]
		public virtual System.Boolean MSOutlineAdd
		{
			get
			{
				if(ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MSOutlineAdd", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MSOutlineAdd;
			}
			set
			{
				if(ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MSOutlineAdd", ActiveXInvokeKind.PropertySet);
				}
				ocx.MSOutlineAdd = value;
			}
		}

		/// <summary>
		/// CurrentItemBM is an Int32 forwarded unchanged in both directions, with no conversion
		/// from or to CurrentItem.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(43)
		]
		public virtual System.Int32 CurrentItemBM
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentItemBM", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentItemBM;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentItemBM", ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentItemBM = value;
			}
		}

		/// <summary>
		/// BackwardCompatibility, ExpandChildren and ExpandNewItem are plain Booleans forwarded
		/// without side effects; changing them triggers nothing else in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(44)
		]
		public virtual System.Boolean BackwardCompatibility
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackwardCompatibility", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BackwardCompatibility;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BackwardCompatibility", ActiveXInvokeKind.PropertySet);
				}
				ocx.BackwardCompatibility = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(45)
		]
		public virtual System.Boolean ExpandChildren
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExpandChildren", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ExpandChildren;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ExpandChildren", ActiveXInvokeKind.PropertySet);
				}
				ocx.ExpandChildren = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(46)
		]
		public virtual System.Boolean ExpandNewItem
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExpandNewItem", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ExpandNewItem;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ExpandNewItem", ActiveXInvokeKind.PropertySet);
				}
				ocx.ExpandNewItem = value;
			}
		}

		/// <summary>
		/// CtlBackColor maps its name onto the control's BackColor and converts between OLE color
		/// and Color like CtlForeColor.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(47),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color CtlBackColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// AutoScrDuringDragDrop and DragHighlight are enum values forwarded unchanged; the drag
		/// methods OnDragOver and OnDragDrop do not read them here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(48)
		]
		public virtual TListProLibCtl.EAutoScrDuringDragDrop AutoScrDuringDragDrop
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AutoScrDuringDragDrop", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoScrDuringDragDrop;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoScrDuringDragDrop", ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoScrDuringDragDrop = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(49)
		]
		public virtual TListProLibCtl.EDragHighlight DragHighlight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DragHighlight", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DragHighlight;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DragHighlight", ActiveXInvokeKind.PropertySet);
				}
				ocx.DragHighlight = value;
			}
		}

		/// <summary>
		/// ShiftStep and the other Single measurements below are forwarded without unit conversion,
		/// so each number is in whatever unit the control uses.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(50)
		]
		public virtual System.Single ShiftStep
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShiftStep", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShiftStep;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ShiftStep", ActiveXInvokeKind.PropertySet);
				}
				ocx.ShiftStep = value;
			}
		}

		/// <summary>
		/// ItemImageDefHeight and ItemImageDefWidth are independent Singles; setting one leaves the
		/// other as it was.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(51)
		]
		public virtual System.Single ItemImageDefHeight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ItemImageDefHeight", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ItemImageDefHeight;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ItemImageDefHeight", ActiveXInvokeKind.PropertySet);
				}
				ocx.ItemImageDefHeight = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(52)
		]
		public virtual System.Single ItemImageDefWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ItemImageDefWidth", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ItemImageDefWidth;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ItemImageDefWidth", ActiveXInvokeKind.PropertySet);
				}
				ocx.ItemImageDefWidth = value;
			}
		}

		/// <summary>
		/// MarkHeight and MarkWidth are separate Singles with no aspect-ratio link kept here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(53)
		]
		public virtual System.Single MarkHeight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MarkHeight", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarkHeight;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarkHeight", ActiveXInvokeKind.PropertySet);
				}
				ocx.MarkHeight = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(54)
		]
		public virtual System.Single MarkWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MarkWidth", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarkWidth;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarkWidth", ActiveXInvokeKind.PropertySet);
				}
				ocx.MarkWidth = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(55)
		]
		public virtual System.Single TabStopDistance
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TabStopDistance", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TabStopDistance;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TabStopDistance", ActiveXInvokeKind.PropertySet);
				}
				ocx.TabStopDistance = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(56)
		]
		public virtual System.Single TitleHeight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TitleHeight", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TitleHeight;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TitleHeight", ActiveXInvokeKind.PropertySet);
				}
				ocx.TitleHeight = value;
			}
		}

		/// <summary>
		/// WidthOfText and WidthOfTextMin are separate members on the control; nothing here checks
		/// that one is at least the other.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(57)
		]
		public virtual System.Single WidthOfText
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("WidthOfText", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.WidthOfText;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("WidthOfText", ActiveXInvokeKind.PropertySet);
				}
				ocx.WidthOfText = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(58)
		]
		public virtual System.Single XOffset
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("XOffset", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.XOffset;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("XOffset", ActiveXInvokeKind.PropertySet);
				}
				ocx.XOffset = value;
			}
		}

		/// <summary>
		/// DefMultiLine is a Boolean default, while get_ItemMultiLine and set_ItemMultiLine work
		/// per item with an Int16 value.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(59)
		]
		public virtual System.Boolean DefMultiLine
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefMultiLine", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefMultiLine;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefMultiLine", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefMultiLine = value;
			}
		}

		/// <summary>
		/// MouseIcon crosses as a picture object like the Picture* properties, with the same
		/// StdPicture cast in the setter.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(60),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image MouseIcon
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.MouseIcon);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertySet);
				}
				ocx.MouseIcon = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// BottomIndex, ListIndex, NewIndex and TopIndex are Int32 values forwarded unchanged; no
		/// bounds check against ListCount happens here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(61)
		]
		public virtual System.Int32 BottomIndex
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BottomIndex", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BottomIndex;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BottomIndex", ActiveXInvokeKind.PropertySet);
				}
				ocx.BottomIndex = value;
			}
		}

		/// <summary>
		/// ClearItem is exposed as a read/write Int32 property. Any action tied to assigning it
		/// happens inside the control, since this class only forwards the number.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(62)
		]
		public virtual System.Int32 ClearItem
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ClearItem", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ClearItem;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ClearItem", ActiveXInvokeKind.PropertySet);
				}
				ocx.ClearItem = value;
			}
		}

		/// <summary>
		/// CopySelected likewise forwards an Int32 in both directions, with no action of its own
		/// here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(63)
		]
		public virtual System.Int32 CopySelected
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CopySelected", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CopySelected;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CopySelected", ActiveXInvokeKind.PropertySet);
				}
				ocx.CopySelected = value;
			}
		}

		/// <summary>
		/// PictureClosed, PictureInverted and PictureLeaf use the same Image and StdPicture
		/// conversion as PictureRoot.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(64),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureClosed
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureClosed", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureClosed);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureClosed", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureClosed = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(65),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureInverted
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureInverted", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureInverted);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureInverted", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureInverted = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(66),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PictureLeaf
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureLeaf", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PictureLeaf);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureLeaf", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureLeaf = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// ListCount has a setter too; the assigned number is forwarded without comparing it with
		/// the items the control holds.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(67)
		]
		public virtual System.Int32 ListCount
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ListCount", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ListCount;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ListCount", ActiveXInvokeKind.PropertySet);
				}
				ocx.ListCount = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(68)
		]
		public virtual System.Int32 ListIndex
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ListIndex", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ListIndex;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ListIndex", ActiveXInvokeKind.PropertySet);
				}
				ocx.ListIndex = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(69)
		]
		public virtual System.Int32 NewIndex
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("NewIndex", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.NewIndex;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NewIndex", ActiveXInvokeKind.PropertySet);
				}
				ocx.NewIndex = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(70)
		]
		public virtual System.Int32 TopIndex
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TopIndex", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TopIndex;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TopIndex", ActiveXInvokeKind.PropertySet);
				}
				ocx.TopIndex = value;
			}
		}

		/// <summary>
		/// SelItemCount has a setter as well, forwarding any Int32 written to it.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(71)
		]
		public virtual System.Int32 SelItemCount
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelItemCount", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelItemCount;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelItemCount", ActiveXInvokeKind.PropertySet);
				}
				ocx.SelItemCount = value;
			}
		}

		/// <summary>
		/// WidthOfTextMin is a Single and is forwarded without being compared with WidthOfText.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(72)
		]
		public virtual System.Single WidthOfTextMin
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("WidthOfTextMin", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.WidthOfTextMin;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("WidthOfTextMin", ActiveXInvokeKind.PropertySet);
				}
				ocx.WidthOfTextMin = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(73)
		]
		public virtual System.Boolean SmartDragDrop
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SmartDragDrop", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SmartDragDrop;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SmartDragDrop", ActiveXInvokeKind.PropertySet);
				}
				ocx.SmartDragDrop = value;
			}
		}

		/// <summary>
		/// DispId(-512) is the OLE stock font id and ComAliasName says the control holds a StdFont.
		/// Browsable(true) keeps Font visible in the property grid even though its designer
		/// serialization is hidden.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(-512),
            ComAliasName("StdType.StdFont"),
            Browsable(true)
		]
		public override System.Drawing.Font Font
		{
			get
			{
				// The control's font is used only when ocx is set and PropsValid() returns true;
				// otherwise base.Font is returned. Unlike most properties, reading Font never
				// throws InvalidActiveXStateException.
				if ((ocx != null) && PropsValid())
				{
					// GetFontFromIFont converts the control's font object into a
					// System.Drawing.Font on each read.
					return AxHost.GetFontFromIFont(ocx.Font);
				}
				return base.Font;
			}
			set
			{
				// base.Font is assigned before anything else, so the value is kept even when the
				// control is not attached yet, and the getter's fallback path can return it.
				base.Font = value;
				// Without ocx the setter stops after the base assignment instead of throwing; the
				// control itself is updated only when the interface is present.
				if (ocx != null)
				{
					// The Font is turned into a font object and cast to StdType.StdFont. An
					// InvalidCastException from that cast propagates after base.Font has already
					// been assigned.
					ocx.Font = (StdType.StdFont) AxHost.GetIFontFromFont(value);
				}
			}
		}

		/// <summary>
		/// DispId(-504) is the OLE stock border-style id. Unlike Font and Enabled, this property
		/// still throws when ocx is null.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(-504)
		]
		public virtual TListProLibCtl.EBorderStyle BorderStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderStyle = value;
			}
		}

		/// <summary>
		/// DispId(-514) is the OLE stock enabled id. Enabled overrides the base property and, like
		/// Font, falls back to the base value instead of throwing.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(-514),
            Browsable(true)
		]
		public override System.Boolean Enabled
		{
			get
			{
				// The control's flag is read only when ocx is attached and PropsValid() is true;
				// otherwise base.Enabled answers.
				if ((ocx != null) && PropsValid())
				{
					return ocx.Enabled;
				}
				return base.Enabled;
			}
			set
			{
				// base.Enabled is written first, so the base control follows the request even
				// without a control. The control receives the same Boolean only when ocx is set.
				base.Enabled = value;
				if (ocx != null)
				{
					ocx.Enabled = value;
				}
			}
		}

		/// <summary>
		/// DispId(-515) is the OLE stock window-handle id. Browsable(false) hides it from the
		/// property grid, and the handle travels as an Int32.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(-515),
            ComAliasName("System.Int32"),
            Browsable(false)
		]
		public virtual System.Int32 hWnd
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("hWnd", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.hWnd;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("hWnd", ActiveXInvokeKind.PropertySet);
				}
				ocx.hWnd = value;
			}
		}

		/// <summary>
		/// Dispatch ids here are not consecutive; each one mirrors the id of the matching member on
		/// the control's interface rather than a position in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(145)
		]
		public virtual TListProLibCtl.EEnvironment Environment
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Environment", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Environment;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Environment", ActiveXInvokeKind.PropertySet);
				}
				ocx.Environment = value;
			}
		}

		/// <summary>
		/// TreeLinesColor converts between OLE color and Color like the other Color properties.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(153),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color TreeLinesColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TreeLinesColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.TreeLinesColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TreeLinesColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.TreeLinesColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// DrawFocusRect is a Boolean forwarded with no repaint triggered here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(154)
		]
		public virtual System.Boolean DrawFocusRect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DrawFocusRect", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DrawFocusRect;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DrawFocusRect", ActiveXInvokeKind.PropertySet);
				}
				ocx.DrawFocusRect = value;
			}
		}

		/// <summary>
		/// _LcPresent is forwarded as a Boolean under the control's own member name.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(155)
		]
		public virtual System.Boolean _LcPresent
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("_LcPresent", ActiveXInvokeKind.PropertyGet);
				}
				return ocx._LcPresent;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("_LcPresent", ActiveXInvokeKind.PropertySet);
				}
				ocx._LcPresent = value;
			}
		}

		/// <summary>
		/// ExplorerCompatible is an EExplorer value forwarded unchanged.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(156)
		]
		public virtual TListProLibCtl.EExplorer ExplorerCompatible
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExplorerCompatible", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ExplorerCompatible;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ExplorerCompatible", ActiveXInvokeKind.PropertySet);
				}
				ocx.ExplorerCompatible = value;
			}
		}

		/// <summary>
		/// ToolTipsMode and ToolTipsViewStyle are enum values forwarded as is; the tooltip colors
		/// that follow are converted to Color.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(157)
		]
		public virtual TListProLibCtl.EToolTipsMode ToolTipsMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ToolTipsMode", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ToolTipsMode;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ToolTipsMode", ActiveXInvokeKind.PropertySet);
				}
				ocx.ToolTipsMode = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(158)
		]
		public virtual TListProLibCtl.EToolTipsViewStyle ToolTipsViewStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ToolTipsViewStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ToolTipsViewStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ToolTipsViewStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.ToolTipsViewStyle = value;
			}
		}

		/// <summary>
		/// ToolTipsForeColor and ToolTipsBackColor use the same OLE color conversion as
		/// CtlForeColor.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(159),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color ToolTipsForeColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ToolTipsForeColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.ToolTipsForeColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ToolTipsForeColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.ToolTipsForeColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(160),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color ToolTipsBackColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ToolTipsBackColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.ToolTipsBackColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ToolTipsBackColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.ToolTipsBackColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// WebAutoNavigate, WebTargetFrame and WebURLBase are forwarded unchanged; the strings are
		/// not checked or combined here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(161)
		]
		public virtual TListProLibCtl.EWebAutoNavigate WebAutoNavigate
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("WebAutoNavigate", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.WebAutoNavigate;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("WebAutoNavigate", ActiveXInvokeKind.PropertySet);
				}
				ocx.WebAutoNavigate = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(162)
		]
		public virtual System.String WebTargetFrame
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("WebTargetFrame", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.WebTargetFrame;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("WebTargetFrame", ActiveXInvokeKind.PropertySet);
				}
				ocx.WebTargetFrame = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(163)
		]
		public virtual System.String WebURLBase
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("WebURLBase", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.WebURLBase;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("WebURLBase", ActiveXInvokeKind.PropertySet);
				}
				ocx.WebURLBase = value;
			}
		}

		/// <summary>
		/// Version is exposed with a setter that forwards any Int32 written to it.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(170)
		]
		public virtual System.Int32 Version
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Version", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Version;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Version", ActiveXInvokeKind.PropertySet);
				}
				ocx.Version = value;
			}
		}

		/// <summary>
		/// Browsable(false) hides Grid from the property grid. The getter returns the control's
		/// TListGrid object itself with no conversion, and the setter hands a TListGrid reference
		/// back.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(171),
            Browsable(false)
		]
		public virtual TListProLibCtl.TListGrid Grid
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Grid", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Grid;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Grid", ActiveXInvokeKind.PropertySet);
				}
				ocx.Grid = value;
			}
		}

		/// <summary>
		/// DispId(-520) is the OLE stock appearance id; the EAppearance value is forwarded
		/// unchanged.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(-520)
		]
		public virtual TListProLibCtl.EAppearance Appearance
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Appearance;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertySet);
				}
				ocx.Appearance = value;
			}
		}

		/// <summary>
		/// LevelDefs returns the control's TListLevelDefs object as given and is hidden from the
		/// property grid.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(174),
            Browsable(false)
		]
		public virtual TListProLibCtl.TListLevelDefs LevelDefs
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("LevelDefs", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LevelDefs;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LevelDefs", ActiveXInvokeKind.PropertySet);
				}
				ocx.LevelDefs = value;
			}
		}

		/// <summary>
		/// BackPicture converts between Image and StdPicture like the other picture properties;
		/// BackPictureAlignment is a separate enum member.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(175),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image BackPicture
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackPicture", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.BackPicture);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BackPicture", ActiveXInvokeKind.PropertySet);
				}
				ocx.BackPicture = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(176)
		]
		public virtual TListProLibCtl.EBackPicAlignment BackPictureAlignment
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackPictureAlignment", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BackPictureAlignment;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BackPictureAlignment", ActiveXInvokeKind.PropertySet);
				}
				ocx.BackPictureAlignment = value;
			}
		}

		/// <summary>
		/// DefItemCellBorderStyle uses the same EBorderStyle type as BorderStyle, but they are
		/// separate members on the control and do not affect each other here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(178)
		]
		public virtual TListProLibCtl.EBorderStyle DefItemCellBorderStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellBorderStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefItemCellBorderStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellBorderStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellBorderStyle = value;
			}
		}

		/// <summary>
		/// DefItemCellPictureAlignment, DefItemCellAlignment and DefItemCellTextAlignment each use
		/// a different enum type and are forwarded unchanged.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(179)
		]
		public virtual TListProLibCtl.EPicAlignment DefItemCellPictureAlignment
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellPictureAlignment", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefItemCellPictureAlignment;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellPictureAlignment", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellPictureAlignment = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(180)
		]
		public virtual TListProLibCtl.EAlignment DefItemCellAlignment
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellAlignment", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefItemCellAlignment;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellAlignment", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellAlignment = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(181)
		]
		public virtual TListProLibCtl.ETextAlignment DefItemCellTextAlignment
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellTextAlignment", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefItemCellTextAlignment;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellTextAlignment", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellTextAlignment = value;
			}
		}

		/// <summary>
		/// GradientColorFrom and GradientColorTo use Color conversion; nothing here checks them
		/// against GradientStyle.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(182),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color GradientColorFrom
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GradientColorFrom", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.GradientColorFrom);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("GradientColorFrom", ActiveXInvokeKind.PropertySet);
				}
				ocx.GradientColorFrom = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(183),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color GradientColorTo
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GradientColorTo", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.GradientColorTo);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("GradientColorTo", ActiveXInvokeKind.PropertySet);
				}
				ocx.GradientColorTo = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(184)
		]
		public virtual TListProLibCtl.EGradientStyle GradientStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GradientStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GradientStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("GradientStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.GradientStyle = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(189)
		]
		public virtual System.Boolean TransparentBackground
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TransparentBackground", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TransparentBackground;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TransparentBackground", ActiveXInvokeKind.PropertySet);
				}
				ocx.TransparentBackground = value;
			}
		}

		/// <summary>
		/// HasGrid is a control-wide Boolean, whereas get_ItemHasGrid and set_ItemHasGrid further
		/// down address single items by index.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(193)
		]
		public virtual System.Boolean HasGrid
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HasGrid", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HasGrid;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("HasGrid", ActiveXInvokeKind.PropertySet);
				}
				ocx.HasGrid = value;
			}
		}

		/// <summary>
		/// DefItemCellBorderColor and DefItemCellBackColor are converted to Color, unlike the
		/// per-item colors further down, which stay raw Int32 values.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(195),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color DefItemCellBorderColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellBorderColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.DefItemCellBorderColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellBorderColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellBorderColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// InvBorderStyle and ShowHiddenItems are forwarded unchanged, with no effect on the
		/// indexed item members in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(198)
		]
		public virtual TListProLibCtl.EInvBorderStyle InvBorderStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("InvBorderStyle", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.InvBorderStyle;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvBorderStyle", ActiveXInvokeKind.PropertySet);
				}
				ocx.InvBorderStyle = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(199)
		]
		public virtual System.Boolean ShowHiddenItems
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowHiddenItems", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowHiddenItems;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ShowHiddenItems", ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowHiddenItems = value;
			}
		}

		/// <summary>
		/// ActiveGrid uses the same TListGrid type as Grid but is a separate member; both are
		/// hidden from the property grid.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(200),
            Browsable(false)
		]
		public virtual TListProLibCtl.TListGrid ActiveGrid
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ActiveGrid", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ActiveGrid;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ActiveGrid", ActiveXInvokeKind.PropertySet);
				}
				ocx.ActiveGrid = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(202),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color DefItemCellBackColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefItemCellBackColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.DefItemCellBackColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DefItemCellBackColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.DefItemCellBackColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// PictureListCount is an Int16, the same type that get_PictureList and set_PictureList
		/// take as their index.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(204)
		]
		public virtual System.Int16 PictureListCount
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PictureListCount", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PictureListCount;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PictureListCount", ActiveXInvokeKind.PropertySet);
				}
				ocx.PictureListCount = value;
			}
		}

		/// <summary>
		/// OLEDropMode is an EOLEDropMode value; the OLEDragDrop and OLEDragOver events are raised
		/// regardless of it in this class.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(210)
		]
		public virtual TListProLibCtl.EOLEDropMode OLEDropMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OLEDropMode;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertySet);
				}
				ocx.OLEDropMode = value;
			}
		}

		/// <summary>
		/// ColDelimiter is an Int16 rather than a string or char; the number is passed unchanged.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(211)
		]
		public virtual System.Int16 ColDelimiter
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ColDelimiter", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ColDelimiter;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ColDelimiter", ActiveXInvokeKind.PropertySet);
				}
				ocx.ColDelimiter = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(212)
		]
		public virtual System.Boolean ConvertTabsToCols
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ConvertTabsToCols", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ConvertTabsToCols;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ConvertTabsToCols", ActiveXInvokeKind.PropertySet);
				}
				ocx.ConvertTabsToCols = value;
			}
		}

		/// <summary>
		/// CurrentParent is typed System.Object, so any value can be assigned; COM interop marshals
		/// it to the control as a VARIANT.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(213)
		]
		public virtual System.Object CurrentParent
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentParent", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentParent;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentParent", ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentParent = value;
			}
		}

		/// <summary>
		/// _Dummy1 and _Dummy2 keep the control's own member names and are hidden by
		/// Browsable(false). They return the library's TListDataObject and TListValues objects
		/// unchanged.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(214),
            Browsable(false)
		]
		public virtual TListProLibCtl.TListDataObject _Dummy1
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("_Dummy1", ActiveXInvokeKind.PropertyGet);
				}
				return ocx._Dummy1;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("_Dummy1", ActiveXInvokeKind.PropertySet);
				}
				ocx._Dummy1 = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(215),
            Browsable(false)
		]
		public virtual TListProLibCtl.TListValues _Dummy2
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("_Dummy2", ActiveXInvokeKind.PropertyGet);
				}
				return ocx._Dummy2;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("_Dummy2", ActiveXInvokeKind.PropertySet);
				}
				ocx._Dummy2 = value;
			}
		}

		/// <summary>
		/// PicturePalette converts like the other picture properties.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(216),
            ComAliasName("StdType.StdPicture")
		]
		public virtual System.Drawing.Image PicturePalette
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PicturePalette", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetPictureFromIPicture(ocx.PicturePalette);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("PicturePalette", ActiveXInvokeKind.PropertySet);
				}
				ocx.PicturePalette = (StdType.StdPicture)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// TransparentBitmapColor and TransparentBitmap are separate members; setting the color
		/// does not turn the flag on here.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(217),
            ComAliasName("System.UInt32")
		]
		public virtual System.Drawing.Color TransparentBitmapColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TransparentBitmapColor", ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.TransparentBitmapColor);
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TransparentBitmapColor", ActiveXInvokeKind.PropertySet);
				}
				ocx.TransparentBitmapColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(218)
		]
		public virtual System.Boolean TransparentBitmap
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TransparentBitmap", ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TransparentBitmap;
			}
			set
			{
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TransparentBitmap", ActiveXInvokeKind.PropertySet);
				}
				ocx.TransparentBitmap = value;
			}
		}
		//-------------- End of wrapper class properties --------------

		//-------------- Start of wrapper class methods --------------

		public virtual System.Int16 AddItem2(System.Int16 shift, System.String text, System.Int32 options)
		{
			// Each wrapped method throws InvalidActiveXStateException with
			// ActiveXInvokeKind.MethodInvoke when ocx is null, then calls the same-named interface
			// member and returns its result unchanged.
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem2", ActiveXInvokeKind.MethodInvoke);
			}
			// The Int16 result comes straight from the control; no particular value is treated as
			// failure or turned into an exception here.
			System.Int16 result = ocx.AddItem2(shift, text, options);
			return result;
		}

		/// <summary>
		/// Unlike the Color properties, backColor and foreColor here are raw Int32 values passed
		/// without conversion, and fontSize is an Int16 rather than the Single used by FontSize.
		/// </summary>
		public virtual System.Int16 AddItem2Ex(System.Int16 shift, System.String text, System.Int32 options, System.String fontName, System.Int16 fontSize, System.Int32 backColor, System.Int32 foreColor)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem2Ex", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.AddItem2Ex(shift, text, options, fontName, fontSize, backColor, foreColor);
			return result;
		}

		/// <summary>
		/// Indexed COM properties cannot be declared as C# properties with arguments, so each
		/// appears as a get_/set_ pair taking the index first and the new value last as param0. The
		/// getter for ItemParent sits further down, next to get_ItemParentBM.
		/// </summary>
		public virtual void set_ItemParent(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemParent", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemParent(index, param0);
		}

		/// <summary>
		/// get_ItemVirtualCount and set_ItemVirtualCount both take the item index as an Int32 and
		/// forward it without a range check.
		/// </summary>
		public virtual System.Int32 get_ItemVirtualCount(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemVirtualCount", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemVirtualCount(index);
			return result;
		}

		public virtual void set_ItemVirtualCount(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemVirtualCount", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemVirtualCount(index, param0);
		}

		/// <summary>
		/// get_ItemVirtualParent and set_ItemVirtualParent carry a Boolean per item, separate from
		/// the Int32 ItemParent value.
		/// </summary>
		public virtual System.Boolean get_ItemVirtualParent(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemVirtualParent", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemVirtualParent(index);
			return result;
		}

		public virtual void set_ItemVirtualParent(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemVirtualParent", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemVirtualParent(index, param0);
		}

		/// <summary>
		/// ItemAlwaysHidden is a Boolean per item, while get_MarkedItemsAlwaysHidden further down
		/// returns an Int32.
		/// </summary>
		public virtual System.Boolean get_ItemAlwaysHidden(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemAlwaysHidden", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemAlwaysHidden(index);
			return result;
		}

		public virtual void set_ItemAlwaysHidden(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemAlwaysHidden", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemAlwaysHidden(index, param0);
		}

		/// <summary>
		/// HitTest takes float coordinates and an untyped varTarget, and returns whatever object
		/// the control produces, without inspecting or converting it.
		/// </summary>
		public virtual System.Object HitTest(System.Single x, System.Single y, System.Object varTarget)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("HitTest", ActiveXInvokeKind.MethodInvoke);
			}
			System.Object result = ocx.HitTest(x, y, varTarget);
			return result;
		}

		/// <summary>
		/// UpdateBackground takes no arguments and returns nothing; it only forwards after the
		/// usual null check.
		/// </summary>
		public virtual void UpdateBackground()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("UpdateBackground", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.UpdateBackground();
		}

		/// <summary>
		/// get_ItemURL and set_ItemURL pass a string per index with no URL validation here.
		/// </summary>
		public virtual System.String get_ItemURL(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemURL", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_ItemURL(index);
			return result;
		}

		public virtual void set_ItemURL(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemURL", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemURL(index, param0);
		}

		/// <summary>
		/// The per-item grid flag is independent of the control-wide HasGrid property in this
		/// class.
		/// </summary>
		public virtual System.Boolean get_ItemHasGrid(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemHasGrid", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemHasGrid(index);
			return result;
		}

		public virtual void set_ItemHasGrid(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemHasGrid", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemHasGrid(index, param0);
		}

		/// <summary>
		/// get_ItemCell returns the library's TListCellDef object as is, and set_ItemCell passes a
		/// reference back.
		/// </summary>
		public virtual TListProLibCtl.TListCellDef get_ItemCell(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemCell", ActiveXInvokeKind.MethodInvoke);
			}
			TListProLibCtl.TListCellDef result = ocx.get_ItemCell(index);
			return result;
		}

		public virtual void set_ItemCell(System.Int32 index, TListProLibCtl.TListCellDef param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemCell", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemCell(index, param0);
		}

		/// <summary>
		/// get_ItemTag and set_ItemTag carry any object per item, marshalled to the control as a
		/// VARIANT.
		/// </summary>
		public virtual System.Object get_ItemTag(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemTag", ActiveXInvokeKind.MethodInvoke);
			}
			System.Object result = ocx.get_ItemTag(index);
			return result;
		}

		public virtual void set_ItemTag(System.Int32 index, System.Object param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemTag", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemTag(index, param0);
		}

		public virtual void RefreshItems()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RefreshItems", ActiveXInvokeKind.MethodInvoke);
			}
			// Calling with no arguments still has to fill the interface's two optional parameters;
			// Type.Missing in both slots makes the COM call treat them as omitted.
			object[] paramsArray = new Object[2];
			paramsArray[0] = Type.Missing;
			paramsArray[1] = Type.Missing;
			// The method is looked up by name on the _DTList4 interface type and invoked on ocx
			// through reflection. Exceptions from the control therefore arrive wrapped in
			// TargetInvocationException, unlike the direct call in the two-argument overload.
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("RefreshItems");
			// The member returns nothing, so the reflection result is discarded.
			m.Invoke(ocx, paramsArray);
		}

		/// <summary>
		/// Both bounds go straight to the interface, and either may be Type.Missing to leave that
		/// side omitted.
		/// </summary>
		public virtual void RefreshItems(System.Object varFrom, System.Object varTo)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RefreshItems", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.RefreshItems(varFrom, varTo);
		}

		/// <summary>
		/// get_MarkedItemsAlwaysHidden returns an Int32 even though ItemAlwaysHidden is a Boolean;
		/// the value is forwarded unchanged.
		/// </summary>
		public virtual System.Int32 get_MarkedItemsAlwaysHidden(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_MarkedItemsAlwaysHidden", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_MarkedItemsAlwaysHidden(index);
			return result;
		}

		public virtual void set_MarkedItemsAlwaysHidden(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_MarkedItemsAlwaysHidden", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_MarkedItemsAlwaysHidden(index, param0);
		}

		/// <summary>
		/// get_PictureList uses an Int16 index, matching the type of PictureListCount.
		/// </summary>
		public virtual System.Drawing.Image get_PictureList(System.Int16 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_PictureList", ActiveXInvokeKind.MethodInvoke);
			}
			// The returned object is cast to StdType.StdPicture before conversion; an object that
			// does not implement it raises InvalidCastException here.
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_PictureList(index);
			// GetPictureFromIPicture produces the Image, and the outer cast only restates the
			// return type.
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_PictureList(System.Int16 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_PictureList", ActiveXInvokeKind.MethodInvoke);
			}
			// The Image is converted and cast to StdPicture first, so if that cast throws, the
			// control's picture list is never touched.
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_PictureList(index, p1);
		}

		/// <summary>
		/// get_ItemHasValue takes valueName as an object, which is passed to the control as a
		/// VARIANT without conversion.
		/// </summary>
		public virtual System.Boolean get_ItemHasValue(System.Int32 index, System.Object valueName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemHasValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemHasValue(index, valueName);
			return result;
		}

		public virtual void set_ItemHasValue(System.Int32 index, System.Object valueName, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemHasValue", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemHasValue(index, valueName, param0);
		}

		/// <summary>
		/// sortOrder is an Int16. Getter and setter both take the index and then sortOrder, with
		/// the new value last in the setter.
		/// </summary>
		public virtual System.Object get_ItemSortingKey(System.Int32 index, System.Int16 sortOrder)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemSortingKey", ActiveXInvokeKind.MethodInvoke);
			}
			System.Object result = ocx.get_ItemSortingKey(index, sortOrder);
			return result;
		}

		public virtual void set_ItemSortingKey(System.Int32 index, System.Int16 sortOrder, System.Object param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemSortingKey", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemSortingKey(index, sortOrder, param0);
		}

		/// <summary>
		/// get_ItemPrevSibling and get_ItemNextSibling return Int32 results from the control; both
		/// also have setters that forward the number.
		/// </summary>
		public virtual System.Int32 get_ItemPrevSibling(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemPrevSibling", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemPrevSibling(index);
			return result;
		}

		public virtual void set_ItemPrevSibling(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemPrevSibling", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemPrevSibling(index, param0);
		}

		public virtual System.Int32 get_ItemNextSibling(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemNextSibling", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemNextSibling(index);
			return result;
		}

		public virtual void set_ItemNextSibling(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemNextSibling", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemNextSibling(index, param0);
		}

		/// <summary>
		/// get_ItemHeight and set_ItemHeight carry a Single per item, independent of
		/// ItemImageDefHeight.
		/// </summary>
		public virtual System.Single get_ItemHeight(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemHeight", ActiveXInvokeKind.MethodInvoke);
			}
			System.Single result = ocx.get_ItemHeight(index);
			return result;
		}

		public virtual void set_ItemHeight(System.Int32 index, System.Single param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemHeight", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemHeight(index, param0);
		}

		/// <summary>
		/// get_Shift returns an Int16 per item, the same type as the shift argument of AddItem2 and
		/// FastAddItem.
		/// </summary>
		public virtual System.Int16 get_Shift(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Shift", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_Shift(index);
			return result;
		}

		public virtual void set_Shift(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Shift", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Shift(index, param0);
		}

		/// <summary>
		/// TitleText, TitleVisible, TitleWidth and TitlePicture each take an Int32 index, forwarded
		/// without comparison to ShowTitles.
		/// </summary>
		public virtual System.String get_TitleText(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_TitleText", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_TitleText(index);
			return result;
		}

		public virtual void set_TitleText(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_TitleText", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_TitleText(index, param0);
		}

		public virtual System.Boolean get_TitleVisible(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_TitleVisible", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_TitleVisible(index);
			return result;
		}

		public virtual void set_TitleVisible(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_TitleVisible", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_TitleVisible(index, param0);
		}

		public virtual System.Single get_TitleWidth(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_TitleWidth", ActiveXInvokeKind.MethodInvoke);
			}
			System.Single result = ocx.get_TitleWidth(index);
			return result;
		}

		public virtual void set_TitleWidth(System.Int32 index, System.Single param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_TitleWidth", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_TitleWidth(index, param0);
		}

		/// <summary>
		/// get_FullPath returns the control's string unchanged, and set_FullPath forwards one;
		/// PathSeparator is not applied here.
		/// </summary>
		public virtual System.String get_FullPath(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_FullPath", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_FullPath(index);
			return result;
		}

		public virtual void set_FullPath(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_FullPath", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_FullPath(index, param0);
		}

		/// <summary>
		/// get_File and set_File are indexed by an Int16 fileIndex rather than an Int32 item index,
		/// and they carry Int16 values.
		/// </summary>
		public virtual System.Int16 get_File(System.Int16 fileIndex)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_File", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_File(fileIndex);
			return result;
		}

		public virtual void set_File(System.Int16 fileIndex, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_File", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_File(fileIndex, param0);
		}

		/// <summary>
		/// get_ItemPMPicType and set_ItemPMPicType carry an Int16 per item, forwarded as is.
		/// </summary>
		public virtual System.Int16 get_ItemPMPicType(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemPMPicType", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemPMPicType(index);
			return result;
		}

		public virtual void set_ItemPMPicType(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemPMPicType", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemPMPicType(index, param0);
		}

		/// <summary>
		/// FreeBuffer takes the Int32 treeBuffer by value. IsValidBuffer, SaveBuffer and CopyBuffer
		/// also take it by value, while LoadBuffer and PasteBuffer take it by reference.
		/// </summary>
		public virtual void FreeBuffer(System.Int32 treeBuffer)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FreeBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.FreeBuffer(treeBuffer);
		}

		/// <summary>
		/// IsValidBuffer returns an Int16 rather than a Boolean, and callers get the control's
		/// number unchanged.
		/// </summary>
		public virtual System.Int16 IsValidBuffer(System.Int32 treeBuffer)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("IsValidBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.IsValidBuffer(treeBuffer);
			return result;
		}

		/// <summary>
		/// nFile is an Int16, the same type get_File returns.
		/// </summary>
		public virtual System.Int16 SaveBuffer(System.Int32 treeBuffer, System.Int16 nFile)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.SaveBuffer(treeBuffer, nFile);
			return result;
		}

		public virtual System.Int16 LoadBuffer(ref System.Int32 treeBuffer, System.Int16 nFile)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			// treeBuffer is passed by reference, so whatever the control writes into it is visible
			// in the caller's variable after the call returns.
			System.Int16 result = ocx.LoadBuffer(ref treeBuffer, nFile);
			return result;
		}

		public virtual System.Int16 CopyBuffer(System.Int32 treeBuffer)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CopyBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.CopyBuffer(treeBuffer);
			return result;
		}

		public virtual System.Int16 PasteBuffer(ref System.Int32 treeBuffer)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PasteBuffer", ActiveXInvokeKind.MethodInvoke);
			}
			// PasteBuffer passes treeBuffer by reference as well, so the control can write back
			// into the caller's variable.
			System.Int16 result = ocx.PasteBuffer(ref treeBuffer);
			return result;
		}

		/// <summary>
		/// This returns an Int16, unlike the Boolean IsClipboardAvailable property, which is a
		/// separate member on the control.
		/// </summary>
		public virtual System.Int16 IsClipboardFormatAvailable()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("IsClipboardFormatAvailable", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.IsClipboardFormatAvailable();
			return result;
		}

		/// <summary>
		/// WebGoBack and WebGoForward return the control's Int16 result directly.
		/// </summary>
		public virtual System.Int16 WebGoBack()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WebGoBack", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.WebGoBack();
			return result;
		}

		public virtual System.Int16 WebGoForward()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WebGoForward", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.WebGoForward();
			return result;
		}

		public virtual System.Int16 WebNavigate(System.String lpszURL)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WebNavigate", ActiveXInvokeKind.MethodInvoke);
			}
			// The one-argument overload fills the frame name and flags with Type.Missing so the
			// control sees them as omitted.
			System.Object[] paramsArray = new Object[3];
			paramsArray[0] = lpszURL;
			paramsArray[1] = Type.Missing;
			paramsArray[2] = Type.Missing;
			// The member is found by name on _DTList4 and invoked through reflection, so control
			// exceptions come wrapped in TargetInvocationException.
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("WebNavigate");
			// Invoke returns the result boxed as an object, and the (Int16) cast unboxes it. This
			// succeeds only if the box holds exactly an Int16; a boxed Int32 holding 0 would throw
			// InvalidCastException.
			System.Int16 result = (System.Int16)m.Invoke(ocx, paramsArray);
			return result;
		}

		public virtual System.Int16 WebNavigate(System.String lpszURL, System.Object varFrameName, System.Object varFlags)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WebNavigate", ActiveXInvokeKind.MethodInvoke);
			}
			// The full overload calls the interface directly, so exceptions from the control are
			// not wrapped.
			System.Int16 result = ocx.WebNavigate(lpszURL, varFrameName, varFlags);
			return result;
		}

		/// <summary>
		/// SaveData and LoadData forward the file name string unchanged and return the control's
		/// Int16 result.
		/// </summary>
		public virtual System.Int16 SaveData(System.String lpszFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveData", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.SaveData(lpszFileName);
			return result;
		}

		public virtual System.Int16 LoadData(System.String lpszFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadData", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.LoadData(lpszFileName);
			return result;
		}

		public virtual System.Int16 CheckRuntimeLicense(System.String lpszCode)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CheckRuntimeLicense", ActiveXInvokeKind.MethodInvoke);
			}
			// vParam is left as Type.Missing so the control treats it as omitted, the same pattern
			// as WebNavigate.
			object[] paramsArray = new Object[2];
			paramsArray[0] = lpszCode;
			paramsArray[1] = Type.Missing;
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("CheckRuntimeLicense");
			// The same exact-type unboxing rule applies to the Int16 result here.
			System.Int16 result = (System.Int16)m.Invoke(ocx, paramsArray);
			return result;
		}

		public virtual System.Int16 CheckRuntimeLicense(System.String lpszCode, System.Object vParam)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CheckRuntimeLicense", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.CheckRuntimeLicense(lpszCode, vParam);
			return result;
		}

		/// <summary>
		/// get_ItemGrid returns the TListGrid for one item, which is a separate member from the
		/// control-wide Grid property.
		/// </summary>
		public virtual TListProLibCtl.TListGrid get_ItemGrid(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemGrid", ActiveXInvokeKind.MethodInvoke);
			}
			TListProLibCtl.TListGrid result = ocx.get_ItemGrid(index);
			return result;
		}

		public virtual void set_ItemGrid(System.Int32 index, TListProLibCtl.TListGrid param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemGrid", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemGrid(index, param0);
		}

		public virtual System.Object get_ItemValues(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemValues", ActiveXInvokeKind.MethodInvoke);
			}
			// index is boxed as an Int32 into the argument array and the valueName slot holds
			// Type.Missing. The result is returned as an object without unboxing, so no cast can
			// fail here.
			object[] paramsArray = new Object[2];
			paramsArray[0] = index;
			paramsArray[1] = Type.Missing;
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("get_ItemValues");
			System.Object result = m.Invoke(ocx, paramsArray);
			return result;
		}

		public virtual System.Object get_ItemValues(System.Int32 index, System.Object valueName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemValues", ActiveXInvokeKind.MethodInvoke);
			}
			// The two-argument form calls the interface directly, with valueName passed as a
			// VARIANT.
			System.Object result = ocx.get_ItemValues(index, valueName);
			return result;
		}

		/// <summary>
		/// set_ItemValues has only this full form, so valueName must be supplied, or Type.Missing
		/// passed explicitly.
		/// </summary>
		public virtual void set_ItemValues(System.Int32 index, System.Object valueName, System.Object param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemValues", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemValues(index, valueName, param0);
		}

		/// <summary>
		/// Getter that pairs with set_ItemParent earlier in the class; returns the control's Int32
		/// value.
		/// </summary>
		public virtual System.Int32 get_ItemParent(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemParent", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemParent(index);
			return result;
		}

		/// <summary>
		/// get_ItemParentBM and set_ItemParentBM are separate from get_ItemParent and
		/// set_ItemParent and carry their own Int32 values.
		/// </summary>
		public virtual System.Int32 get_ItemParentBM(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemParentBM", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemParentBM(index);
			return result;
		}

		public virtual void set_ItemParentBM(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemParentBM", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemParentBM(index, param0);
		}

		/// <summary>
		/// The Sng, Str, Int and Lng value accessors carry Single, String, Int16 and Int32
		/// respectively; none of them converts from another in this class.
		/// </summary>
		public virtual System.Single get_ItemSngValue(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemSngValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.Single result = ocx.get_ItemSngValue(index);
			return result;
		}

		public virtual void set_ItemSngValue(System.Int32 index, System.Single param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemSngValue", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemSngValue(index, param0);
		}

		/// <summary>
		/// get_ItemSorted and set_ItemSorted carry an Int16 per item.
		/// </summary>
		public virtual System.Int16 get_ItemSorted(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemSorted", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemSorted(index);
			return result;
		}

		public virtual void set_ItemSorted(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemSorted", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemSorted(index, param0);
		}

		public virtual System.String get_ItemStrValue(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemStrValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_ItemStrValue(index);
			return result;
		}

		public virtual void set_ItemStrValue(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemStrValue", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemStrValue(index, param0);
		}

		/// <summary>
		/// get_ItemType and set_ItemType carry an Int16 per item, forwarded without mapping.
		/// </summary>
		public virtual System.Int16 get_ItemType(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemType", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemType(index);
			return result;
		}

		public virtual void set_ItemType(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemType", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemType(index, param0);
		}

		/// <summary>
		/// get_List and set_List carry the item text string for an index.
		/// </summary>
		public virtual System.String get_List(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_List", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_List(index);
			return result;
		}

		public virtual void set_List(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_List", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_List(index, param0);
		}

		/// <summary>
		/// get_ListCountEx takes an index and returns an Int32, unlike the argument-free ListCount
		/// property.
		/// </summary>
		public virtual System.Int32 get_ListCountEx(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ListCountEx", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ListCountEx(index);
			return result;
		}

		public virtual void set_ListCountEx(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ListCountEx", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ListCountEx(index, param0);
		}

		/// <summary>
		/// LoadAndAdd and LoadAndInsert are indexed members with Int16 values; reads and writes are
		/// both forwarded.
		/// </summary>
		public virtual System.Int16 get_LoadAndAdd(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_LoadAndAdd", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_LoadAndAdd(index);
			return result;
		}

		public virtual void set_LoadAndAdd(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_LoadAndAdd", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_LoadAndAdd(index, param0);
		}

		public virtual System.Int16 get_LoadAndInsert(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_LoadAndInsert", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_LoadAndInsert(index);
			return result;
		}

		public virtual void set_LoadAndInsert(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_LoadAndInsert", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_LoadAndInsert(index, param0);
		}

		/// <summary>
		/// get_MarkTag and set_MarkTag carry a string per index.
		/// </summary>
		public virtual System.String get_MarkTag(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_MarkTag", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_MarkTag(index);
			return result;
		}

		public virtual void set_MarkTag(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_MarkTag", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_MarkTag(index, param0);
		}

		/// <summary>
		/// get_Save, get_SaveOne and get_SaveSub are indexed Int16 members, and their setters
		/// forward the written number.
		/// </summary>
		public virtual System.Int16 get_Save(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Save", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_Save(index);
			return result;
		}

		public virtual void set_Save(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Save", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Save(index, param0);
		}

		public virtual System.Int16 get_SaveOne(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_SaveOne", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_SaveOne(index);
			return result;
		}

		public virtual void set_SaveOne(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_SaveOne", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_SaveOne(index, param0);
		}

		public virtual System.Int16 get_SaveSub(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_SaveSub", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_SaveSub(index);
			return result;
		}

		public virtual void set_SaveSub(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_SaveSub", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_SaveSub(index, param0);
		}

		/// <summary>
		/// get_SelItemIndex takes an Int32 and returns one; set_SelItemIndex forwards a value at
		/// that index.
		/// </summary>
		public virtual System.Int32 get_SelItemIndex(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_SelItemIndex", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_SelItemIndex(index);
			return result;
		}

		public virtual void set_SelItemIndex(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_SelItemIndex", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_SelItemIndex(index, param0);
		}

		/// <summary>
		/// SelectEx and Selected are separate Boolean indexed members on the control; setting one
		/// is not mirrored to the other here.
		/// </summary>
		public virtual System.Boolean get_SelectEx(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_SelectEx", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_SelectEx(index);
			return result;
		}

		public virtual void set_SelectEx(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_SelectEx", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_SelectEx(index, param0);
		}

		public virtual System.Boolean get_Selected(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Selected", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_Selected(index);
			return result;
		}

		public virtual void set_Selected(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Selected", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Selected(index, param0);
		}

		/// <summary>
		/// InsertItem is an indexed string member on the control, and reading and writing both go
		/// through unchanged.
		/// </summary>
		public virtual System.String get_InsertItem(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_InsertItem", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_InsertItem(index);
			return result;
		}

		public virtual void set_InsertItem(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_InsertItem", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_InsertItem(index, param0);
		}

		/// <summary>
		/// get_IsItemVisible also has a setter, set_IsItemVisible, which forwards a Boolean for the
		/// index.
		/// </summary>
		public virtual System.Boolean get_IsItemVisible(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_IsItemVisible", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_IsItemVisible(index);
			return result;
		}

		public virtual void set_IsItemVisible(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_IsItemVisible", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_IsItemVisible(index, param0);
		}

		/// <summary>
		/// get_ItemBM and set_ItemBM carry an Int32 per index.
		/// </summary>
		public virtual System.Int32 get_ItemBM(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemBM", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemBM(index);
			return result;
		}

		public virtual void set_ItemBM(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemBM", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemBM(index, param0);
		}

		/// <summary>
		/// Per-item colors are raw Int32 values here, not converted to Color as the control-wide
		/// color properties are.
		/// </summary>
		public virtual System.Int32 get_ItemBackColor(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemBackColor", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemBackColor(index);
			return result;
		}

		public virtual void set_ItemBackColor(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemBackColor", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemBackColor(index, param0);
		}

		/// <summary>
		/// get_ItemEditText carries an Int16, not a string, per item.
		/// </summary>
		public virtual System.Int16 get_ItemEditText(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemEditText", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemEditText(index);
			return result;
		}

		public virtual void set_ItemEditText(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemEditText", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemEditText(index, param0);
		}

		/// <summary>
		/// The ItemFont* setters each change one attribute of one item; no shared font object is
		/// built here.
		/// </summary>
		public virtual System.Boolean get_ItemFontBold(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontBold", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemFontBold(index);
			return result;
		}

		public virtual void set_ItemFontBold(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontBold", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontBold(index, param0);
		}

		public virtual System.Boolean get_ItemFontItalic(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontItalic", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemFontItalic(index);
			return result;
		}

		public virtual void set_ItemFontItalic(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontItalic", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontItalic(index, param0);
		}

		public virtual System.String get_ItemFontName(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontName", ActiveXInvokeKind.MethodInvoke);
			}
			System.String result = ocx.get_ItemFontName(index);
			return result;
		}

		public virtual void set_ItemFontName(System.Int32 index, System.String param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontName", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontName(index, param0);
		}

		/// <summary>
		/// get_ItemFontSize is a Single, unlike the Int16 font size taken by AddItem2Ex and
		/// FastAddItemEx.
		/// </summary>
		public virtual System.Single get_ItemFontSize(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontSize", ActiveXInvokeKind.MethodInvoke);
			}
			System.Single result = ocx.get_ItemFontSize(index);
			return result;
		}

		public virtual void set_ItemFontSize(System.Int32 index, System.Single param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontSize", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontSize(index, param0);
		}

		public virtual System.Boolean get_ItemFontStrike(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontStrike", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemFontStrike(index);
			return result;
		}

		public virtual void set_ItemFontStrike(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontStrike", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontStrike(index, param0);
		}

		public virtual System.Boolean get_ItemFontUnder(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemFontUnder", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ItemFontUnder(index);
			return result;
		}

		public virtual void set_ItemFontUnder(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemFontUnder", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemFontUnder(index, param0);
		}

		/// <summary>
		/// get_ItemForeColor and set_ItemForeColor also use raw Int32 colors without conversion.
		/// </summary>
		public virtual System.Int32 get_ItemForeColor(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemForeColor", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemForeColor(index);
			return result;
		}

		public virtual void set_ItemForeColor(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemForeColor", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemForeColor(index, param0);
		}

		/// <summary>
		/// The value is an Int16, so only -32768 to 32767 can be passed, while ItemLngValue carries
		/// a full Int32.
		/// </summary>
		public virtual System.Int16 get_ItemIntValue(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemIntValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemIntValue(index);
			return result;
		}

		public virtual void set_ItemIntValue(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemIntValue", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemIntValue(index, param0);
		}

		public virtual System.Int32 get_ItemLngValue(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemLngValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemLngValue(index);
			return result;
		}

		public virtual void set_ItemLngValue(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemLngValue", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemLngValue(index, param0);
		}

		/// <summary>
		/// get_ItemMark and set_ItemMark carry an Int32 per index.
		/// </summary>
		public virtual System.Int32 get_ItemMark(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemMark", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_ItemMark(index);
			return result;
		}

		public virtual void set_ItemMark(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemMark", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemMark(index, param0);
		}

		/// <summary>
		/// get_ItemMultiLine carries an Int16 per item, whereas DefMultiLine is a Boolean.
		/// </summary>
		public virtual System.Int16 get_ItemMultiLine(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemMultiLine", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_ItemMultiLine(index);
			return result;
		}

		public virtual void set_ItemMultiLine(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemMultiLine", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ItemMultiLine(index, param0);
		}

		/// <summary>
		/// get_Add and set_Add form an indexed Int32 member, and both directions are forwarded.
		/// </summary>
		public virtual System.Int32 get_Add(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Add", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_Add(index);
			return result;
		}

		public virtual void set_Add(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Add", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Add(index, param0);
		}

		/// <summary>
		/// get_Clipboard and set_Clipboard carry an Int16 per index.
		/// </summary>
		public virtual System.Int16 get_Clipboard(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Clipboard", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_Clipboard(index);
			return result;
		}

		public virtual void set_Clipboard(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Clipboard", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Clipboard(index, param0);
		}

		/// <summary>
		/// get_CoerceIndex takes an Int16 index where most indexed members take an Int32, so index
		/// values above 32767 cannot be passed.
		/// </summary>
		public virtual System.Int32 get_CoerceIndex(System.Int16 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_CoerceIndex", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_CoerceIndex(index);
			return result;
		}

		public virtual void set_CoerceIndex(System.Int16 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_CoerceIndex", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_CoerceIndex(index, param0);
		}

		/// <summary>
		/// get_CopyItem, get_CopyItemSub and get_CopyOne each carry an Int32 per index, with
		/// setters that forward it.
		/// </summary>
		public virtual System.Int32 get_CopyItem(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_CopyItem", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_CopyItem(index);
			return result;
		}

		public virtual void set_CopyItem(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_CopyItem", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_CopyItem(index, param0);
		}

		public virtual System.Int32 get_CopyItemSub(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_CopyItemSub", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_CopyItemSub(index);
			return result;
		}

		public virtual void set_CopyItemSub(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_CopyItemSub", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_CopyItemSub(index, param0);
		}

		public virtual System.Int32 get_CopyOne(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_CopyOne", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_CopyOne(index);
			return result;
		}

		public virtual void set_CopyOne(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_CopyOne", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_CopyOne(index, param0);
		}

		/// <summary>
		/// get_Expand and get_ExpandEx are separate Boolean indexed members on the control.
		/// </summary>
		public virtual System.Boolean get_Expand(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Expand", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_Expand(index);
			return result;
		}

		public virtual void set_Expand(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Expand", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Expand(index, param0);
		}

		public virtual System.Boolean get_ExpandEx(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ExpandEx", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_ExpandEx(index);
			return result;
		}

		public virtual void set_ExpandEx(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ExpandEx", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_ExpandEx(index, param0);
		}

		/// <summary>
		/// get_HasSubItems and set_HasSubItems carry a Boolean per index.
		/// </summary>
		public virtual System.Boolean get_HasSubItems(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_HasSubItems", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.get_HasSubItems(index);
			return result;
		}

		public virtual void set_HasSubItems(System.Int32 index, System.Boolean param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_HasSubItems", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_HasSubItems(index, param0);
		}

		/// <summary>
		/// get_Image uses the same cast-then-convert steps as get_PictureList.
		/// </summary>
		public virtual System.Drawing.Image get_Image(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Image", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_Image(index);
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_Image(System.Int32 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Image", ActiveXInvokeKind.MethodInvoke);
			}
			// The Image is converted and cast before the control is called, so a failed cast
			// leaves the item's image untouched.
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_Image(index, p1);
		}

		/// <summary>
		/// get_InvImage and set_InvImage use the same picture conversion per item.
		/// </summary>
		public virtual System.Drawing.Image get_InvImage(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_InvImage", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_InvImage(index);
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_InvImage(System.Int32 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_InvImage", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_InvImage(index, p1);
		}

		/// <summary>
		/// get_ItemPicValue and set_ItemPicValue convert between Image and StdPicture for one item.
		/// </summary>
		public virtual System.Drawing.Image get_ItemPicValue(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_ItemPicValue", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_ItemPicValue(index);
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_ItemPicValue(System.Int32 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_ItemPicValue", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_ItemPicValue(index, p1);
		}

		/// <summary>
		/// get_MarkPicture and set_MarkPicture convert the picture for an index in the same way.
		/// </summary>
		public virtual System.Drawing.Image get_MarkPicture(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_MarkPicture", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_MarkPicture(index);
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_MarkPicture(System.Int32 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_MarkPicture", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_MarkPicture(index, p1);
		}

		/// <summary>
		/// get_TitlePicture and set_TitlePicture convert the picture for a title index.
		/// </summary>
		public virtual System.Drawing.Image get_TitlePicture(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_TitlePicture", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p = (StdType.StdPicture) ocx.get_TitlePicture(index);
			return (System.Drawing.Image)AxHost.GetPictureFromIPicture(p);
		}

		public virtual void set_TitlePicture(System.Int32 index, System.Drawing.Image param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_TitlePicture", ActiveXInvokeKind.MethodInvoke);
			}
			StdType.StdPicture p1 = (StdType.StdPicture)AxHost.GetIPictureFromPicture(param0);
			ocx.set_TitlePicture(index, p1);
		}

		/// <summary>
		/// get_Indent and set_Indent carry an Int16 per index.
		/// </summary>
		public virtual System.Int16 get_Indent(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Indent", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.get_Indent(index);
			return result;
		}

		public virtual void set_Indent(System.Int32 index, System.Int16 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Indent", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Indent(index, param0);
		}

		/// <summary>
		/// get_Insert and set_Insert carry an Int32 per index.
		/// </summary>
		public virtual System.Int32 get_Insert(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_Insert", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.get_Insert(index);
			return result;
		}

		public virtual void set_Insert(System.Int32 index, System.Int32 param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_Insert", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_Insert(index, param0);
		}

		/// <summary>
		/// The constructor registers this method as the about-box callback, so reaching it before
		/// ocx is attached throws instead of showing anything.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}

		/// <summary>
		/// Refresh forwards to the control's own Refresh member and does nothing else.
		/// </summary>
		public virtual void Refresh()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Refresh", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Refresh();
		}

		public virtual void AddItem(System.String itemText)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", ActiveXInvokeKind.MethodInvoke);
			}
			// The one-argument overload leaves index as Type.Missing, so the control receives it
			// as omitted.
			object[] paramsArray = new Object[2];
			paramsArray[0] = itemText;
			paramsArray[1] = Type.Missing;
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("AddItem");
			// Reflection invocation, so exceptions from the control surface as
			// TargetInvocationException.
			m.Invoke(ocx, paramsArray);
		}

		public virtual void AddItem(System.String itemText, System.Object index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", ActiveXInvokeKind.MethodInvoke);
			}
			// index is typed object and is passed directly, so a number or Type.Missing can be
			// given.
			ocx.AddItem(itemText, index);
		}

		/// <summary>
		/// IsValidBM returns a Boolean, unlike IsValidBuffer, which returns an Int16.
		/// </summary>
		public virtual System.Boolean IsValidBM(System.Int32 hTreeBookmark)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("IsValidBM", ActiveXInvokeKind.MethodInvoke);
			}
			System.Boolean result = ocx.IsValidBM(hTreeBookmark);
			return result;
		}

		/// <summary>
		/// OnDragOver and OnDragDrop are ordinary public methods that forward coordinates to the
		/// control; they are not overrides and are not wired to any event in this class.
		/// </summary>
		public virtual void OnDragOver(System.Single x, System.Single y, System.Int16 state)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OnDragOver", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.OnDragOver(x, y, state);
		}

		public virtual void OnDragDrop(System.Single x, System.Single y)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OnDragDrop", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.OnDragDrop(x, y);
		}

		/// <summary>
		/// BeforeDrag takes no arguments and forwards after the null check.
		/// </summary>
		public virtual void BeforeDrag()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BeforeDrag", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.BeforeDrag();
		}

		/// <summary>
		/// Clear forwards to the control; this class holds no item state of its own to reset.
		/// </summary>
		public virtual void Clear()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Clear", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Clear();
		}

		/// <summary>
		/// FindItem forwards the search text, Int16 flags and Int32 range unchanged and returns the
		/// control's Int32 result.
		/// </summary>
		public virtual System.Int32 FindItem(System.String findWhat, System.Int16 nFlags, System.Int32 nFromIndex, System.Int32 nToIndex)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FindItem", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.FindItem(findWhat, nFlags, nFromIndex, nToIndex);
			return result;
		}

		public virtual System.Int32 FindValue(System.Object findWhat, System.Int16 nFlags, System.Int32 nFromIndex, System.Int32 nToIndex)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FindValue", ActiveXInvokeKind.MethodInvoke);
			}
			// The array holds the five interface parameters in order, each boxed with its declared
			// type, and the valueName slot is set to Type.Missing.
			object[] paramsArray = new Object[5];
			paramsArray[0] = findWhat;
			paramsArray[1] = nFlags;
			paramsArray[2] = nFromIndex;
			paramsArray[3] = nToIndex;
			paramsArray[4] = Type.Missing;
			System.Type t = typeof(TListProLibCtl._DTList4);
			System.Reflection.MethodInfo m = t.GetMethod("FindValue");
			// Unboxing to Int32 requires the boxed result to be exactly an Int32.
			System.Int32 result = (System.Int32)m.Invoke(ocx, paramsArray);
			return result;
		}

		public virtual System.Int32 FindValue(System.Object findWhat, System.Int16 nFlags, System.Int32 nFromIndex, System.Int32 nToIndex, System.Object valueName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FindValue", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.FindValue(findWhat, nFlags, nFromIndex, nToIndex, valueName);
			return result;
		}

		/// <summary>
		/// GetItemByXY takes Int16 coordinates and an Int16 type, whereas HitTest takes Single
		/// coordinates.
		/// </summary>
		public virtual System.Int32 GetItemByXY(System.Int16 nX, System.Int16 nY, System.Int16 nType)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetItemByXY", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.GetItemByXY(nX, nY, nType);
			return result;
		}

		public virtual System.Int16 GetItemRect(System.Int32 index, System.Int16 nOpts, ref System.Int16 pRect)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetItemRect", ActiveXInvokeKind.MethodInvoke);
			}
			// pRect is passed by reference, so the control can write into the caller's Int16
			// variable.
			System.Int16 result = ocx.GetItemRect(index, nOpts, ref pRect);
			return result;
		}

		/// <summary>
		/// IndexByBM returns the control's Int32 for the given hTreeBookmark value.
		/// </summary>
		public virtual System.Int32 IndexByBM(System.Int32 hTreeBookmark)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("IndexByBM", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.IndexByBM(hTreeBookmark);
			return result;
		}

		/// <summary>
		/// RemoveItem forwards the Int32 index without a range check here.
		/// </summary>
		public virtual void RemoveItem(System.Int32 index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RemoveItem", ActiveXInvokeKind.MethodInvoke);
			}
			ocx.RemoveItem(index);
		}

		/// <summary>
		/// TranslateIndex takes two Int16 method codes and an Int32 index and returns the control's
		/// Int32.
		/// </summary>
		public virtual System.Int32 TranslateIndex(System.Int16 nFromIndexMethod, System.Int16 nToIndexMethod, System.Int32 nFromIndex)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("TranslateIndex", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.TranslateIndex(nFromIndexMethod, nToIndexMethod, nFromIndex);
			return result;
		}

		/// <summary>
		/// DropTarget returns the control's Int32 directly.
		/// </summary>
		public virtual System.Int32 DropTarget()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DropTarget", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int32 result = ocx.DropTarget();
			return result;
		}

		/// <summary>
		/// FastAddItem has the same parameters and result type as AddItem2 but calls a separate
		/// interface member.
		/// </summary>
		public virtual System.Int16 FastAddItem(System.Int16 shift, System.String text, System.Int32 options)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FastAddItem", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.FastAddItem(shift, text, options);
			return result;
		}

		/// <summary>
		/// FastAddItemEx mirrors AddItem2Ex, including raw Int32 colors and an Int16 font size.
		/// </summary>
		public virtual System.Int16 FastAddItemEx(System.Int16 shift, System.String text, System.Int32 options, System.String fontName, System.Int16 fontSize, System.Int32 backColor, System.Int32 foreColor)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("FastAddItemEx", ActiveXInvokeKind.MethodInvoke);
			}
			System.Int16 result = ocx.FastAddItemEx(shift, text, options, fontName, fontSize, backColor, foreColor);
			return result;
		}
		//-------------- End of wrapper class methods --------------

		//-------------- Start overriden wrapper class methods -----

		// STEP 1. Create sink to receive events from ActiveX
		protected override void CreateSink() 
		{
			// The sink and the connection are built inside one try. An exception from either is
			// discarded, which leaves the public events with nothing to raise them;
			// eventMulticaster may then be set while cookie stays null.
			try {
				// The sink is handed this instance.
				eventMulticaster = new AxTListEventMulticaster(this);
				// ConnectionPointCookie connects eventMulticaster to ocx for the _DTList4Events
				// interface, so ocx must already have been assigned by AttachInterfaces for the
				// connection to be made.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(_DTList4Events));
			}
			catch (Exception) {
			}
		}

		// STEP 2. Detach sink before we go
		protected override void DetachSink() 
		{
			// Disconnect is called on cookie. If CreateSink never set cookie, the resulting
			// NullReferenceException is caught along with everything else, so DetachSink does not
			// propagate exceptions.
			try {
				cookie.Disconnect();
			} catch (Exception) {
			}
		}

		// STEP 3. Obtain handle to underlying ActiveX object
		protected override void AttachInterfaces() 
		{
			// The result of GetOcx() is cast to _DTList4. If the call or the cast fails, the
			// exception is dropped and ocx stays null, after which most properties and methods
			// throw InvalidActiveXStateException and Font and Enabled return base values.
			try {
				ocx = (TListProLibCtl._DTList4)GetOcx();
			}
			catch (Exception) {
			}
		}

        // STEP 4. Raise Wrapped Events 
		internal void RaiseOnMouseDownEvent(object sender, _DTList4Events_MouseDownEvent e) {
			// Each RaiseOn method passes sender and the argument object through unchanged to every
			// subscriber; with no subscriber, the call does nothing.
			if (MouseDownEvent != null) MouseDownEvent(sender, e);
		}  
		internal void RaiseOnMouseMoveEvent(object sender, _DTList4Events_MouseMoveEvent e) {
			if (MouseMoveEvent != null) MouseMoveEvent(sender, e);
		} 
		internal void RaiseOnMouseUpEvent(object sender, _DTList4Events_MouseUpEvent e) {
			if (MouseUpEvent != null) MouseUpEvent(sender, e);
		}
		internal void RaiseOnKeyDownEvent(object sender, _DTList4Events_KeyDownEvent e) {
			if (KeyDownEvent != null) KeyDownEvent(sender, e);
		} 
		internal void RaiseOnKeyPressEvent(object sender, _DTList4Events_KeyPressEvent e) {
			if (KeyPressEvent != null) KeyPressEvent(sender, e);
		}  
		internal void RaiseOnKeyUpEvent(object sender, _DTList4Events_KeyUpEvent e) {
			if (KeyUpEvent != null) KeyUpEvent(sender, e);
		} 
		/// <summary>
		/// PictureClick and the other EventHandler-based events receive whatever System.EventArgs
		/// the caller supplies.
		/// </summary>
		internal void RaiseOnPictureClick(object sender, System.EventArgs e) {
			if (PictureClick != null) PictureClick(sender, e);
		}
		internal void RaiseOnPictureDblClick(object sender, System.EventArgs e) {
			if (PictureDblClick != null) PictureDblClick(sender, e);
		}
		internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
			if (ClickEvent != null) ClickEvent(sender, e);
		}
		internal void RaiseOnDblClick(object sender, System.EventArgs e) {
			if (DblClick != null) DblClick(sender, e);
		}
		internal void RaiseOnHScroll(object sender, _DTList4Events_HScrollEvent e) {
			if (HScroll != null) HScroll(sender, e);
		} 
		internal void RaiseOnVScroll(object sender, _DTList4Events_VScrollEvent e) {
			if (VScroll != null) VScroll(sender, e);
		}  
		/// <summary>
		/// AfterEditing and the EditingKey* events forward the control's own argument types without
		/// copying them.
		/// </summary>
		internal void RaiseOnAfterEditing(object sender, _DTList4Events_AfterEditingEvent e) {
			if (AfterEditing != null) AfterEditing(sender, e);
		}
		internal void RaiseOnEditingKeyDown(object sender, _DTList4Events_EditingKeyDownEvent e) {
			if (EditingKeyDown != null) EditingKeyDown(sender, e);
		} 
		internal void RaiseOnEditingKeyPress(object sender, _DTList4Events_EditingKeyPressEvent e) {
			if (EditingKeyPress != null) EditingKeyPress(sender, e);
		}  
		internal void RaiseOnEditingKeyUp(object sender, _DTList4Events_EditingKeyUpEvent e) {
			if (EditingKeyUp != null) EditingKeyUp(sender, e);
		} 
		/// <summary>
		/// Collapse and ExpandEvent are raised only through these methods; nothing here changes
		/// item state when they fire.
		/// </summary>
		internal void RaiseOnCollapse(object sender, _DTList4Events_CollapseEvent e) {
			if (Collapse != null) Collapse(sender, e);
		} 
		internal void RaiseOnExpandEvent(object sender, _DTList4Events_ExpandEvent e) {
			if (ExpandEvent != null) ExpandEvent(sender, e);
		} 
		internal void RaiseOnMarkClick(object sender, _DTList4Events_MarkClickEvent e) {
			if (MarkClick != null) MarkClick(sender, e);
		}
		internal void RaiseOnMarkDblClick(object sender, _DTList4Events_MarkDblClickEvent e) {
			if (MarkDblClick != null) MarkDblClick(sender, e);
		} 
		internal void RaiseOnPlusMinusClick(object sender, _DTList4Events_PlusMinusClickEvent e) {
			if (PlusMinusClick != null) PlusMinusClick(sender, e);
		}
		internal void RaiseOnPlusMinusDblClick(object sender, _DTList4Events_PlusMinusDblClickEvent e) {
			if (PlusMinusDblClick != null) PlusMinusDblClick(sender, e);
		} 
		/// <summary>
		/// RequestEditing forwards its argument object as received, so any subscriber sees the same
		/// instance the caller passed.
		/// </summary>
		internal void RaiseOnRequestEditing(object sender, _DTList4Events_RequestEditingEvent e) {
			if (RequestEditing != null) RequestEditing(sender, e);
		}
		internal void RaiseOnGridCellClick(object sender, _DTList4Events_GridCellClickEvent e) {
			if (GridCellClick != null) GridCellClick(sender, e);
		} 
		internal void RaiseOnItemClick(object sender, _DTList4Events_ItemClickEvent e) {
			if (ItemClick != null) ItemClick(sender, e);
		}
		/// <summary>
		/// ItemQueryData forwards its argument object unchanged to the subscribers.
		/// </summary>
		internal void RaiseOnItemQueryData(object sender, _DTList4Events_ItemQueryDataEvent e) {
			if (ItemQueryData != null) ItemQueryData(sender, e);
		} 
		/// <summary>
		/// OLEDragDrop and OLEDragOver are raised independently of OLEDropMode, since these methods
		/// check only for subscribers.
		/// </summary>
		internal void RaiseOnOLEDragDrop(object sender, _DTList4Events_OLEDragDropEvent e) {
			if (OLEDragDrop != null) OLEDragDrop(sender, e);
		} 
		internal void RaiseOnOLEDragOver(object sender, _DTList4Events_OLEDragOverEvent e) {
			if (OLEDragOver != null) OLEDragOver(sender, e);
		} 
		internal void RaiseOnGridCellDblClick(object sender, _DTList4Events_GridCellDblClickEvent e) {
			if (GridCellDblClick != null) GridCellDblClick(sender, e);
		} 
		/// <summary>
		/// ItemDblClick follows the same subscriber check as every other RaiseOn method.
		/// </summary>
		internal void RaiseOnItemDblClick(object sender, _DTList4Events_ItemDblClickEvent e) {
			if (ItemDblClick != null) ItemDblClick(sender, e);
		} 
	}	
}

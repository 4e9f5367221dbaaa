/*
 * Wraps an ActiveX graph control as a Windows Forms component and reaches it through the
 * GraphLib._DGraph interface held in ocx. Every public property and public method except Enabled
 * first checks that ocx is set and then forwards the call unchanged; otherwise it throws
 * InvalidActiveXStateException with the member name and access kind. AttachInterfaces fills ocx.
 * CreateSink then reads ocx to build an AxGraphEventMulticaster and a connection-point cookie for
 * _DGraphEvents, and DetachSink disconnects that cookie, so AttachInterfaces must have run first
 * for the sink to be built on the live control. Handlers for the eight events live in private
 * delegate fields, and the internal RaiseOn methods invoke them.
 */
namespace AxGraphLib {
    using Microsoft.Win32;
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Windows.Forms;
    using AxHost = Stubs.ActiveX.AxHostStandIn;
    
    
    /// <summary>
    /// DefaultProperty names _QuickData, the member with DispId 0, which in COM automation is the
    /// default (value) member. The identifier in ClsidAttribute is the same string the constructor
    /// passes to the base, and the two must stay identical. DesignTimeVisible(true) lets designers
    /// show the component.
    /// </summary>
    [DefaultProperty("_QuickData")]
    [DesignTimeVisible(true)]
    [ClsidAttribute("{0842d100-1e19-101b-9aaf-1a1626551e7c}")]
    public class AxGraph : AxHost {
        
        /// <summary>
        /// Null from construction until AttachInterfaces casts the result of GetOcx() to this
        /// interface. It stays null if that cast or call fails, because the failure is swallowed
        /// there. Every forwarding member tests this field before use.
        /// </summary>
        private GraphLib._DGraph ocx;
        
        /// <summary>
        /// Created in CreateSink and given this control. Keeping it in a field means the object
        /// handed to the connection point stays referenced by the control for as long as the
        /// control holds it.
        /// </summary>
        private AxGraphEventMulticaster eventMulticaster;

        /// <summary>
        /// Set by CreateSink and read only by DetachSink. It is null if CreateSink never ran or its
        /// constructor threw on the first attempt. In that case Disconnect raises a
        /// NullReferenceException, and DetachSink's catch absorbs it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Backing delegate for ClickEvent. It is null while no handler is attached, which is why
        /// RaiseOnClickEvent checks it before invoking.
        /// </summary>
        private System.EventHandler clickEvent;
        
        /// <summary>
        /// Backing delegate for DblClick, a plain System.EventHandler like clickEvent. Its name has
        /// no Event suffix, but it is handled the same way.
        /// </summary>
        private System.EventHandler dblClick;
        
        /// <summary>
        /// The key and mouse fields use the control's own delegate types. Their Raise methods take
        /// matching _DGraphEvents_*Event argument objects rather than System.EventArgs.
        /// </summary>
        private _DGraphEvents_KeyDownEventHandler keyDownEvent;
        
        private _DGraphEvents_KeyPressEventHandler keyPressEvent;
        
        private _DGraphEvents_KeyUpEventHandler keyUpEvent;
        
        private _DGraphEvents_MouseDownEventHandler mouseDownEvent;
        
        private _DGraphEvents_MouseMoveEventHandler mouseMoveEvent;
        
        private _DGraphEvents_MouseUpEventHandler mouseUpEvent;

        /// <summary>
        /// Passes the control's class identifier to the base as a string without braces, the same
        /// value carried by ClsidAttribute on the class.
        /// </summary>
        public AxGraph() : 
                base("0842d100-1e19-101b-9aaf-1a1626551e7c") {
            // Registers AboutBox with the base. AboutBox itself throws
            // InvalidActiveXStateException whenever it runs before ocx is attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        /// Shows the pattern used by nearly every property below. The designer attribute Hidden
        /// keeps the value out of designer-serialized code, and DispId 1 is the dispatch identifier
        /// of the member on the control. The getter and setter each test ocx and forward without
        /// conversion. The wrapper has no try or catch, so any exception the control raises during
        /// the call reaches the caller unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual GraphLib.AutoIncConstants AutoInc {
            get {
                // Without this test the next line would throw NullReferenceException. The check
                // turns a call before attachment into a named InvalidActiveXStateException.
                if ((this.ocx == null)) {
                    // PropertyGet here and PropertySet in the setter tell the exception which
                    // direction of access failed for the named member.
                    throw new AxHost.InvalidActiveXStateException("AutoInc", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoInc;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AutoInc", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoInc = value;
            }
        }
        
        /// <summary>
        /// Enum-typed like AutoInc. C# still lets a caller cast any integer to BackgroundConstants,
        /// and such a value is forwarded with no range check on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual GraphLib.BackgroundConstants Background {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Background", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Background;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Background", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Background = value;
            }
        }
        
        /// <summary>
        /// String values, including null or empty ones, are forwarded exactly as given. This
        /// wrapper does no validation of text before it reaches the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        public virtual string BottomTitle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BottomTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BottomTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BottomTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BottomTitle = value;
            }
        }
        
        /// <summary>
        /// The scalar ColorData and the indexed get_Color/set_Color pair further down go through
        /// different members of ocx. Any link between them is kept by the control, not by this
        /// class.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.ColorDataConstants ColorData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ColorData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColorData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ColorData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColorData = value;
            }
        }
        
        /// <summary>
        /// Has a setter as well as a getter. Whether the control accepts a write is decided by the
        /// control, and any error it reports propagates out of the setter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual string CtlVersion {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CtlVersion;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlVersion", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CtlVersion = value;
            }
        }
        
        /// <summary>
        /// Enum-typed and forwarded as given. Any effect of writing DataReset on other properties
        /// happens inside the control, and this class caches nothing that could go stale.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        public virtual GraphLib.DataResetConstants DataReset {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DataReset", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DataReset;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DataReset", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DataReset = value;
            }
        }
        
        /// <summary>
        /// Each property read goes to the control again. The wrapper keeps no copy, so reading
        /// DrawMode right after setting it returns whatever the control now reports.
        /// </summary>
        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.DrawModeConstants DrawMode {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DrawMode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DrawMode = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        public virtual GraphLib.DrawStyleConstants DrawStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DrawStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DrawStyle = value;
            }
        }
        
        /// <summary>
        /// Declared short, so values outside -32768 to 32767 need an explicit cast from int. Such a
        /// cast wraps: for example (short)40000 becomes 40000 - 65536 = -25536, and that is the
        /// value forwarded.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        public virtual short ExtraData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ExtraData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExtraData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ExtraData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExtraData = value;
            }
        }
        
        /// <summary>
        /// Takes the GraphLib enum, while the indexed get_FFamily/set_FFamily pair further down
        /// takes and returns short. The two reach the control through different members of ocx.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(10)]
        public virtual GraphLib.FontFamilyConstants FontFamily {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontFamily", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontFamily;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontFamily", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontFamily = value;
            }
        }
        
        /// <summary>
        /// Declared short, so the same cast and wrap rule as ExtraData applies before the value
        /// reaches the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        public virtual short FontSize {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontSize = value;
            }
        }
        
        [DispId(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.FontStyleConstants FontStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontStyle = value;
            }
        }
        
        /// <summary>
        /// Enum-typed and forwarded as given, with no check here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        public virtual GraphLib.FontUseConstants FontUse {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontUse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontUse;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontUse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontUse = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(14)]
        public virtual GraphLib.ForegroundConstants Foreground {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Foreground", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Foreground;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Foreground", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Foreground = value;
            }
        }
        
        /// <summary>
        /// String forwarded as given. A null value reaches the control as null.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(15)]
        public virtual string GraphCaption {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphCaption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphCaption;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphCaption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphCaption = value;
            }
        }
        
        /// <summary>
        /// Declared float (single precision, about seven significant digits). A double supplied by
        /// the caller must be cast first: for example 1234567.89 becomes about 1234568 as a float
        /// before it is forwarded.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(16)]
        public virtual float GraphData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphData = value;
            }
        }
        
        /// <summary>
        /// Declared short, whereas GraphType uses an enum. Any short value is passed through, and
        /// the control alone decides what is accepted.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(17)]
        public virtual short GraphStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphStyle = value;
            }
        }
        
        [DispId(18)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string GraphTitle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphTitle = value;
            }
        }
        
        /// <summary>
        /// Enum-typed and forwarded without checks. Any redraw or reset that follows a change is
        /// the control's own behavior.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(19)]
        public virtual GraphLib.GraphTypeConstants GraphType {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GraphType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphType = value;
            }
        }
        
        [DispId(20)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.GridStyleConstants GridStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GridStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GridStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridStyle = value;
            }
        }
        
        /// <summary>
        /// A string path or name forwarded unchanged. This class neither opens the file nor checks
        /// that it exists.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(21)]
        public virtual string ImageFile {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ImageFile", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ImageFile;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ImageFile", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ImageFile = value;
            }
        }
        
        [DispId(22)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.IndexStyleConstants IndexStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IndexStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IndexStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IndexStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IndexStyle = value;
            }
        }
        
        /// <summary>
        /// Declared short. Zero or negative values are forwarded, because nothing here rejects
        /// them.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(23)]
        public virtual short LabelEvery {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LabelEvery", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LabelEvery;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LabelEvery", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LabelEvery = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(24)]
        public virtual GraphLib.LabelsConstants Labels {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Labels", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Labels;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Labels", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Labels = value;
            }
        }
        
        /// <summary>
        /// Scalar string counterpart to the indexed get_Label/set_Label pair. Both are forwarded
        /// independently to different ocx members.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(25)]
        public virtual string LabelText {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LabelText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LabelText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LabelText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LabelText = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(26)]
        public virtual string LeftTitle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LeftTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LeftTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LeftTitle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(27)]
        public virtual GraphLib.LegendStyleConstants LegendStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LegendStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LegendStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendStyle = value;
            }
        }
        
        /// <summary>
        /// Scalar string counterpart to the indexed get_Legend/set_Legend pair, forwarded
        /// independently.
        /// </summary>
        [DispId(28)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string LegendText {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LegendText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LegendText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendText = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(29)]
        public virtual GraphLib.LineStatsConstants LineStats {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LineStats", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LineStats;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LineStats", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LineStats = value;
            }
        }
        
        /// <summary>
        /// Declared short and forwarded without bounds. A negative or zero count reaches the
        /// control as written.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(30)]
        public virtual short NumPoints {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumPoints", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NumPoints;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumPoints", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NumPoints = value;
            }
        }
        
        /// <summary>
        /// Like NumPoints, any short value, including zero or a negative one, goes straight to the
        /// control.
        /// </summary>
        [DispId(31)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short NumSets {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumSets", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NumSets;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumSets", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NumSets = value;
            }
        }
        
        /// <summary>
        /// Enum-typed and forwarded as given.
        /// </summary>
        [DispId(32)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual GraphLib.PaletteConstants Palette {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Palette", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Palette;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Palette", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Palette = value;
            }
        }
        
        /// <summary>
        /// Scalar counterpart to the indexed get_Pattern/set_Pattern pair, declared short.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(33)]
        public virtual short PatternData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PatternData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PatternData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PatternData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PatternData = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(34)]
        public virtual GraphLib.PatternedLinesConstants PatternedLines {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PatternedLines", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PatternedLines;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PatternedLines", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PatternedLines = value;
            }
        }
        
        /// <summary>
        /// The only property that converts values. The getter turns the COM picture from ocx into a
        /// System.Drawing.Image with the base helper GetPictureFromIPicture. The setter converts
        /// the Image with GetIPictureFromPicture and casts the result to StdType.IPictureDisp
        /// before assigning it. ComAliasName records the COM type behind the Image surface.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("StdType.IPictureDisp")]
        [DispId(35)]
        public virtual Image Picture {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The helper's return value is cast to Image. If that conversion fails, the
                // exception reaches the caller because there is no catch.
                return ((Image)(GetPictureFromIPicture(this.ocx.Picture)));
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // If the helper returns an object that is not an IPictureDisp, the cast throws
                // InvalidCastException before the control is touched.
                this.ocx.Picture = ((StdType.IPictureDisp)(GetIPictureFromPicture(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(36)]
        public virtual GraphLib.PrintStyleConstants PrintStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PrintStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PrintStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintStyle = value;
            }
        }
        
        /// <summary>
        /// String forwarded as given. It is separate from _QuickData, which has DispId 0, and this
        /// class does not tie the two together.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(37)]
        public virtual string QuickData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("QuickData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.QuickData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("QuickData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.QuickData = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(38)]
        public virtual GraphLib.RandomDataConstants RandomData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RandomData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RandomData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RandomData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RandomData = value;
            }
        }
        
        /// <summary>
        /// Declared short rather than an enum, unlike most style switches here, so any short value
        /// is forwarded.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(39)]
        public virtual short SeeThru {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SeeThru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SeeThru;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SeeThru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SeeThru = value;
            }
        }
        
        /// <summary>
        /// Scalar counterpart to the indexed get_Symbol/set_Symbol pair.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(40)]
        public virtual GraphLib.SymbolDataConstants SymbolData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SymbolData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SymbolData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SymbolData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SymbolData = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(41)]
        public virtual GraphLib.ThickLinesConstants ThickLines {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThickLines", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThickLines;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThickLines", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThickLines = value;
            }
        }
        
        /// <summary>
        /// Declared short. Nothing here checks it against NumPoints, so an index outside the
        /// current range is left to the control to handle or reject.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(42)]
        public virtual short ThisPoint {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThisPoint", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThisPoint;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThisPoint", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThisPoint = value;
            }
        }
        
        /// <summary>
        /// Declared short. Nothing here checks it against NumSets, so the control alone decides
        /// what an out-of-range value does.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(43)]
        public virtual short ThisSet {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThisSet", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThisSet;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ThisSet", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThisSet = value;
            }
        }
        
        /// <summary>
        /// Declared short and forwarded unchecked, like LabelEvery.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(44)]
        public virtual short TickEvery {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TickEvery", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TickEvery;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TickEvery", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TickEvery = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(45)]
        public virtual GraphLib.TicksConstants Ticks {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Ticks", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Ticks;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Ticks", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Ticks = value;
            }
        }
        
        /// <summary>
        /// Declared float. It is the scalar counterpart to get_XPos/set_XPos, which also use float
        /// values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(46)]
        public virtual float XPosData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("XPosData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.XPosData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("XPosData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.XPosData = value;
            }
        }
        
        /// <summary>
        /// The wrapper never compares YAxisMax with YAxisMin. Each setter forwards on its own, so
        /// any rule between the two is enforced, if at all, by the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(47)]
        public virtual float YAxisMax {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisMax", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.YAxisMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisMax", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.YAxisMax = value;
            }
        }
        
        /// <summary>
        /// Declared float like YAxisMax and forwarded independently of it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(48)]
        public virtual float YAxisMin {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisMin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.YAxisMin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisMin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.YAxisMin = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(49)]
        public virtual GraphLib.YAxisPosConstants YAxisPos {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.YAxisPos;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisPos", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.YAxisPos = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(50)]
        public virtual GraphLib.YAxisStyleConstants YAxisStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.YAxisStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.YAxisStyle = value;
            }
        }
        
        /// <summary>
        /// Declared short and forwarded unchecked.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(51)]
        public virtual short YAxisTicks {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisTicks", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.YAxisTicks;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("YAxisTicks", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.YAxisTicks = value;
            }
        }
        
        /// <summary>
        /// Unlike the other properties, Enabled never throws. It overrides the base property, so
        /// the base keeps its own value as well. Browsable(true) keeps it in the designer's
        /// property list, and DispId -514 is a reserved negative identifier used for stock
        /// properties in COM automation.
        /// </summary>
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-514)]
        public override bool Enabled {
            get {
                // Reads from the control only when ocx is attached and PropsValid() is true.
                // Otherwise it returns the base value, which also answers before attachment.
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                // The base value is updated first so it stays current even when no control is
                // attached. For example, setting false before AttachInterfaces stores false in the
                // base and skips ocx, and the getter then returns that false.
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }
        
        /// <summary>
        /// Enum-typed with a reserved negative DispId, but unlike Enabled it follows the usual
        /// pattern and throws when ocx is null.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-504)]
        public virtual GraphLib.BorderStyleConstants BorderStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides it from the designer's property list. ComAliasName marks the COM
        /// type as a 32-bit integer, which matches the int surface. It has a setter like the other
        /// properties, and that setter forwards to the control.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.Int32")]
        [DispId(-515)]
        public virtual int hWnd {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hWnd;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hWnd = value;
            }
        }
        
        /// <summary>
        /// DispId 0 makes this the control's default member, and the class-level DefaultProperty
        /// points here. Reads and writes follow the usual null check and forward.
        /// </summary>
        [DispId(0)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string _QuickData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("_QuickData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx._QuickData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("_QuickData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx._QuickData = value;
            }
        }
        
        /// <summary>
        /// The string-typed Ascii properties from AsciiColor through AsciiXPos all follow the same
        /// pattern with DispIds 52 to 62. Each forwards its text unchanged, and this class never
        /// parses the strings.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(52)]
        public virtual string AsciiColor {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiColor;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiColor = value;
            }
        }
        
        /// <summary>
        /// String forwarded unchanged. Its text is not converted into the indexed get_Data/set_Data
        /// values here; any such link lives in the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(53)]
        public virtual string AsciiData {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiData", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiData;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiData", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiData = value;
            }
        }
        
        [DispId(54)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiExtra {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiExtra", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiExtra;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiExtra", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiExtra = value;
            }
        }
        
        /// <summary>
        /// String form of a font setting, while FontFamily is enum-typed and get_FFamily is short.
        /// The three go through different ocx members.
        /// </summary>
        [DispId(55)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiFFamily {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFFamily", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiFFamily;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFFamily", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiFFamily = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(56)]
        public virtual string AsciiFSize {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiFSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiFSize = value;
            }
        }
        
        [DispId(57)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiFStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiFStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiFStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiFStyle = value;
            }
        }
        
        /// <summary>
        /// String forwarded unchanged. It is separate from LabelText and the indexed
        /// get_Label/set_Label pair.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(58)]
        public virtual string AsciiLabel {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiLabel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiLabel;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiLabel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiLabel = value;
            }
        }
        
        [DispId(59)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiLegend {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiLegend", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiLegend;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiLegend", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiLegend = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(60)]
        public virtual string AsciiPattern {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiPattern", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiPattern;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiPattern", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiPattern = value;
            }
        }
        
        [DispId(61)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiSymbol {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiSymbol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiSymbol;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiSymbol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiSymbol = value;
            }
        }
        
        /// <summary>
        /// String forwarded unchanged, the last of the DispId 52 to 62 group.
        /// </summary>
        [DispId(62)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AsciiXPos {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiXPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AsciiXPos;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AsciiXPos", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AsciiXPos = value;
            }
        }
        
        /// <summary>
        /// Custom event accessors. MethodImplOptions.Synchronized on instance accessors locks on
        /// the control, so concurrent adds and removes on one control run one at a time.
        /// Delegate.Combine with a null field yields just the new handler. For example, after
        /// adding h1 and then h2 the list is h1 then h2. Removing h1 leaves h2, and removing h2
        /// leaves null.
        /// </summary>
        public event System.EventHandler ClickEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.clickEvent = ((System.EventHandler)(System.Delegate.Combine(this.clickEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove removes the last matching occurrence and leaves the list
                // unchanged when the handler was never added. A handler added twice therefore runs
                // twice until it is removed twice.
                this.clickEvent = ((System.EventHandler)(System.Delegate.Remove(this.clickEvent, value)));
            }
        }
        
        /// <summary>
        /// Uses the same synchronized Combine and Remove scheme as ClickEvent, storing into the
        /// dblClick field.
        /// </summary>
        public event System.EventHandler DblClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.dblClick = ((System.EventHandler)(System.Delegate.Combine(this.dblClick, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.dblClick = ((System.EventHandler)(System.Delegate.Remove(this.dblClick, value)));
            }
        }
        
        /// <summary>
        /// Same accessor scheme with the control's KeyDown delegate type. A handler of another
        /// delegate type would fail the cast after Combine, but the event's declared type already
        /// prevents that at compile time.
        /// </summary>
        public event _DGraphEvents_KeyDownEventHandler KeyDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyDownEvent = ((_DGraphEvents_KeyDownEventHandler)(System.Delegate.Combine(this.keyDownEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyDownEvent = ((_DGraphEvents_KeyDownEventHandler)(System.Delegate.Remove(this.keyDownEvent, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized add and remove over keyPressEvent.
        /// </summary>
        public event _DGraphEvents_KeyPressEventHandler KeyPressEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyPressEvent = ((_DGraphEvents_KeyPressEventHandler)(System.Delegate.Combine(this.keyPressEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyPressEvent = ((_DGraphEvents_KeyPressEventHandler)(System.Delegate.Remove(this.keyPressEvent, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized add and remove over keyUpEvent.
        /// </summary>
        public event _DGraphEvents_KeyUpEventHandler KeyUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyUpEvent = ((_DGraphEvents_KeyUpEventHandler)(System.Delegate.Combine(this.keyUpEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyUpEvent = ((_DGraphEvents_KeyUpEventHandler)(System.Delegate.Remove(this.keyUpEvent, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized add and remove over mouseDownEvent. The mouse events carry the
        /// control's own argument objects rather than Windows Forms mouse arguments.
        /// </summary>
        public event _DGraphEvents_MouseDownEventHandler MouseDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.mouseDownEvent = ((_DGraphEvents_MouseDownEventHandler)(System.Delegate.Combine(this.mouseDownEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.mouseDownEvent = ((_DGraphEvents_MouseDownEventHandler)(System.Delegate.Remove(this.mouseDownEvent, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized add and remove over mouseMoveEvent.
        /// </summary>
        public event _DGraphEvents_MouseMoveEventHandler MouseMoveEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.mouseMoveEvent = ((_DGraphEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.mouseMoveEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.mouseMoveEvent = ((_DGraphEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.mouseMoveEvent, value)));
            }
        }
        
        /// <summary>
        /// Same synchronized add and remove over mouseUpEvent. It is the last of the eight handler
        /// lists that the RaiseOn methods read.
        /// </summary>
        public event _DGraphEvents_MouseUpEventHandler MouseUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.mouseUpEvent = ((_DGraphEvents_MouseUpEventHandler)(System.Delegate.Combine(this.mouseUpEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.mouseUpEvent = ((_DGraphEvents_MouseUpEventHandler)(System.Delegate.Remove(this.mouseUpEvent, value)));
            }
        }
        
        /// <summary>
        /// Indexed values are exposed as get_/set_ method pairs that take a short index. Because
        /// they are methods, a failed null check reports MethodInvoke instead of a property kind.
        /// The index is passed straight through, so its valid range and its handling when out of
        /// range are decided by the control.
        /// </summary>
        public virtual short get_Color(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Color", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_Color(index);
            // The cast is from short to short and changes nothing. The value is returned as the
            // control produced it.
            return ((short)(temp));
        }
        
        /// <summary>
        /// The index comes first and the new value second, in the same order as on ocx.set_Color.
        /// </summary>
        public virtual void set_Color(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Color", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Color(index, param0);
        }
        
        /// <summary>
        /// The control's result is cast to float before it is returned. Any precision it carries
        /// beyond single precision would be lost here.
        /// </summary>
        public virtual float get_Data(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Data", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            float temp = ((float)(this.ocx.get_Data(index)));
            return ((float)(temp));
        }
        
        /// <summary>
        /// Takes a float value and forwards it with the index unchanged.
        /// </summary>
        public virtual void set_Data(short index, float param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Data", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Data(index, param0);
        }
        
        /// <summary>
        /// Same indexed get pattern with short values.
        /// </summary>
        public virtual short get_Extra(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Extra", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_Extra(index);
            return ((short)(temp));
        }
        
        public virtual void set_Extra(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Extra", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Extra(index, param0);
        }
        
        /// <summary>
        /// Short-typed font family per index, separate from the enum-typed FontFamily property.
        /// </summary>
        public virtual short get_FFamily(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_FFamily", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_FFamily(index);
            return ((short)(temp));
        }
        
        public virtual void set_FFamily(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_FFamily", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FFamily(index, param0);
        }
        
        /// <summary>
        /// Short-typed per index and forwarded unchanged.
        /// </summary>
        public virtual short get_FSize(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_FSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_FSize(index);
            return ((short)(temp));
        }
        
        public virtual void set_FSize(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_FSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FSize(index, param0);
        }
        
        /// <summary>
        /// Short-typed per index and forwarded unchanged.
        /// </summary>
        public virtual short get_FStyle(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_FStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_FStyle(index);
            return ((short)(temp));
        }
        
        public virtual void set_FStyle(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_FStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FStyle(index, param0);
        }
        
        /// <summary>
        /// Returns the control's string as-is with no conversion.
        /// </summary>
        public virtual string get_Label(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Label", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string temp = this.ocx.get_Label(index);
            return temp;
        }
        
        /// <summary>
        /// The text, including null, is forwarded unchanged for the given index.
        /// </summary>
        public virtual void set_Label(short index, string param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Label", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Label(index, param0);
        }
        
        /// <summary>
        /// Returns the control's string for the index as-is.
        /// </summary>
        public virtual string get_Legend(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Legend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string temp = this.ocx.get_Legend(index);
            return temp;
        }
        
        public virtual void set_Legend(short index, string param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Legend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Legend(index, param0);
        }
        
        /// <summary>
        /// Short-typed per index, counterpart to the PatternData scalar.
        /// </summary>
        public virtual short get_Pattern(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Pattern", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_Pattern(index);
            return ((short)(temp));
        }
        
        public virtual void set_Pattern(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Pattern", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Pattern(index, param0);
        }
        
        /// <summary>
        /// Short-typed per index, counterpart to the SymbolData scalar.
        /// </summary>
        public virtual short get_Symbol(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Symbol", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short temp = this.ocx.get_Symbol(index);
            return ((short)(temp));
        }
        
        public virtual void set_Symbol(short index, short param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_Symbol", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Symbol(index, param0);
        }
        
        /// <summary>
        /// Casts the control's result to float, the same as get_Data.
        /// </summary>
        public virtual float get_XPos(short index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_XPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            float temp = ((float)(this.ocx.get_XPos(index)));
            return ((float)(temp));
        }
        
        /// <summary>
        /// Float value for the given index, forwarded unchanged.
        /// </summary>
        public virtual void set_XPos(short index, float param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_XPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_XPos(index, param0);
        }
        
        /// <summary>
        /// Calls only the control's own Refresh through ocx. Nothing on the base is invoked here.
        /// </summary>
        public virtual void Refresh() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Refresh();
        }
        
        /// <summary>
        /// The @ prefix lets the parameter be named lock, which is a C# keyword. Both flags are
        /// forwarded in order.
        /// </summary>
        public virtual void LockControl(bool @lock, bool redraw) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LockControl", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LockControl(@lock, redraw);
        }
        
        /// <summary>
        /// This is the method registered in the constructor through SetAboutBoxDelegate, so
        /// invoking that delegate before attachment throws the same InvalidActiveXStateException.
        /// </summary>
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// Builds the event link from the control back to this component. Any exception is
        /// absorbed. The component then simply raises no control events, while property and method
        /// calls still work if ocx was attached.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster receives this control, and the Raise methods below are internal
                // so that code in this assembly can reach them.
                this.eventMulticaster = new AxGraphEventMulticaster(this);
                // Connects the multicaster to the _DGraphEvents source on ocx. It reads ocx, so it
                // needs AttachInterfaces to have set it first. A null ocx here means the cookie is
                // not created from a live control, and any resulting exception falls into the
                // catch.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(GraphLib._DGraphEvents));
            }
            catch (System.Exception) {
            }
        }

        /// <summary>
        /// Ends the event connection made by CreateSink. Any failure, including a null cookie, is
        /// absorbed, so calling this without a prior successful CreateSink does not throw.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }

        /// <summary>
        /// Sets ocx by casting GetOcx() to the GraphLib interface. If the returned object does not
        /// support the interface, the InvalidCastException is absorbed and ocx keeps its earlier
        /// value. A null return casts cleanly to null.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((GraphLib._DGraph)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// The sender and arguments are passed through exactly as received. This method does not
        /// substitute the control itself as the sender.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            // The field is null when no handler is attached, and invoking a null delegate would
            // throw NullReferenceException, so the call is skipped.
            if ((this.clickEvent != null)) {
                this.clickEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Invokes DblClick handlers with the sender and arguments as received, skipping the call
        /// when none are attached.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e) {
            if ((this.dblClick != null)) {
                this.dblClick(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the control's KeyDown argument object through to the handlers unchanged.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DGraphEvents_KeyDownEvent e) {
            if ((this.keyDownEvent != null)) {
                this.keyDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the KeyPress argument object through unchanged. Handlers see exactly what the
        /// caller supplied.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DGraphEvents_KeyPressEvent e) {
            if ((this.keyPressEvent != null)) {
                this.keyPressEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the KeyUp argument object through unchanged, and does nothing when no handler is
        /// attached.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DGraphEvents_KeyUpEvent e) {
            if ((this.keyUpEvent != null)) {
                this.keyUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the MouseDown argument object through unchanged.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DGraphEvents_MouseDownEvent e) {
            if ((this.mouseDownEvent != null)) {
                this.mouseDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the MouseMove argument object through unchanged. This may run often, and with no
        /// handlers it costs only the null test.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DGraphEvents_MouseMoveEvent e) {
            if ((this.mouseMoveEvent != null)) {
                this.mouseMoveEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the MouseUp argument object through unchanged. It is the last of the eight Raise
        /// methods, each guarded by the same null test on its own field.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DGraphEvents_MouseUpEvent e) {
            if ((this.mouseUpEvent != null)) {
                this.mouseUpEvent(sender, e);
            }
        }
    }
}

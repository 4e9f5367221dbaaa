// Stands in for System.Windows.Forms.AxHost (no COM here): a plain Control that hands the wrapper a stand-in control.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Remoting;
using System.Windows.Forms;
using StdType;

namespace Stubs.ActiveX
{
    public class AxHostStandIn : Control, ISupportInitialize
    {
        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
                Value = clsid;
            }

            public string Value { get; private set; }
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(name + " (" + kind + "): no control is attached")
            {
            }
        }

        protected delegate void AboutBoxDelegate();

        /// <summary>Connects an event sink to a stand-in control's events.</summary>
        public class ConnectionPointCookie
        {
            private OcxProxy proxy;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                proxy = source != null && RemotingServices.IsTransparentProxy(source) ? RemotingServices.GetRealProxy(source) as OcxProxy : null;
                if (proxy == null)
                {
                    throw new InvalidOperationException("The source is not a stand-in control.");
                }
                this.sink = sink;
                proxy.Advise(sink, eventInterface);
            }

            public void Disconnect()
            {
                if (proxy != null)
                {
                    proxy.Unadvise(sink);
                }
                proxy = null;
            }
        }

        private readonly object ocx;
        private AboutBoxDelegate aboutBox;

        protected AxHostStandIn(string clsid)
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
            ocx = OcxRegistry.Create(clsid, this);
            if (ocx != null)
            {
                AttachInterfaces();
                CreateSink();
            }
        }

        [Browsable(false)]
        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public AxHost.State OcxState { get; set; }

        protected object GetOcx()
        {
            return ocx;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        protected bool PropsValid()
        {
            return ocx != null;
        }

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
            aboutBox = d;
        }

        void ISupportInitialize.BeginInit()
        {
        }

        void ISupportInitialize.EndInit()
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && ocx != null)
            {
                DetachSink();
            }
            base.Dispose(disposing);
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle(unchecked((int)color));
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return unchecked((uint)ColorTranslator.ToOle(color));
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            return PictureDisp.ToImage(picture);
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            return image == null ? null : new PictureDisp(image);
        }

        protected static Font GetFontFromIFont(object font)
        {
            FontDisp f = font as FontDisp;
            return f != null ? f.Font : Control.DefaultFont;
        }

        protected static object GetIFontFromFont(Font font)
        {
            return font == null ? null : new FontDisp(font);
        }
    }
}

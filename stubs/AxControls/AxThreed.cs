// Stands in for the 3D panel ActiveX control (AxThreed.AxSSPanel): a raised panel with a caption that hosts other controls.
using System;
using System.Drawing;
using System.Windows.Forms;
using Stubs.ActiveX;

namespace AxThreed
{
    public class ISSPNCtrlEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public float x;
        public float y;

        public ISSPNCtrlEvents_MouseMoveEvent(short button, short shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void ISSPNCtrlEvents_MouseMoveEventHandler(object sender, ISSPNCtrlEvents_MouseMoveEvent e);

    public class AxSSPanel : AxHostStandIn
    {
        private string caption = "";

        public AxSSPanel() : base(null)
        {
        }

        public event EventHandler ClickEvent;

        public event ISSPNCtrlEvents_MouseMoveEventHandler MouseMoveEvent;

        public virtual string Caption
        {
            get { return caption; }
            set { caption = value ?? ""; Invalidate(); }
        }

        public virtual Image MouseIcon { get; set; }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            if (ClickEvent != null)
            {
                ClickEvent(this, EventArgs.Empty);
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (MouseMoveEvent != null)
            {
                // The control reports its coordinates in twips.
                using (Graphics g = CreateGraphics())
                {
                    MouseMoveEvent(this, new ISSPNCtrlEvents_MouseMoveEvent(Mouse.Button(e.Button), Mouse.Shift(), e.X * 1440f / g.DpiX, e.Y * 1440f / g.DpiY));
                }
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Raised);
            TextRenderer.DrawText(e.Graphics, caption, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
        }
    }

    internal static class Mouse
    {
        internal static short Button(MouseButtons b)
        {
            return (short)(((b & MouseButtons.Left) != 0 ? 1 : 0) | ((b & MouseButtons.Right) != 0 ? 2 : 0) | ((b & MouseButtons.Middle) != 0 ? 4 : 0));
        }

        internal static short Shift()
        {
            Keys k = Control.ModifierKeys;
            return (short)(((k & Keys.Shift) != 0 ? 1 : 0) | ((k & Keys.Control) != 0 ? 2 : 0) | ((k & Keys.Alt) != 0 ? 4 : 0));
        }
    }
}

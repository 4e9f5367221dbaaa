// Stands in for the common controls ActiveX library (ComctlLib, AxComctlLib): image list, tab strip, toolbar and status bar as plain WinForms controls.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using StdType;
using Stubs.ActiveX;

namespace ComctlLib
{
    public enum ValueConstants
    {
        tbrUnpressed = 0,
        tbrPressed = 1
    }

    public enum PanelBevelConstants
    {
        sbrNoBevel = 0,
        sbrInset = 1,
        sbrRaised = 2
    }

    /// <summary>A 1-based collection of the items a control holds; an index past the end adds the missing items.</summary>
    public class Items<T> where T : class
    {
        private readonly List<T> list = new List<T>();
        private readonly Func<int, T> create;
        private readonly Control owner;

        internal Items(Control owner, Func<int, T> create)
        {
            this.owner = owner;
            this.create = create;
        }

        public T this[object index]
        {
            get
            {
                int i = Convert.ToInt32(index);
                if (i < 1)
                {
                    throw new ArgumentOutOfRangeException("index");
                }
                while (list.Count < i)
                {
                    list.Add(create(list.Count + 1));
                    owner.Invalidate();
                }
                return list[i - 1];
            }
        }

        public T ControlDefault(object index)
        {
            return this[index];
        }

        public short Count
        {
            get { return (short)list.Count; }
        }

        internal List<T> List
        {
            get { return list; }
        }

        internal void Grow(int count)
        {
            if (count > 0)
            {
                _ = this[count];
            }
        }
    }

    public class ListImage
    {
        internal ListImage(int index)
        {
            Index = (short)index;
            // The images were kept in the control's lost state; each index gets its own placeholder picture.
            Bitmap b = new Bitmap(16, 16);
            using (Graphics g = Graphics.FromImage(b))
            {
                Color c = Color.FromArgb(255, (index * 97) % 200 + 40, (index * 57) % 200 + 40, (index * 151) % 200 + 40);
                g.Clear(Color.Transparent);
                using (Brush br = new SolidBrush(c))
                {
                    g.FillEllipse(br, 2, 2, 12, 12);
                }
                g.DrawEllipse(Pens.Black, 2, 2, 12, 12);
            }
            Picture = new PictureDisp(b);
        }

        public short Index { get; private set; }

        public PictureDisp Picture { get; set; }
    }

    public class Tab
    {
        private readonly AxComctlLib.AxTabStrip owner;
        private string caption;

        internal Tab(AxComctlLib.AxTabStrip owner, string caption)
        {
            this.owner = owner;
            this.caption = caption;
        }

        public short Index
        {
            get { return (short)(owner.Tabs.List.IndexOf(this) + 1); }
        }

        public string Caption
        {
            get { return caption; }
            set { caption = value; owner.Invalidate(); }
        }

        public bool Selected
        {
            get { return ReferenceEquals(owner.SelectedItem, this); }
            set
            {
                if (value)
                {
                    owner.Select(this);
                }
            }
        }
    }

    public class Tabs : Items<Tab>
    {
        private readonly AxComctlLib.AxTabStrip owner;

        internal Tabs(AxComctlLib.AxTabStrip owner) : base(owner, i => new Tab(owner, ""))
        {
            this.owner = owner;
        }

        public Tab Add(object Index = null, object Key = null, object Caption = null, object Image = null)
        {
            Tab t = new Tab(owner, Caption == null ? "" : Convert.ToString(Caption));
            int i = Index == null ? List.Count + 1 : Convert.ToInt32(Index);
            List.Insert(Math.Min(Math.Max(i, 1), List.Count + 1) - 1, t);
            owner.Invalidate();
            return t;
        }

        public void Remove(object Index)
        {
            Tab t = this[Index];
            List.Remove(t);
            owner.Removed(t);
        }
    }

    public class Button
    {
        private readonly Control owner;
        private bool enabled = true;
        private ValueConstants value;

        internal Button(Control owner, int index)
        {
            this.owner = owner;
            Index = (short)index;
        }

        public short Index { get; private set; }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; owner.Invalidate(); }
        }

        public ValueConstants Value
        {
            get { return value; }
            set { this.value = value; owner.Invalidate(); }
        }
    }

    public class Buttons : Items<Button>
    {
        internal Buttons(Control owner) : base(owner, i => new Button(owner, i))
        {
        }
    }

    public class Panel
    {
        private readonly Control owner;
        private string text = "";
        private stdole.IPictureDisp picture;
        private PanelBevelConstants bevel = PanelBevelConstants.sbrInset;

        internal Panel(Control owner, int index)
        {
            this.owner = owner;
            Index = (short)index;
        }

        public short Index { get; private set; }

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; owner.Invalidate(); }
        }

        public stdole.IPictureDisp Picture
        {
            get { return picture; }
            set { picture = value; owner.Invalidate(); }
        }

        public PanelBevelConstants Bevel
        {
            get { return bevel; }
            set { bevel = value; owner.Invalidate(); }
        }
    }

    public class Panels : Items<Panel>
    {
        internal Panels(Control owner) : base(owner, i => new Panel(owner, i))
        {
        }
    }

    /// <summary>The data of an OLE drag: format 1 is text.</summary>
    public class DataObject
    {
        private readonly IDataObject data;

        internal DataObject(IDataObject data)
        {
            this.data = data;
        }

        public object GetData(object format)
        {
            if (Convert.ToInt32(format) == 1)
            {
                return data.GetData(DataFormats.Text);
            }
            return null;
        }

        public bool GetFormat(object format)
        {
            return Convert.ToInt32(format) == 1 && data.GetDataPresent(DataFormats.Text);
        }
    }
}

namespace AxComctlLib
{
    using ComctlLib;

    public class IToolbarEvents_ButtonClickEvent
    {
        public ComctlLib.Button button;

        public IToolbarEvents_ButtonClickEvent(ComctlLib.Button button)
        {
            this.button = button;
        }
    }

    public delegate void IToolbarEvents_ButtonClickEventHandler(object sender, IToolbarEvents_ButtonClickEvent e);

    public class IStatusBarEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public IStatusBarEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IStatusBarEvents_MouseUpEventHandler(object sender, IStatusBarEvents_MouseUpEvent e);

    public class IStatusBarEvents_OLEDragDropEvent
    {
        public ComctlLib.DataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public IStatusBarEvents_OLEDragDropEvent(ComctlLib.DataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IStatusBarEvents_OLEDragDropEventHandler(object sender, IStatusBarEvents_OLEDragDropEvent e);

    public class IStatusBarEvents_OLEDragOverEvent
    {
        public ComctlLib.DataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;

        public IStatusBarEvents_OLEDragOverEvent(ComctlLib.DataObject data, int effect, short button, short shift, float x, float y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    public delegate void IStatusBarEvents_OLEDragOverEventHandler(object sender, IStatusBarEvents_OLEDragOverEvent e);

    /// <summary>How many items of each control the lost design-time state held, by control name (what the code indexes).</summary>
    internal static class DesignedItems
    {
        internal static int Count(string name)
        {
            switch (name)
            {
                case "tbrPro": return 16;
                case "tbrDALDAREL": return 12;
                case "sbrPro": return 6;
                case "sbrIconNorm": return 2;
                case "tbsSuperSettings": return 3;
                case "tbsPDetails":
                case "tbsUserInfo":
                case "tbsUserSettings": return 2;
                default: return 0;
            }
        }
    }

    public class AxImageList : AxHostStandIn
    {
        private readonly Items<ListImage> listImages;

        public AxImageList() : base(null)
        {
            listImages = new Items<ListImage>(this, i => new ListImage(i));
            Visible = false;
        }

        public Items<ListImage> ListImages
        {
            get { return listImages; }
        }
    }

    public class AxTabStrip : AxHostStandIn
    {
        private readonly Tabs tabs;
        private Tab selected;

        public AxTabStrip() : base(null)
        {
            tabs = new Tabs(this);
        }

        public event EventHandler ClickEvent;

        public Tabs Tabs
        {
            get
            {
                if (tabs.Count == 0)
                {
                    tabs.Grow(DesignedItems.Count(Name));
                }
                return tabs;
            }
        }

        public Tab SelectedItem
        {
            get
            {
                if (selected == null && Tabs.Count > 0)
                {
                    selected = tabs[1];
                }
                return selected;
            }
        }

        internal void Select(Tab tab)
        {
            selected = tab;
            Invalidate();
            if (ClickEvent != null)
            {
                ClickEvent(this, EventArgs.Empty);
            }
        }

        internal void Removed(Tab tab)
        {
            if (ReferenceEquals(selected, tab))
            {
                selected = null;
            }
            Invalidate();
        }

        private Rectangle TabBounds(int i)
        {
            return new Rectangle(2 + i * 110, 2, 108, 22);
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            for (int i = 0; i < Tabs.Count; i++)
            {
                if (TabBounds(i).Contains(e.Location))
                {
                    Select(tabs.List[i]);
                }
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            ControlPaint.DrawBorder3D(e.Graphics, new Rectangle(0, 24, Width, Height - 24), Border3DStyle.Raised);
            for (int i = 0; i < Tabs.Count; i++)
            {
                Tab t = tabs.List[i];
                Rectangle r = TabBounds(i);
                if (t.Selected)
                {
                    r.Inflate(0, 1);
                }
                ControlPaint.DrawBorder3D(e.Graphics, r, t.Selected ? Border3DStyle.Raised : Border3DStyle.RaisedInner, Border3DSide.Left | Border3DSide.Top | Border3DSide.Right);
                TextRenderer.DrawText(e.Graphics, t.Caption.Length > 0 ? t.Caption : t.Index.ToString(), Font, r, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
        }
    }

    public class AxToolbar : AxHostStandIn
    {
        private const int ButtonWidth = 24;
        private readonly Buttons buttons;

        public AxToolbar() : base(null)
        {
            buttons = new Buttons(this);
        }

        public event IToolbarEvents_ButtonClickEventHandler ButtonClick;

        public Buttons Buttons
        {
            get
            {
                if (buttons.Count == 0)
                {
                    buttons.Grow(DesignedItems.Count(Name));
                }
                return buttons;
            }
        }

        private Rectangle ButtonBounds(int i)
        {
            return new Rectangle(2 + i * (ButtonWidth + 1), 2, ButtonWidth, Math.Max(Height - 4, 8));
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            for (int i = 0; i < Buttons.Count; i++)
            {
                ComctlLib.Button b = buttons.List[i];
                if (ButtonBounds(i).Contains(e.Location) && b.Enabled && ButtonClick != null)
                {
                    ButtonClick(this, new IToolbarEvents_ButtonClickEvent(b));
                }
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            for (int i = 0; i < Buttons.Count; i++)
            {
                ComctlLib.Button b = buttons.List[i];
                Rectangle r = ButtonBounds(i);
                ControlPaint.DrawBorder3D(e.Graphics, r, b.Value == ValueConstants.tbrPressed ? Border3DStyle.Sunken : Border3DStyle.Raised);
                TextRenderer.DrawText(e.Graphics, b.Index.ToString(), Font, r, b.Enabled ? ForeColor : SystemColors.GrayText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
        }
    }

    public class AxStatusBar : AxHostStandIn
    {
        private readonly Panels panels;

        public AxStatusBar() : base(null)
        {
            panels = new Panels(this);
        }

        public event IStatusBarEvents_MouseUpEventHandler MouseUpEvent;

        public event IStatusBarEvents_OLEDragDropEventHandler OLEDragDrop;

        public event IStatusBarEvents_OLEDragOverEventHandler OLEDragOver;

        public Panels Panels
        {
            get
            {
                if (panels.Count == 0)
                {
                    panels.Grow(DesignedItems.Count(Name));
                }
                return panels;
            }
        }

        private IDataObject dragData;

        protected override void OnDragEnter(DragEventArgs e)
        {
            base.OnDragEnter(e);
            dragData = e.Data;
            RaiseDragOver(e, 0);
        }

        protected override void OnDragOver(DragEventArgs e)
        {
            base.OnDragOver(e);
            RaiseDragOver(e, 2);
        }

        protected override void OnDragLeave(EventArgs e)
        {
            base.OnDragLeave(e);
            if (dragData != null && OLEDragOver != null)
            {
                Point p = PointToClient(Cursor.Position);
                OLEDragOver(this, new IStatusBarEvents_OLEDragOverEvent(new ComctlLib.DataObject(dragData), 0, 0, 0, p.X, p.Y, 1));
            }
            dragData = null;
        }

        private void RaiseDragOver(DragEventArgs e, short state)
        {
            if (OLEDragOver != null)
            {
                Point p = PointToClient(new Point(e.X, e.Y));
                IStatusBarEvents_OLEDragOverEvent a = new IStatusBarEvents_OLEDragOverEvent(new ComctlLib.DataObject(e.Data), (int)e.AllowedEffect, 1, 0, p.X, p.Y, state);
                OLEDragOver(this, a);
                e.Effect = (DragDropEffects)a.effect & e.AllowedEffect;
            }
            else
            {
                e.Effect = e.AllowedEffect;
            }
        }

        protected override void OnDragDrop(DragEventArgs e)
        {
            base.OnDragDrop(e);
            dragData = null;
            if (OLEDragDrop != null)
            {
                Point p = PointToClient(new Point(e.X, e.Y));
                IStatusBarEvents_OLEDragDropEvent a = new IStatusBarEvents_OLEDragDropEvent(new ComctlLib.DataObject(e.Data), (int)e.Effect, 1, 0, p.X, p.Y);
                OLEDragDrop(this, a);
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (MouseUpEvent != null)
            {
                MouseUpEvent(this, new IStatusBarEvents_MouseUpEvent(AxThreed.Mouse.Button(e.Button), AxThreed.Mouse.Shift(), e.X, e.Y));
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int n = Panels.Count;
            if (n == 0)
            {
                return;
            }
            int w = Width / n;
            for (int i = 0; i < n; i++)
            {
                ComctlLib.Panel p = panels.List[i];
                Rectangle r = new Rectangle(i * w + 1, 1, w - 2, Height - 2);
                if (p.Bevel != PanelBevelConstants.sbrNoBevel)
                {
                    ControlPaint.DrawBorder3D(e.Graphics, r, p.Bevel == PanelBevelConstants.sbrRaised ? Border3DStyle.RaisedInner : Border3DStyle.SunkenOuter);
                }
                int x = r.X + 3;
                Image img = PictureDisp.ToImage(p.Picture);
                if (img != null)
                {
                    int h = Math.Min(img.Height, r.Height - 4);
                    e.Graphics.DrawImage(img, x, r.Y + (r.Height - h) / 2, img.Width * h / Math.Max(img.Height, 1), h);
                    x += img.Width * h / Math.Max(img.Height, 1) + 2;
                }
                TextRenderer.DrawText(e.Graphics, p.Text, Font, new Rectangle(x, r.Y, r.Right - x, r.Height), ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
        }
    }
}

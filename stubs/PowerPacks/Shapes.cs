// Stands in for the Visual Basic PowerPacks line and shape controls (Shape, LineShape, RectangleShape, ShapeContainer).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public enum BackStyle { Transparent = 0, Opaque = 1 }
    public enum FillStyle { Solid = 0, Transparent = 1 }

    public abstract class Shape : Component
    {
        ShapeContainer parent;
        bool visible = true;
        Color borderColor = SystemColors.WindowText;
        DashStyle borderStyle = DashStyle.Solid;
        int borderWidth = 1;

        public string Name { get; set; }
        public ShapeContainer Parent { get { return parent; } }
        internal void SetParent(ShapeContainer p) { parent = p; }
        public bool Visible { get { return visible; } set { visible = value; Invalidate(); } }
        public Color BorderColor { get { return borderColor; } set { borderColor = value; Invalidate(); } }
        public DashStyle BorderStyle { get { return borderStyle; } set { borderStyle = value; Invalidate(); } }
        public int BorderWidth { get { return borderWidth; } set { borderWidth = value; Invalidate(); } }

        internal void Invalidate() { if (parent != null) parent.Repaint(); }

        // Custom is the VB6 transparent border: nothing is drawn.
        protected Pen MakePen()
        {
            if (borderStyle == DashStyle.Custom || borderWidth <= 0) return null;
            var pen = new Pen(borderColor, borderWidth);
            pen.DashStyle = borderStyle;
            return pen;
        }

        protected internal abstract void Paint(Graphics g);
        internal abstract void Scale(SizeF f);
        internal static int Scaled(int v, float f) { return (int)Math.Round(v * f); }

        protected override void Dispose(bool disposing)
        {
            if (disposing && parent != null) parent.Shapes.Remove(this);
            base.Dispose(disposing);
        }
    }

    public class LineShape : Shape
    {
        int x1, y1, x2, y2;
        public LineShape() { }
        public int X1 { get { return x1; } set { x1 = value; Invalidate(); } }
        public int Y1 { get { return y1; } set { y1 = value; Invalidate(); } }
        public int X2 { get { return x2; } set { x2 = value; Invalidate(); } }
        public int Y2 { get { return y2; } set { y2 = value; Invalidate(); } }
        protected internal override void Paint(Graphics g)
        {
            using (var pen = MakePen()) if (pen != null) g.DrawLine(pen, x1, y1, x2, y2);
        }
        internal override void Scale(SizeF f)
        {
            x1 = Scaled(x1, f.Width); y1 = Scaled(y1, f.Height); x2 = Scaled(x2, f.Width); y2 = Scaled(y2, f.Height);
        }
    }

    public abstract class SimpleShape : Shape
    {
        Rectangle bounds = new Rectangle(0, 0, 75, 23);
        Color backColor = SystemColors.Control, fillColor = Color.Black;
        BackStyle backStyle = BackStyle.Transparent;
        FillStyle fillStyle = FillStyle.Transparent;

        public Point Location { get { return bounds.Location; } set { bounds.Location = value; Invalidate(); } }
        public Size Size { get { return bounds.Size; } set { bounds.Size = value; Invalidate(); } }
        public int Width { get { return bounds.Width; } set { bounds.Width = value; Invalidate(); } }
        public int Height { get { return bounds.Height; } set { bounds.Height = value; Invalidate(); } }
        public Color BackColor { get { return backColor; } set { backColor = value; Invalidate(); } }
        public BackStyle BackStyle { get { return backStyle; } set { backStyle = value; Invalidate(); } }
        public Color FillColor { get { return fillColor; } set { fillColor = value; Invalidate(); } }
        public FillStyle FillStyle { get { return fillStyle; } set { fillStyle = value; Invalidate(); } }

        protected internal override void Paint(Graphics g)
        {
            var r = bounds;
            if (backStyle == BackStyle.Opaque) using (var b = new SolidBrush(backColor)) g.FillRectangle(b, r);
            if (fillStyle == FillStyle.Solid) using (var b = new SolidBrush(fillColor)) g.FillRectangle(b, r);
            using (var pen = MakePen())
                if (pen != null)
                {   // the border lies inside the bounds, as the original control draws it
                    int w = BorderWidth;
                    var o = new Rectangle(r.X + w / 2, r.Y + w / 2, Math.Max(0, r.Width - w), Math.Max(0, r.Height - w));
                    g.DrawRectangle(pen, o);
                }
        }
        internal override void Scale(SizeF f)
        {
            bounds = new Rectangle(Scaled(bounds.X, f.Width), Scaled(bounds.Y, f.Height), Scaled(bounds.Width, f.Width), Scaled(bounds.Height, f.Height));
        }
    }

    public class RectangleShape : SimpleShape
    {
        public RectangleShape() { }
    }

    public class ShapeCollection : IEnumerable
    {
        readonly ShapeContainer owner;
        readonly List<Shape> list = new List<Shape>();
        internal ShapeCollection(ShapeContainer owner) { this.owner = owner; }
        public void Add(Shape shape)
        {
            if (shape.Parent != null && shape.Parent != owner) shape.Parent.Shapes.Remove(shape);
            if (!list.Contains(shape)) list.Add(shape);
            shape.SetParent(owner);
            owner.Repaint();
        }
        public void AddRange(Shape[] shapes) { foreach (var s in shapes) Add(s); }
        public void Remove(Shape shape)
        {
            if (list.Remove(shape)) { shape.SetParent(null); owner.Repaint(); }
        }
        public void Clear()
        {
            foreach (var s in list) s.SetParent(null);
            list.Clear();
            owner.Repaint();
        }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
        public void Dispose() { foreach (var s in list.ToArray()) s.Dispose(); }
        internal Shape[] ToArray() { return list.ToArray(); }
    }

    // Holds the shapes. Like the windowless VB6 shapes they paint on the parent's surface (from its Paint event),
    // under the parent's controls and together with what the code draws there; the container itself has no window.
    public class ShapeContainer : Control
    {
        readonly ShapeCollection shapes;
        Control host;
        SizeF scale = new SizeF(1, 1);
        public ShapeContainer() { shapes = new ShapeCollection(this); Visible = false; Compatibility.VB6.Support.FormScale = scale; }
        public ShapeCollection Shapes { get { return shapes; } }

        protected override void SetVisibleCore(bool value) { base.SetVisibleCore(false); }

        // The form's auto-scaling places and sizes the shapes with the form's controls; the twips that the code
        // places on this form next take its scale.
        protected override void ScaleControl(SizeF factor, BoundsSpecified specified)
        {
            foreach (var s in shapes.ToArray()) s.Scale(factor);
            scale = new SizeF(scale.Width * factor.Width, scale.Height * factor.Height);
            Compatibility.VB6.Support.FormScale = scale;
            base.ScaleControl(factor, specified);
            Repaint();
        }

        internal void Repaint() { if (host != null) host.Invalidate(); }

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (host != null) host.Paint -= PaintShapes;
            host = Parent;
            if (host != null) { host.Paint += PaintShapes; host.Invalidate(); }
        }

        void PaintShapes(object sender, PaintEventArgs e)
        {
            var state = e.Graphics.Save();
            e.Graphics.TranslateTransform(Left, Top);
            foreach (var s in shapes.ToArray()) if (s.Visible) s.Paint(e.Graphics);
            e.Graphics.Restore(state);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) { shapes.Dispose(); if (host != null) host.Paint -= PaintShapes; host = null; }
            base.Dispose(disposing);
        }
    }
}

// Stands in for the graph ActiveX control: keeps the data, draws the bar graph and writes it to ImageFile.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Stubs.ActiveX
{
    /// <summary>
    /// A bar graph of one data set. Each GraphData assignment fills the point at ThisPoint and moves on
    /// to the next one. DrawMode 6 writes the drawing to ImageFile as a bitmap; DrawStyle 0 draws in
    /// black and white, 1 in colour.
    /// </summary>
    internal sealed class GraphStandIn : OcxBehavior
    {
        private float[] data = new float[5];
        private int thisPoint = 1;
        private short drawMode = 3;
        private short drawStyle = 1;

        internal GraphStandIn(Control host) : base(host)
        {
            host.BackColor = Color.White;
            host.Paint += (s, e) => Draw(e.Graphics, host.ClientSize);
            host.Click += (s, e) => Raise("Click");
            host.DoubleClick += (s, e) => Raise("DblClick");
        }

        internal override string[] InterfaceNames
        {
            get { return new[] { "_DGraph" }; }
        }

        public short get_NumPoints()
        {
            return (short)data.Length;
        }

        public void set_NumPoints(short count)
        {
            Array.Resize(ref data, Math.Max((short)1, count));
            thisPoint = Math.Min(thisPoint, data.Length);
            Host.Invalidate();
        }

        public short get_ThisPoint()
        {
            return (short)thisPoint;
        }

        public void set_ThisPoint(short point)
        {
            thisPoint = Math.Max(1, Math.Min(data.Length, point));
        }

        public float get_GraphData()
        {
            return data[thisPoint - 1];
        }

        public void set_GraphData(float value)
        {
            data[thisPoint - 1] = value;
            thisPoint = thisPoint % data.Length + 1;
            Host.Invalidate();
        }

        public float get_Data(short point)
        {
            return point >= 1 && point <= data.Length ? data[point - 1] : 0f;
        }

        public void set_Data(short point, float value)
        {
            data[Math.Max(1, Math.Min(data.Length, point)) - 1] = value;
            Host.Invalidate();
        }

        public short get_DrawStyle()
        {
            return drawStyle;
        }

        public void set_DrawStyle(short style)
        {
            drawStyle = style;
            Host.Invalidate();
        }

        public short get_DrawMode()
        {
            return drawMode;
        }

        public void set_DrawMode(short mode)
        {
            drawMode = mode;
            string file = Convert.ToString(BagValue("ImageFile", ""));
            if (mode == 6 && file.Length > 0)
            {
                Size size = Host.ClientSize.Width > 0 && Host.ClientSize.Height > 0 ? Host.ClientSize : new Size(640, 400);
                using (Bitmap b = new Bitmap(size.Width, size.Height))
                {
                    using (Graphics g = Graphics.FromImage(b))
                    {
                        g.Clear(Color.White);
                        Draw(g, size);
                    }
                    b.Save(file, ImageFormat.Bmp);
                }
            }
            Host.Invalidate();
        }

        public bool get_Enabled()
        {
            return Host.Enabled;
        }

        public void Refresh()
        {
            Host.Refresh();
        }

        private void Draw(Graphics g, Size size)
        {
            Font font = Host.Font;
            using (Font titleFont = new Font(font.FontFamily, font.Size + 2, FontStyle.Bold))
            {
                string title = Convert.ToString(BagValue("GraphTitle", ""));
                string bottom = Convert.ToString(BagValue("BottomTitle", ""));
                string left = Convert.ToString(BagValue("LeftTitle", ""));
                int th = titleFont.Height + 8;
                int fh = font.Height;
                Rectangle plot = new Rectangle(50 + (left.Length > 0 ? fh : 0), th, size.Width - 70 - (left.Length > 0 ? fh : 0), size.Height - th - 2 * fh - 16);
                TextRenderer.DrawText(g, title, titleFont, new Rectangle(0, 4, size.Width, th), Color.Black, TextFormatFlags.HorizontalCenter);
                TextRenderer.DrawText(g, bottom, font, new Rectangle(0, size.Height - fh - 6, size.Width, fh + 4), Color.Black, TextFormatFlags.HorizontalCenter);
                if (left.Length > 0)
                {
                    TextRenderer.DrawText(g, left, font, new Rectangle(2, plot.Top, fh, plot.Height), Color.Black, TextFormatFlags.VerticalCenter);
                }
                if (plot.Width <= 0 || plot.Height <= 0)
                {
                    return;
                }
                float max = 0;
                foreach (float v in data)
                {
                    max = Math.Max(max, v);
                }
                float top = max <= 100 ? 100 : (float)Math.Ceiling(max / 10) * 10;
                for (int t = 0; t <= 10; t++)
                {
                    int y = plot.Bottom - (int)(plot.Height * t / 10f);
                    g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y);
                    TextRenderer.DrawText(g, (top * t / 10).ToString("0"), font, new Rectangle(0, y - fh / 2, plot.Left - 4, fh), Color.Black, TextFormatFlags.Right);
                }
                g.DrawRectangle(Pens.Black, plot);
                float slot = plot.Width / (float)data.Length;
                for (int i = 0; i < data.Length; i++)
                {
                    int bh = (int)(plot.Height * Math.Max(0, Math.Min(data[i], top)) / top);
                    Rectangle bar = new Rectangle(plot.Left + (int)(slot * i + slot * 0.2f), plot.Bottom - bh, Math.Max(1, (int)(slot * 0.6f)), bh);
                    using (Brush b = drawStyle == 0 ? (Brush)new System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, Color.White) : new SolidBrush(Palette[i % Palette.Length]))
                    {
                        g.FillRectangle(b, bar);
                    }
                    g.DrawRectangle(Pens.Black, bar);
                    TextRenderer.DrawText(g, data[i].ToString("0.#"), font, new Rectangle(bar.Left - 10, bar.Top - fh - 1, bar.Width + 20, fh), Color.Black, TextFormatFlags.HorizontalCenter);
                    string label = Convert.ToString(BagValue("Label[" + (i + 1) + "]", i + 1));
                    TextRenderer.DrawText(g, label, font, new Rectangle(bar.Left - 20, plot.Bottom + 2, bar.Width + 40, fh), Color.Black, TextFormatFlags.HorizontalCenter);
                }
            }
        }

        private static readonly Color[] Palette = { Color.RoyalBlue, Color.Firebrick, Color.ForestGreen, Color.Goldenrod, Color.DarkViolet, Color.Teal };
    }
}

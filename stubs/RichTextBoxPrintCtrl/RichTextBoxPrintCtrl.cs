// Stands in for the RichTextBoxPrintCtrl control: a RichTextBox that prints its text page by page.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
{
    public class RichTextBoxPrintCtrl : RichTextBox
    {
        // Prints the characters from charFrom up to charTo that fit in the page's margins and
        // returns the index of the first character that did not fit (charTo when all did).
        public int Print(int charFrom, int charTo, PrintPageEventArgs e)
        {
            string text = Text;
            charTo = Math.Min(charTo, text.Length);
            if (charFrom >= charTo) return charTo;
            string part = text.Substring(charFrom, charTo - charFrom);
            // Margins are in hundredths of an inch; draw in points so that the text keeps inside them.
            e.Graphics.PageUnit = GraphicsUnit.Point;
            Rectangle m = e.MarginBounds;
            var area = new RectangleF(m.X * 0.72f, m.Y * 0.72f, m.Width * 0.72f, m.Height * 0.72f);
            using (var format = new StringFormat(StringFormat.GenericTypographic))
            {
                format.FormatFlags |= StringFormatFlags.LineLimit;
                format.Trimming = StringTrimming.Word;
                int fitted, lines;
                e.Graphics.MeasureString(part, Font, area.Size, format, out fitted, out lines);
                if (fitted <= 0) fitted = Math.Min(part.Length, 1);
                using (var brush = new SolidBrush(ForeColor))
                    e.Graphics.DrawString(part.Substring(0, fitted), Font, brush, area, format);
                return charFrom + fitted;
            }
        }
    }
}

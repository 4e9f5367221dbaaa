// Stands in for the Visual Basic PowerPacks PrintForm component: prints the image of a form through a PrintDocument.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks.Printing
{
    public class PrintForm : Component
    {
        public enum PrintOption { FullWindow = 1, ClientAreaOnly = 2, Scrollable = 3, CompatibleModeFullWindow = 4, CompatibleModeClientAreaOnly = 5 }

        public PrintForm() { }
        public PrintForm(IContainer container) { if (container != null) container.Add(this); }

        public string DocumentName { get; set; } = "document";
        public Form Form { get; set; }
        public PrintAction PrintAction { get; set; } = PrintAction.PrintToPrinter; // the programs print to the printer
        public PrinterSettings PrinterSettings { get; set; }
        public string PrintFileName { get; set; }

        public void Print(Form printForm, PrintOption printFormOption)
        {
            if (printForm == null) throw new ArgumentNullException("printForm");
            Bitmap image = Capture(printForm);
            try
            {
                using (var doc = new PrintDocument())
                {
                    doc.DocumentName = DocumentName;
                    if (PrinterSettings != null && PrinterSettings.IsValid) doc.PrinterSettings = PrinterSettings;
                    doc.PrintPage += (s, e) =>
                    {
                        // the image keeps its size on paper (one pixel at the screen's resolution) unless it is larger than the page
                        Rectangle m = e.MarginBounds;
                        float dpiX = image.HorizontalResolution > 0 ? image.HorizontalResolution : 96f, dpiY = image.VerticalResolution > 0 ? image.VerticalResolution : 96f;
                        float w = image.Width * 100f / dpiX, h = image.Height * 100f / dpiY;
                        float scale = Math.Min(1f, Math.Min(m.Width / w, m.Height / h));
                        e.Graphics.DrawImage(image, m.Left, m.Top, w * scale, h * scale);
                        e.HasMorePages = false;
                    };
                    doc.Print();
                }
            }
            finally { image.Dispose(); }
        }

        // The client area (the option the programs use) as the screen shows it, so what the code drew on the form is printed too
        // (a form that is not on the screen gives its background and shapes only).
        static Bitmap Capture(Form f)
        {
            var bmp = new Bitmap(Math.Max(1, f.ClientSize.Width), Math.Max(1, f.ClientSize.Height));
            using (var g = Graphics.FromImage(bmp))
            {
                if (f.Visible && f.WindowState != FormWindowState.Minimized)
                {
                    f.Update();
                    g.CopyFromScreen(f.PointToScreen(Point.Empty), Point.Empty, bmp.Size);
                }
                else
                {
                    g.Clear(f.BackColor);
                    f.DrawToBitmap(bmp, new Rectangle(Point.Empty, bmp.Size));
                }
            }
            return bmp;
        }
    }
}

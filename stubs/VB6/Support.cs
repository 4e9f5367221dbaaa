// Stands in for the Support module of Microsoft.VisualBasic.Compatibility (VB6 upgrade helpers), members the programs call.
using System;
using System.Drawing;
using System.Globalization;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public enum FormShowConstants { Modeless = 0, Modal = 1 }

    [StandardModule]
    public static class Support
    {
        const double TwipsPerInch = 1440.0;
        static double dpiX, dpiY;
        static SizeF formScale;

        static void Dpi()
        {
            if (dpiX > 0) return;
            try { using (var g = Graphics.FromHwnd(IntPtr.Zero)) { dpiX = g.DpiX; dpiY = g.DpiY; } }
            catch (Exception) { }
            if (dpiX <= 0) dpiX = 96; if (dpiY <= 0) dpiY = 96;
            if (formScale.IsEmpty)
                using (var c = new ContainerControl { Font = new Font("Arial", 8f), AutoScaleMode = AutoScaleMode.Font })
                { var m = c.CurrentAutoScaleDimensions; formScale = new SizeF(m.Width / 6, m.Height / 14); }
        }

        // Mono scales each form by the measure of its font against the designer's AutoScaleDimensions, and the twips
        // that the code places on a form scale alike. The code places them on the form that it has just made; the forms
        // where it places them beside designer positions (graphs and plots) hold shapes, whose container sets here
        // the scale of its form. Before any, a form laid out for Arial 8pt (6x14).
        internal static SizeF FormScale { set { formScale = value; } }

        public static double TwipsToPixelsX(double x) { Dpi(); return x * dpiX * formScale.Width / TwipsPerInch; }
        public static double TwipsToPixelsY(double y) { Dpi(); return y * dpiY * formScale.Height / TwipsPerInch; }
        public static double PixelsToTwipsX(double x) { Dpi(); return x * TwipsPerInch / (dpiX * formScale.Width); }
        public static double PixelsToTwipsY(double y) { Dpi(); return y * TwipsPerInch / (dpiY * formScale.Height); }

        public static string GetItemString(ComboBox list, int index)
        {
            return list.GetItemText(list.Items[index]);
        }

        public static void ShowForm(Form form, int modal = 0, Form parentForm = null)
        {
            if (modal == (int)FormShowConstants.Modal) form.ShowDialog(parentForm);
            else if (parentForm != null) form.Show(parentForm);
            else form.Show();
        }

        public static Array CopyArray(Array sourceArray)
        {
            return sourceArray == null ? null : (Array)sourceArray.Clone();
        }

        // Pictures: an OLE picture here is a StdType.PictureDisp carrying an Image.
        public static Image IPictureDispToImage(object pict) { return StdType.PictureDisp.ToImage(pict); }
        public static Image IPictureToImage(object pict) { return StdType.PictureDisp.ToImage(pict); }
        // Takes Object: late-bound callers pass what an ActiveX list hands out (an Image or a PictureDisp).
        public static stdole.IPictureDisp ImageToIPictureDisp(object image)
        {
            Image img = StdType.PictureDisp.ToImage(image);
            return img == null ? null : new StdType.PictureDisp(img);
        }

        // VB6 Format: VB6 date tokens (d, m, y, h, n, s, AM/PM), the named formats, and number patterns.
        public static string Format(object expression, string style = "")
        {
            if (expression == null || expression is DBNull) return "";
            style = style ?? "";
            string named = style.ToLowerInvariant();
            if (named == "true/false" || named == "yes/no" || named == "on/off")
            {
                bool b = Conversions.ToBoolean(expression);
                string[] w = style.Split('/');
                return b ? w[0] : w[1];
            }
            if (expression is DateTime)
            {
                var d = (DateTime)expression;
                if (style.Length == 0)
                    return d.TimeOfDay.Ticks == 0 ? d.ToShortDateString() : d.Date.Ticks == 0 ? d.ToLongTimeString() : d.ToShortDateString() + " " + d.ToLongTimeString();
                return FormatDate(d, style);
            }
            if (style.Length == 0) return Conversions.ToString(expression);
            double num;
            if (expression is string && !Versioned.IsNumeric(expression)) return (string)expression;
            if (expression is bool) num = (bool)expression ? -1 : 0;
            else num = Conversions.ToDouble(expression);
            return num.ToString(style, CultureInfo.CurrentCulture);
        }

        static string FormatDate(DateTime d, string style)
        {
            var ci = CultureInfo.CurrentCulture.DateTimeFormat;
            var sb = new StringBuilder();
            bool ampm = style.IndexOf("AM/PM", StringComparison.OrdinalIgnoreCase) >= 0 || style.IndexOf("A/P", StringComparison.OrdinalIgnoreCase) >= 0;
            bool lastWasHour = false;
            int i = 0;
            while (i < style.Length)
            {
                char c = style[i];
                char lc = char.ToLowerInvariant(c);
                int n = 1;
                while (i + n < style.Length && char.ToLowerInvariant(style[i + n]) == lc) n++;
                if (lc == 'a' && string.Compare(style, i, "AM/PM", 0, 5, StringComparison.OrdinalIgnoreCase) == 0)
                { sb.Append(d.Hour < 12 ? "AM" : "PM"); i += 5; continue; }
                if (lc == 'a' && string.Compare(style, i, "A/P", 0, 3, StringComparison.OrdinalIgnoreCase) == 0)
                { sb.Append(d.Hour < 12 ? "A" : "P"); i += 3; continue; }
                switch (lc)
                {
                    case 'd':
                        if (n == 1) sb.Append(d.Day);
                        else if (n == 2) sb.Append(d.Day.ToString("00"));
                        else if (n == 3) sb.Append(ci.GetAbbreviatedDayName(d.DayOfWeek));
                        else sb.Append(ci.GetDayName(d.DayOfWeek));
                        break;
                    case 'm':
                        bool minute = lastWasHour && n <= 2;
                        if (!minute && n <= 2)
                        {   // m after h or before s means minutes
                            int j = i + n; while (j < style.Length && " :".IndexOf(style[j]) >= 0) j++;
                            if (j < style.Length && char.ToLowerInvariant(style[j]) == 's') minute = true;
                        }
                        if (minute) sb.Append(n == 1 ? d.Minute.ToString() : d.Minute.ToString("00"));
                        else if (n == 1) sb.Append(d.Month);
                        else if (n == 2) sb.Append(d.Month.ToString("00"));
                        else if (n == 3) sb.Append(ci.GetAbbreviatedMonthName(d.Month));
                        else sb.Append(ci.GetMonthName(d.Month));
                        break;
                    case 'y':
                        if (n == 1 || n == 3) sb.Append(d.DayOfYear);
                        else if (n == 2) sb.Append((d.Year % 100).ToString("00"));
                        else sb.Append(d.Year);
                        break;
                    case 'h':
                        int h = ampm ? (d.Hour % 12 == 0 ? 12 : d.Hour % 12) : d.Hour;
                        sb.Append(n == 1 ? h.ToString() : h.ToString("00"));
                        break;
                    case 'n': sb.Append(n == 1 ? d.Minute.ToString() : d.Minute.ToString("00")); break;
                    case 's': sb.Append(n == 1 ? d.Second.ToString() : d.Second.ToString("00")); break;
                    case '/': sb.Append(ci.DateSeparator); n = 1; break;
                    case ':': sb.Append(ci.TimeSeparator); n = 1; break;
                    case '\\': if (i + 1 < style.Length) sb.Append(style[i + 1]); n = 2; break;
                    case '"':
                        int end = style.IndexOf('"', i + 1); if (end < 0) end = style.Length;
                        sb.Append(style, i + 1, end - i - 1); n = end - i + 1; break;
                    default: sb.Append(style, i, n); break;
                }
                if (lc == 'h') lastWasHour = true;
                else if (lc != ' ' && lc != ':') lastWasHour = false;
                i += n;
            }
            return sb.ToString();
        }
    }

    public class FixedLengthString
    {
        readonly int length;
        string value;
        public FixedLengthString(int maxChars) { length = maxChars; value = new string(' ', maxChars); }
        public string Value
        {
            get { return value; }
            set { string v = value ?? ""; this.value = v.Length >= length ? v.Substring(0, length) : v.PadRight(length); }
        }
        public override string ToString() { return value; }
    }
}

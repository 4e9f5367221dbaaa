// Stands in for the tree-list ActiveX control: a small working tree list drawn on the wrapper control.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using StdType;

namespace Stubs.ActiveX
{
    /// <summary>
    /// Items with their levels, pictures, selection and expansion. Public methods answer the members of
    /// the control's interface by name; the control's events go to the sink with the control's argument order.
    /// Coordinates are pixels.
    /// </summary>
    internal sealed class TListStandIn : OcxBehavior
    {
        private const int LevelWidth = 16;
        private const int BoxWidth = 12;

        private sealed class Item
        {
            public string Text = "";
            public short Indent;
            public object Picture;
            public bool Selected;
            public bool Expanded;
            public int Bookmark;
        }

        private readonly List<Item> items = new List<Item>();
        private readonly VScrollBar scroll = new VScrollBar();
        private int listIndex = -1;
        private int nextBookmark = 1;
        private bool redraw = true;
        private int topRow;
        private TextBox editor;
        private int editIndex = -1;
        private Point dragPoint;

        internal TListStandIn(Control host) : base(host)
        {
            scroll.Dock = DockStyle.Right;
            scroll.Visible = false;
            scroll.ValueChanged += (s, e) => { topRow = scroll.Value; Invalidate(); };
            host.Controls.Add(scroll);
            host.BackColor = SystemColors.Window;
            host.Paint += OnPaint;
            host.Resize += (s, e) => Invalidate();
            host.MouseDown += OnMouseDown;
            host.MouseMove += (s, e) => Raise("MouseMove", Button(e.Button), Shift(), e.X, e.Y);
            host.MouseUp += (s, e) => Raise("MouseUp", Button(e.Button), Shift(), e.X, e.Y);
            host.MouseDoubleClick += OnMouseDoubleClick;
            host.MouseWheel += (s, e) => ScrollTo(topRow - Math.Sign(e.Delta) * 3);
            host.KeyDown += OnKeyDown;
            host.KeyPress += (s, e) => { object[] a = Raise("KeyPress", (short)e.KeyChar); e.Handled = Convert.ToInt16(a[0]) == 0; };
            host.KeyUp += (s, e) => Raise("KeyUp", (short)e.KeyValue, Shift());
            host.DragEnter += (s, e) => OnDrag(e, 0);
            host.DragOver += (s, e) => OnDrag(e, 2);
            host.DragLeave += (s, e) => OnDrag(null, 1);
            host.DragDrop += OnDragDropped;
        }

        internal override string[] InterfaceNames
        {
            get { return new[] { "_DTList4" }; }
        }

        // ---- content ----

        public void AddItem(string text, object index)
        {
            Item it = new Item { Text = text ?? "", Bookmark = nextBookmark++ };
            int i = index == null ? items.Count : Math.Max(0, Math.Min(items.Count, Convert.ToInt32(index)));
            items.Insert(i, it);
            if (listIndex >= i)
            {
                listIndex++;
            }
            Invalidate();
        }

        public void RemoveItem(int index)
        {
            Item it = At(index);
            items.Remove(it);
            if (listIndex >= items.Count || listIndex == index)
            {
                listIndex = Math.Min(listIndex, items.Count - 1);
            }
            Invalidate();
        }

        public void Clear()
        {
            EndEdit(false);
            items.Clear();
            listIndex = -1;
            topRow = 0;
            Invalidate();
        }

        public int get_ListCount()
        {
            return items.Count;
        }

        public string get_List(int index)
        {
            return At(index).Text;
        }

        public void set_List(int index, string text)
        {
            At(index).Text = text ?? "";
            Invalidate();
        }

        public short get_Indent(int index)
        {
            return At(index).Indent;
        }

        public void set_Indent(int index, short indent)
        {
            At(index).Indent = Math.Max((short)0, indent);
            Invalidate();
        }

        public object get_Image(int index)
        {
            return At(index).Picture;
        }

        public void set_Image(int index, object picture)
        {
            At(index).Picture = picture;
            Invalidate();
        }

        public bool get_HasSubItems(int index)
        {
            return index + 1 < items.Count && items[index + 1].Indent > At(index).Indent;
        }

        // ---- bookmarks: a row keeps its bookmark while rows are added or removed; 0 is "no row" ----

        public int get_ItemBM(int index)
        {
            return At(index).Bookmark;
        }

        public int IndexByBM(int bookmark)
        {
            return items.FindIndex(it => it.Bookmark == bookmark);
        }

        public bool IsValidBM(int bookmark)
        {
            return IndexByBM(bookmark) >= 0;
        }

        public int get_ItemParentBM(int index)
        {
            int p = Parent(index);
            return p < 0 ? 0 : items[p].Bookmark;
        }

        // ---- selection ----

        public int get_ListIndex()
        {
            return listIndex;
        }

        public void set_ListIndex(int index)
        {
            SelectOnly(index);
        }

        public int get_SelItemCount()
        {
            return items.FindAll(it => it.Selected).Count;
        }

        public int get_SelItemIndex(int n)
        {
            for (int i = 0; i < items.Count; i++)
            {
                if (items[i].Selected && n-- == 0)
                {
                    return i;
                }
            }
            return -1;
        }

        public bool get_Selected(int index)
        {
            return index >= 0 && index < items.Count && items[index].Selected;
        }

        public void set_Selected(int index, bool value)
        {
            At(index).Selected = value;
            Invalidate();
        }

        public bool get_SelectEx(int index)
        {
            return get_Selected(index);
        }

        /// <summary>Index -1 selects or clears every row.</summary>
        public void set_SelectEx(int index, bool value)
        {
            if (index == -1)
            {
                items.ForEach(it => it.Selected = value);
                Invalidate();
            }
            else
            {
                set_Selected(index, value);
            }
        }

        // ---- expansion ----

        public bool get_Expand(int index)
        {
            return At(index).Expanded;
        }

        public void set_Expand(int index, bool value)
        {
            Item it = At(index);
            if (it.Expanded == value)
            {
                return;
            }
            it.Expanded = value;
            Invalidate();
            Raise(value ? "Expand" : "Collapse", index);
        }

        // ---- editing: 2 begins, 1 ends, 0 cancels ----

        public int get_ItemEditText(int index)
        {
            return editor != null && editIndex == index ? 2 : 0;
        }

        public void set_ItemEditText(int index, int action)
        {
            if (action == 2)
            {
                BeginEdit(index);
            }
            else if (editor != null && editIndex == index)
            {
                EndEdit(action == 1);
            }
        }

        // ---- drawing state ----

        public bool get_Redraw()
        {
            return redraw;
        }

        public void set_Redraw(bool value)
        {
            redraw = value;
            Invalidate();
        }

        public void Refresh()
        {
            Host.Refresh();
        }

        public bool get_Enabled()
        {
            return Host.Enabled;
        }

        public uint get_BackColor()
        {
            return unchecked((uint)ColorTranslator.ToOle(Host.BackColor));
        }

        public void set_BackColor(uint color)
        {
            Host.BackColor = ColorTranslator.FromOle(unchecked((int)color));
        }

        // ---- drag and drop ----

        /// <summary>The row under the last drag position, or -1.</summary>
        public int DropTarget()
        {
            return RowAt(dragPoint.Y);
        }

        private void OnDrag(DragEventArgs e, short state)
        {
            if (Convert.ToInt32(BagValue("OLEDropMode", 0)) != 1)
            {
                return;
            }
            object data = e == null ? null : new DataObjectStandIn(Host, e.Data).GetTransparentProxy();
            if (e != null)
            {
                dragPoint = Host.PointToClient(new Point(e.X, e.Y));
            }
            object[] a = Raise("OLEDragOver", data, e == null ? 0 : (int)e.AllowedEffect, (short)1, Shift(), (double)dragPoint.X, (double)dragPoint.Y, state);
            if (e != null)
            {
                e.Effect = (DragDropEffects)Convert.ToInt32(a[1]) & e.AllowedEffect;
            }
        }

        private void OnDragDropped(object sender, DragEventArgs e)
        {
            if (Convert.ToInt32(BagValue("OLEDropMode", 0)) != 1)
            {
                return;
            }
            dragPoint = Host.PointToClient(new Point(e.X, e.Y));
            object data = new DataObjectStandIn(Host, e.Data).GetTransparentProxy();
            object[] a = Raise("OLEDragDrop", data, (int)e.Effect, (short)1, Shift(), (double)dragPoint.X, (double)dragPoint.Y);
            e.Effect = (DragDropEffects)Convert.ToInt32(a[1]);
        }

        // ---- input ----

        private void OnMouseDown(object sender, MouseEventArgs e)
        {
            // As in VB6, the second press of a double-click raises DblClick only, not MouseDown.
            if (e.Clicks > 1)
            {
                return;
            }
            Host.Focus();
            EndEdit(true);
            // The program decides on the press from the selection as it was before it.
            Raise("MouseDown", Button(e.Button), Shift(), e.X, e.Y);
            int row = RowAt(e.Y);
            if (row < 0 || e.Button != MouseButtons.Left)
            {
                return;
            }
            int x = e.X - items[row].Indent * LevelWidth;
            if (x >= 0 && x < BoxWidth + 2 && get_HasSubItems(row))
            {
                Raise("PlusMinusClick", row);
                set_Expand(row, !items[row].Expanded);
                return;
            }
            if ((Control.ModifierKeys & Keys.Control) != 0)
            {
                items[row].Selected = !items[row].Selected;
                listIndex = row;
                Invalidate();
            }
            else
            {
                SelectOnly(row);
            }
            Raise("ItemClick", row, Button(e.Button));
            if (OnPicture(row, e.X))
            {
                Raise("PictureClick");
            }
            Raise("Click");
        }

        private void OnMouseDoubleClick(object sender, MouseEventArgs e)
        {
            int row = RowAt(e.Y);
            if (row < 0)
            {
                return;
            }
            Raise("ItemDblClick", row, Button(e.Button));
            // A double-click on the picture raises PictureDblClick in place of DblClick.
            if (OnPicture(row, e.X))
            {
                Raise("PictureDblClick");
                return;
            }
            Raise("DblClick");
        }

        private void OnKeyDown(object sender, KeyEventArgs e)
        {
            object[] a = Raise("KeyDown", (short)e.KeyValue, Shift());
            if (Convert.ToInt16(a[0]) == 0)
            {
                e.Handled = true;
                return;
            }
            List<int> rows = VisibleRows();
            int at = rows.IndexOf(listIndex);
            if (e.KeyCode == Keys.Down || e.KeyCode == Keys.Up)
            {
                int next = Math.Max(0, Math.Min(rows.Count - 1, at + (e.KeyCode == Keys.Down ? 1 : -1)));
                if (rows.Count > 0 && rows[next] != listIndex)
                {
                    SelectOnly(rows[next]);
                    Raise("Click");
                }
            }
        }

        // ---- editing ----

        private void BeginEdit(int index)
        {
            EndEdit(true);
            int row = VisibleRows().IndexOf(index);
            if (row < 0)
            {
                return;
            }
            editIndex = index;
            int x = items[index].Indent * LevelWidth + BoxWidth + 4 + 18;
            editor = new TextBox { Text = items[index].Text, Bounds = new Rectangle(x, (row - topRow) * RowHeight, Math.Max(40, Host.ClientSize.Width - x - 2), RowHeight) };
            editor.KeyPress += (s, e) =>
            {
                object[] a = Raise("EditingKeyPress", editIndex, (short)e.KeyChar);
                short k = Convert.ToInt16(a[1]);
                if (k == 0)
                {
                    e.Handled = true;
                }
                else if (k == 13 || k == 27)
                {
                    e.Handled = true;
                    EndEdit(k == 13);
                }
            };
            editor.LostFocus += (s, e) => EndEdit(true);
            Host.Controls.Add(editor);
            editor.Focus();
            editor.SelectAll();
        }

        /// <summary>Ends editing; the program sees the edited text in AfterEditing before the row takes it.</summary>
        private void EndEdit(bool accept)
        {
            TextBox box = editor;
            if (box == null)
            {
                return;
            }
            editor = null;
            int index = editIndex;
            editIndex = -1;
            string text = box.Text;
            box.Parent.Controls.Remove(box);
            box.Dispose();
            if (accept && index >= 0 && index < items.Count)
            {
                object[] a = Raise("AfterEditing", index, text, (short)0);
                if (index < items.Count)
                {
                    items[index].Text = Convert.ToString(a[1]);
                }
            }
            Invalidate();
        }

        // ---- layout and painting ----

        private int RowHeight
        {
            get { return Math.Max(Host.Font.Height, 16) + 2; }
        }

        private List<int> VisibleRows()
        {
            List<int> rows = new List<int>();
            int hideBelow = int.MaxValue;
            for (int i = 0; i < items.Count; i++)
            {
                if (items[i].Indent > hideBelow)
                {
                    continue;
                }
                hideBelow = int.MaxValue;
                rows.Add(i);
                if (!items[i].Expanded && get_HasSubItems(i))
                {
                    hideBelow = items[i].Indent;
                }
            }
            return rows;
        }

        private int RowAt(int y)
        {
            List<int> rows = VisibleRows();
            int r = topRow + y / RowHeight;
            return y >= 0 && r < rows.Count ? rows[r] : -1;
        }

        private bool OnPicture(int row, int x)
        {
            int px = items[row].Indent * LevelWidth + BoxWidth + 4;
            return items[row].Picture != null && x >= px && x < px + 16;
        }

        private void ScrollTo(int row)
        {
            if (scroll.Visible)
            {
                scroll.Value = Math.Max(scroll.Minimum, Math.Min(scroll.Maximum - scroll.LargeChange + 1, row));
            }
        }

        private void Invalidate()
        {
            if (redraw)
            {
                Host.Invalidate();
            }
        }

        private void OnPaint(object sender, PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            List<int> rows = VisibleRows();
            int h = RowHeight;
            int page = Math.Max(1, Host.ClientSize.Height / h);
            scroll.Visible = rows.Count > page;
            if (scroll.Visible)
            {
                scroll.Maximum = rows.Count - 1;
                scroll.LargeChange = page;
            }
            topRow = scroll.Visible ? Math.Min(topRow, rows.Count - page) : 0;
            Color selBack = OleColor("SelBackColor", SystemColors.Highlight);
            Color selFore = OleColor("SelForeColor", SystemColors.HighlightText);
            int width = Host.ClientSize.Width - (scroll.Visible ? scroll.Width : 0);
            for (int r = topRow; r < rows.Count && (r - topRow) * h < Host.ClientSize.Height; r++)
            {
                int i = rows[r];
                Item it = items[i];
                int y = (r - topRow) * h;
                int x = it.Indent * LevelWidth;
                if (get_HasSubItems(i))
                {
                    Rectangle box = new Rectangle(x + 1, y + (h - 9) / 2, 8, 8);
                    g.DrawRectangle(SystemPens.GrayText, box);
                    g.DrawLine(Pens.Black, box.X + 2, box.Y + 4, box.X + 6, box.Y + 4);
                    if (!it.Expanded)
                    {
                        g.DrawLine(Pens.Black, box.X + 4, box.Y + 2, box.X + 4, box.Y + 6);
                    }
                }
                x += BoxWidth + 4;
                Image img = PictureDisp.ToImage(it.Picture);
                if (img != null)
                {
                    g.DrawImage(img, new Rectangle(x, y + (h - 16) / 2, 16, 16));
                    x += 18;
                }
                Size ts = TextRenderer.MeasureText(it.Text, Host.Font);
                Rectangle tr = new Rectangle(x, y, Math.Min(ts.Width + 2, Math.Max(0, width - x)), h);
                if (it.Selected)
                {
                    using (Brush b = new SolidBrush(selBack))
                    {
                        g.FillRectangle(b, tr);
                    }
                }
                TextRenderer.DrawText(g, it.Text, Host.Font, tr, it.Selected ? selFore : Host.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.NoPrefix);
                if (i == listIndex && Host.Focused)
                {
                    ControlPaint.DrawFocusRectangle(g, tr);
                }
            }
            ControlPaint.DrawBorder3D(g, Host.ClientRectangle, Border3DStyle.Sunken);
        }

        // ---- helpers ----

        private Item At(int index)
        {
            if (index < 0 || index >= items.Count)
            {
                throw new ArgumentOutOfRangeException("index", index, "No such item in the list.");
            }
            return items[index];
        }

        private int Parent(int index)
        {
            short indent = At(index).Indent;
            for (int i = index - 1; i >= 0; i--)
            {
                if (items[i].Indent < indent)
                {
                    return i;
                }
            }
            return -1;
        }

        private void SelectOnly(int index)
        {
            items.ForEach(it => it.Selected = false);
            listIndex = index >= 0 && index < items.Count ? index : -1;
            if (listIndex >= 0)
            {
                items[listIndex].Selected = true;
            }
            Invalidate();
        }

        private Color OleColor(string name, Color fallback)
        {
            object v = BagValue(name, null);
            return v == null ? fallback : ColorTranslator.FromOle(unchecked((int)Convert.ToUInt32(v)));
        }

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

    /// <summary>The data of an OLE drag onto the tree list: format 1 is text, a type asks for that type.</summary>
    internal sealed class DataObjectStandIn : OcxBehavior
    {
        private readonly IDataObject data;

        internal DataObjectStandIn(Control host, IDataObject data) : base(host)
        {
            this.data = data;
        }

        internal override string[] InterfaceNames
        {
            get { return new[] { "TListDataObject", "ITListDataObject" }; }
        }

        public object GetData(object format)
        {
            Type t = format as Type;
            if (t != null)
            {
                return data.GetData(t);
            }
            return Convert.ToInt32(format) == 1 ? data.GetData(DataFormats.Text) : null;
        }

        public bool GetFormat(object format)
        {
            return GetData(format) != null;
        }
    }
}

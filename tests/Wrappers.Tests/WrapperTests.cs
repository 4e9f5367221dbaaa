using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using AxGraphLib;
using AxTListProLibCtl;
using Xunit;

namespace Wrappers.Tests
{
    public class WrapperTests
    {
        // Delivers input the way the window system would: through the control's own On... method.
        private static void Send(Control c, string method, EventArgs e)
        {
            c.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { e.GetType() }, null).Invoke(c, new object[] { e });
        }

        private static AxTList NewList()
        {
            AxTList list = new AxTList();
            list.Size = new Size(200, 200);
            list.AddItem("Team Alpha");
            list.set_Indent(list.ListCount - 1, 0);
            list.AddItem("Ann Smith");
            list.set_Indent(list.ListCount - 1, 1);
            list.AddItem("Team Beta");
            list.set_Indent(list.ListCount - 1, 0);
            return list;
        }

        [Fact]
        public void ItemsAddedThroughTheWrapperFormATreeAndAClickSelectsAndRaisesTheEvents()
        {
            AxTList list = NewList();
            List<string> log = new List<string>();
            list.MouseDownEvent += (s, e) => log.Add("down " + list.SelItemCount);
            list.ItemClick += (s, e) => log.Add("item " + e.itemIndex);
            list.ClickEvent += (s, e) => log.Add("click " + list.ListIndex);

            Assert.Equal(3, list.ListCount);
            Assert.Equal("Ann Smith", list.get_List(1));
            Assert.True(list.get_HasSubItems(0));
            Assert.Equal(0, list.IndexByBM(list.get_ItemParentBM(1)));
            Assert.Equal(-1, list.IndexByBM(list.get_ItemParentBM(2)));

            // Rows start collapsed: the second visible row is "Team Beta".
            int row = Math.Max(list.Font.Height, 16) + 2;
            Send(list, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 60, row + row / 2, 0));

            Assert.Equal(new[] { "down 0", "item 2", "click 2" }, log);
            Assert.Equal(1, list.SelItemCount);
            Assert.Equal(2, list.get_SelItemIndex(0));
        }

        [Fact]
        public void EditingEndsWithAfterEditingWhileTheRowStillHoldsTheOldText()
        {
            AxTList list = NewList();
            string seen = null;
            list.EditingKeyPress += (s, e) => { if (e.keyAscii == 13) list.set_ItemEditText(e.itemIndex, 1); };
            list.AfterEditing += (s, e) => seen = e.editedText + "|" + list.get_List(e.itemIndex);

            list.set_ItemEditText(0, 2);
            TextBox editor = Assert.IsType<TextBox>(list.Controls[list.Controls.Count - 1]);
            editor.Text = "Team Gamma";
            Send(editor, "OnKeyPress", new KeyPressEventArgs('\r'));

            Assert.Equal("Team Gamma|Team Alpha", seen);
            Assert.Equal("Team Gamma", list.get_List(0));
        }

        [Fact]
        public void TheGraphDrawsItsPointsAndWritesThemAsABitmap()
        {
            AxGraph graph = new AxGraph();
            graph.Size = new Size(400, 300);
            foreach (float v in new float[] { 10, 90, 50, 30, 70 })
            {
                graph.GraphData = v;
            }
            graph.GraphTitle = "Profile : Ann Smith";
            string file = Path.Combine(Path.GetTempPath(), "wrappers-graph-" + Guid.NewGuid().ToString("N") + ".bmp");

            graph.DrawStyle = (GraphLib.DrawStyleConstants)1;
            graph.DrawMode = (GraphLib.DrawModeConstants)3;
            graph.ImageFile = file;
            graph.DrawMode = (GraphLib.DrawModeConstants)6;

            Assert.Equal(90f, graph.get_Data(2));
            using (Bitmap b = new Bitmap(file))
            {
                Assert.Equal(new Size(400, 300), b.Size);
                // The tallest bar (point 2, 90 of 100) reaches above the middle of the drawing.
                int x = 0;
                for (int i = 0; i < b.Width; i++)
                {
                    if (b.GetPixel(i, b.Height / 3).ToArgb() == Color.Firebrick.ToArgb())
                    {
                        x = i;
                    }
                }
                Assert.True(x > 0);
            }
            File.Delete(file);
        }
    }
}

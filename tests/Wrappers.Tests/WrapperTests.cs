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
        // The user list as modDBUser fills it and frmManagement's lstUser handlers read it.
        [Fact]
        public void TheListHoldsTheItemsAddedAndReportsAClickedRow()
        {
            AxTList list = new AxTList();
            list.Size = new Size(200, 200);
            foreach (string name in new[] { "Ann Smith", "Bob Jones" })
            {
                list.AddItem(name);
                list.set_Indent(list.ListCount - 1, 0);
            }
            List<string> log = new List<string>();
            list.MouseDownEvent += (s, e) => log.Add("down " + e.button);
            list.ClickEvent += (s, e) => log.Add("click " + list.get_List(list.ListIndex));

            // Input arrives the way the window system delivers it: through the control's own OnMouseDown.
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(list, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 20, 2, 0) });

            Assert.Equal(2, list.ListCount);
            Assert.Equal("Bob Jones", list.get_List(1));
            Assert.Equal(new[] { "down 1", "click Ann Smith" }, log);
        }

        // The graph as modGraph fills it and modFileIO saves it.
        [Fact]
        public void TheGraphTakesItsPointsAndSavesItsImage()
        {
            AxGraph graph = new AxGraph();
            graph.Size = new Size(400, 300);
            foreach (float v in new float[] { 10, 90, 50, 30, 70 })
            {
                graph.GraphData = v;
            }
            graph.GraphTitle = "Profile : Ann Smith";
            string file = Path.Combine(Path.GetTempPath(), "wrappers-graph-" + Guid.NewGuid().ToString("N") + ".bmp");

            graph.DrawMode = (GraphLib.DrawModeConstants)3;
            graph.ImageFile = file;
            graph.DrawMode = (GraphLib.DrawModeConstants)6;

            Assert.Equal(90f, graph.get_Data(2));
            using (Bitmap b = new Bitmap(file))
            {
                Assert.Equal(graph.Size, b.Size);
            }
            File.Delete(file);
        }
    }
}

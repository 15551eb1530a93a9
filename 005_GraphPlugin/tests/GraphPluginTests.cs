/*
 * Tests GraphPlugin inside Host.MainForm. Each test writes point shapefiles into its own temporary
 * folder and opens the tool through ItemClicked. It then inspects the form's combo boxes and its
 * ZedGraph pane. Dispose closes any graph windows, disposes the host and deletes the folder.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using MapWindow.Interfaces;
using NetTopologySuite.Features;
using NetTopologySuite.Geometries;
using Xunit;
using ZedGraph;

namespace GraphPlugin.Tests
{
    // The plug-in runs in the host stand-in; its window is opened with the Graph Tool button.
    public class GraphPluginTests : IDisposable
    {
        /// <summary>
        /// A random folder name keeps each test's shapefiles apart, since xUnit creates a new
        /// instance for every test.
        /// </summary>
        private readonly string _folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        private readonly Host.MainForm _host = new Host.MainForm();

        public GraphPluginTests()
        {
            Directory.CreateDirectory(_folder);
            _host.AddPlugin(new GraphPlugin());
        }

        public void Dispose()
        {
            // ToList copies the forms first, because closing one changes OpenForms while it is
            // being enumerated.
            foreach (Form form in Application.OpenForms.OfType<frmGraph>().ToList()) form.Close();
            _host.Dispose();
            Directory.Delete(_folder, true);
        }

        /// <summary>Writes a point shapefile with one shape per (name, value) pair, both as text fields.</summary>
        private Layer AddLayer(string name, params string[][] rows)
        {
            string path = Path.Combine(_folder, name + ".shp");
            // Shape i is a point at (i, i). NAME and VALUE are both written as text, so a value
            // such as 12.5 reaches the plug-in as a string.
            NetTopologySuite.IO.Esri.Shapefile.WriteAllFeatures(rows.Select((r, i) =>
                new Feature(new NetTopologySuite.Geometries.Point(i, i), new AttributesTable { { "NAME", r[0] }, { "VALUE", r[1] } })), path);
            return _host.Layers.Add(path);
        }

        private frmGraph OpenGraphTool()
        {
            _host.ItemClicked("Graph Tool");
            // Single also fails the test if the button opened no window or more than one.
            return Application.OpenForms.OfType<frmGraph>().Single();
        }

        private static string[] Listed(frmGraph frm)
        {
            // The layer list holds LayerItem objects, so the names are read through
            // LayerItem.Name.
            return frm.cboLayers.Items.Cast<LayerItem>().Select(l => l.Name).ToArray();
        }

        [Fact]
        public void ListsTheVisibleLayersWithTheCurrentOneSelectedAndFollowsTheLegend()
        {
            // Once a layer is removed, positions and handles no longer agree.
            _host.Layers.Remove(AddLayer("gone", new[] { "x", "1" }).Handle);
            AddLayer("a", new[] { "x", "1" });
            Layer b = AddLayer("b", new[] { "x", "1" });
            Layer c = AddLayer("c", new[] { "x", "1" });
            // This leaves the layers a, b and c, with b hidden. The window should list only a and
            // c.
            b.Visible = false;

            frmGraph frm = OpenGraphTool();
            Assert.Equal(new[] { "a", "c" }, Listed(frm));
            // The last layer added, c, is the current one, so it is preselected.
            Assert.Equal(c.Handle, ((LayerItem)frm.cboLayers.SelectedItem).LayerHandle);

            b.Visible = true;
            // The list is rebuilt after this message. It gains b and keeps c selected.
            _host.SendMessage("LayerVisibleChanged");
            Assert.Equal(new[] { "a", "b", "c" }, Listed(frm));
            Assert.Equal(c.Handle, ((LayerItem)frm.cboLayers.SelectedItem).LayerHandle);
        }

        [Fact]
        public void PickedFieldsDrawOneBarPerShapeInShapeOrder()
        {
            AddLayer("roads", new[] { "main", "1" });
            // The value none is not a number, and the expected bar for middle is 0.
            AddLayer("towns", new[] { "north", "12.5" }, new[] { "middle", "none" }, new[] { "south", "3" });
            frmGraph frm = OpenGraphTool();
            ((ComboBox)frm.Controls.Find("cboName", true)[0]).SelectedItem = "NAME";
            ((ComboBox)frm.Controls.Find("cboValue", true)[0]).SelectedItem = "VALUE";

            GraphPane pane = ((ZedGraphControl)frm.Controls.Find("zgcGraph", true)[0]).GraphPane;
            IPointList bars = pane.CurveList.Single().Points;
            // There is one bar for each towns shape, in shape order: 12.5, 0 and 3.
            Assert.Equal(new[] { 12.5, 0, 3 }, Enumerable.Range(0, bars.Count).Select(i => bars[i].Y));
            Assert.Equal(new[] { "north", "middle", "south" }, pane.XAxis.Scale.TextLabels);

            // Another layer's graph has no bars until its fields are picked, and no names either.
            frm.cboLayers.SelectedIndex = 0;
            // Index 0 is roads. Changing the layer cleared both field lists, so there is no curve.
            Assert.Empty(pane.CurveList);
            Assert.Null(pane.XAxis.Scale.TextLabels);
        }
    }
}

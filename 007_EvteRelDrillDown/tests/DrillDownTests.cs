/*
 * Exercises the drill-down plug-in through the host window. Each test writes two shapefiles into
 * its own temporary folder and shows the host. It then adds the plug-in and both layers, presses
 * the plug-in's toolbar button with ItemClicked, and turns map coordinates into pixel clicks.
 * Results are read from the tree view of the frmDrillDown window that opens. xUnit makes a new
 * instance for every test, so the folder, host and plug-in are never shared between tests, and
 * Dispose tears all three down.
 */
using System.IO;
using System.Linq;
using System.Windows.Forms;
using EvteRel.DrillDown.Classes;
using EvteRel.DrillDown.Forms;
using Host;
using NetTopologySuite.Features;
using NetTopologySuite.Geometries;
using Xunit;

namespace EvteRel.DrillDown.Tests
{
    public class DrillDownTests : System.IDisposable
    {
        private readonly string _dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
        private readonly MainForm _host = new MainForm();
        private readonly DrillDownPlugin _plugin = new DrillDownPlugin();

        /// <summary>
        /// Layers.Add opens each file at once, so the shapefiles must be written before the layers
        /// are added. Parcels is added first and gets position 0.
        /// </summary>
        public DrillDownTests()
        {
            // parcels: two squares, (0,0)-(9,9) and (20,0)-(29,9); zones: one square (0,0)-(9,9)
            WriteSquares("parcels.shp", new[] { 0.0, 20.0 }, "NAME", new[] { "North", "East" });
            WriteSquares("zones.shp", new[] { 0.0 }, "ZONE", new[] { "A" });
            _host.Show();
            _host.AddPlugin(_plugin);
            _host.Layers.Add(Path.Combine(_dir, "parcels.shp"));
            _host.Layers.Add(Path.Combine(_dir, "zones.shp"));
        }

        public void Dispose()
        {
            // ToList copies the open drill-down windows first, because closing a form removes it
            // from Application.OpenForms while the loop would still be enumerating it.
            foreach (frmDrillDown form in Application.OpenForms.OfType<frmDrillDown>().ToList()) form.Close();
            _host.Close();
            Directory.Delete(_dir, true);
        }

        private void WriteSquares(string file, double[] xs, string field, string[] names)
        {
            var factory = new GeometryFactory();
            // Each square is 9 units wide, starting at its x offset. Its attribute table holds the
            // named field and then CODE, numbered from 1. For xs {0, 20}, the second square spans
            // 20 to 29 and gets CODE 2.
            var features = xs.Select((x, i) => (IFeature)new Feature(
                factory.CreatePolygon(new[] { new Coordinate(x, 0), new Coordinate(x + 9, 0), new Coordinate(x + 9, 9), new Coordinate(x, 9), new Coordinate(x, 0) }),
                new AttributesTable { { field, names[i] }, { "CODE", i + 1 } }));
            NetTopologySuite.IO.Esri.Shapefile.WriteAllFeatures(features, Path.Combine(_dir, file));
        }

        /// <summary>Clicks the map at a point given in map units.</summary>
        private void ClickAt(double x, double y)
        {
            // Pixels (0,0) and (1,1) give the map point of the top-left pixel and the size of one
            // pixel. The y step is negative because pixel rows grow downward. For example, with x0
            // = -1 and one pixel = 0.1 units, x = 25 gives (25 + 1) / 0.1 = 260.
            double x0 = 0, y0 = 0, x1 = 0, y1 = 0;
            _host.View.PixelToProj(0, 0, ref x0, ref y0);
            _host.View.PixelToProj(1, 1, ref x1, ref y1);
            int px = (int)((x - x0) / (x1 - x0)), py = (int)((y - y0) / (y1 - y0));
            _host.MapMouseDown(1, 0, px, py);
            _host.MapMouseUp(1, 0, px, py);
        }

        /// <summary>
        /// Returns the texts of a layer node's children in tree order. These are the attribute
        /// rows, or the placeholder row.
        /// </summary>
        private static string[] Rows(TreeNode layerNode)
        {
            return layerNode.Nodes.Cast<TreeNode>().Select(n => n.Text).ToArray();
        }

        /// <summary>
        /// Point (25,5) is inside the East parcel (20 to 29) but outside zone A (0 to 9), so only
        /// parcels lists a shape. Point (5,5) is inside both the North parcel and zone A.
        /// </summary>
        [Fact]
        public void ClickListsTheShapeUnderItForEachVisibleLayer()
        {
            _host.ItemClicked(DrillDownPlugin._btnNameLoadData);
            // Single fails the test unless exactly one drill-down window is open.
            var form = Application.OpenForms.OfType<frmDrillDown>().Single();
            TreeNode root = form.tvIdentify.Nodes[0];

            ClickAt(25, 5);
            Assert.Equal(new[] { "NAME: East", "CODE: 2" }, Rows(root.Nodes["parcels"]));
            Assert.Equal(new[] { "No shape selected" }, Rows(root.Nodes["zones"]));

            ClickAt(5, 5);
            Assert.Equal(new[] { "NAME: North", "CODE: 1" }, Rows(root.Nodes["parcels"]));
            Assert.Equal(new[] { "ZONE: A", "CODE: 1" }, Rows(root.Nodes["zones"]));
        }

        [Fact]
        public void CollapsingAndExpandingTheRootLeavesTheLayersAlone()
        {
            // Position 0 holds parcels, so only zones stays loaded before the window opens.
            _host.Layers.Remove(_host.Layers.GetHandle(0));
            _host.ItemClicked(DrillDownPlugin._btnNameLoadData);
            TreeNode root = Application.OpenForms.OfType<frmDrillDown>().Single().tvIdentify.Nodes[0];

            root.Collapse();
            root.Expand();
            ClickAt(5, 5);
            Assert.Equal(new[] { "ZONE: A", "CODE: 1" }, Rows(root.Nodes["zones"]));
            Assert.True(root.Nodes["zones"].IsExpanded);
        }

        /// <summary>
        /// The first press must check the button. The second must uncheck it and close the window.
        /// </summary>
        [Fact]
        public void SecondButtonClickClosesTheWindowAndReleasesTheButton()
        {
            _host.ItemClicked(DrillDownPlugin._btnNameLoadData);
            Assert.True(_host.Toolbar.ButtonItem(DrillDownPlugin._btnNameLoadData).Pressed);

            _host.ItemClicked(DrillDownPlugin._btnNameLoadData);
            Assert.False(_host.Toolbar.ButtonItem(DrillDownPlugin._btnNameLoadData).Pressed);
            Assert.Empty(Application.OpenForms.OfType<frmDrillDown>());
        }
    }
}

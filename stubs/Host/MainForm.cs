// Stand-in for the GIS host program: one window with a menu bar, toolbars, a layer list and a
// map area. It loads the plug-in assemblies beside it, opens shapefiles and images, and turns
// the use of its controls into the plug-in events. It draws only outlines, images and markers.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using MapWindow.Interfaces;
using MapWinGIS;
using NetTopologySuite.Geometries;
using StatusBar = MapWindow.Interfaces.StatusBar;
using View = MapWindow.Interfaces.View;

namespace Host
{
    public class MainForm : Form, IMapWin
    {
        internal readonly List<Layer> LayerList = new List<Layer>();
        internal readonly MenuStrip MainMenu = new MenuStrip();
        internal readonly AxMapWinGIS.AxMap Map;
        private readonly List<IPlugin> _plugins = new List<IPlugin>();
        private readonly CheckedListBox _legend = new CheckedListBox { Dock = DockStyle.Left, Width = 200, IntegralHeight = false };
        private readonly ToolStripButton _btnSelect, _btnPan;
        private bool _fillingLegend;

        public MainForm()
        {
            Text = "GIS host (stand-in)";
            Size = new Size(1000, 700);
            Map = new AxMapWinGIS.AxMap(this) { Dock = DockStyle.Fill };
            Layers = new Layers(this);
            View = new View(this);
            Toolbar = new Toolbar(this);
            Menus = new Menus(this);
            Plugins = new Plugins(this);
            Project = new Project { ProjectProjection = "+proj=longlat +datum=WGS84 +no_defs" };

            var file = new ToolStripMenuItem("&File");
            file.DropDownItems.Add("&Add Layer...", null, (s, e) => AddLayerDialog());
            file.DropDownItems.Add("&Remove Layer", null, (s, e) => { if (Layers.CurrentLayer >= 0) Layers.Remove(Layers.CurrentLayer); });
            file.DropDownItems.Add("&Clear Layers", null, (s, e) => Layers.Clear());
            file.DropDownItems.Add("E&xit", null, (s, e) => Close());
            MainMenu.Items.Add(file);

            var progress = new ProgressBar { Width = 150, Height = 16, Top = 3, Visible = false };
            var bar = new System.Windows.Forms.StatusBar { ShowPanels = true };
            bar.Controls.Add(progress);
            StatusBar = new StatusBar(bar, progress);

            _legend.ItemCheck += (s, e) =>
            {
                if (_fillingLegend) return;
                _fillingLegend = true;
                ((Layer)_legend.Items[e.Index]).Visible = e.NewValue == CheckState.Checked;
                _fillingLegend = false;
                SendMessage("LayerVisibleChanged");
            };
            _legend.SelectedIndexChanged += (s, e) =>
            {
                if (!_fillingLegend && _legend.SelectedIndex >= 0) Layers.CurrentLayer = ((Layer)_legend.SelectedItem).Handle;
            };
            _legend.DisplayMember = "Name";

            Controls.Add(Map);
            Controls.Add(new Splitter { Dock = DockStyle.Left });
            Controls.Add(_legend);
            Controls.Add(MainMenu);
            Controls.Add(bar);
            var tools = AddToolStrip("Host");
            _btnSelect = new ToolStripButton("Select", null, (s, e) => { View.CursorMode = tkCursorMode.cmSelection; ItemClicked("tbbSelect"); });
            _btnPan = new ToolStripButton("Pan", null, (s, e) => { View.CursorMode = tkCursorMode.cmPan; ItemClicked("tbbPan"); });
            var full = new ToolStripButton("Full Extent", null, (s, e) => View.ZoomToFullExtent());
            tools.Items.AddRange(new ToolStripItem[] { _btnSelect, _btnPan, full });

            MainMenuStrip = MainMenu;
            ShowCursorMode();
            FormClosing += (s, e) => ForEachPlugin(p => p.Terminate());
        }

        public Layers Layers { get; private set; }
        public View View { get; private set; }
        public Toolbar Toolbar { get; private set; }
        public Menus Menus { get; private set; }
        public StatusBar StatusBar { get; private set; }
        public Plugins Plugins { get; private set; }
        public Project Project { get; private set; }
        public object GetOCX { get { return Map; } }
        public void ShowErrorDialog(Exception ex) { MessageBox.Show(this, ex.ToString(), "Error"); }
        /// <summary>
        /// In this stub the call only repaints the map, whereas MapWindow re-evaluates each layer's
        /// scale-dependent visibility before redrawing.
        /// </summary>
        public void RefreshDynamicVisibility() { Map.Invalidate(); }

        [STAThread]
        public static void Main(string[] args)
        {
            Application.EnableVisualStyles();
            var form = new MainForm();
            // As the real host does, an error that escapes a plug-in or a menu is shown and the program carries on.
            Application.ThreadException += (s, e) => form.ShowErrorDialog(e.Exception);
            form.LoadPlugins(AppDomain.CurrentDomain.BaseDirectory);
            form.Shown += (s, e) =>
            {
                foreach (string file in args) form.Layers.Add(Path.GetFullPath(file));
                form.View.ZoomToFullExtent();
            };
            Application.Run(form);
        }

        /// <summary>Creates and initializes every plug-in class found in the assemblies of a folder.</summary>
        public void LoadPlugins(string folder)
        {
            foreach (string dll in Directory.GetFiles(folder, "*.dll").OrderBy(f => f))
            {
                Type[] types;
                try { types = Assembly.LoadFrom(dll).GetTypes(); }
                catch (Exception ex) { Console.Error.WriteLine(dll + ": " + ex.Message); continue; }
                foreach (Type t in types.Where(t => typeof(IPlugin).IsAssignableFrom(t) && t.IsClass && !t.IsAbstract))
                    AddPlugin((IPlugin)Activator.CreateInstance(t));
            }
        }

        public void AddPlugin(IPlugin plugin)
        {
            _plugins.Add(plugin);
            plugin.Initialize(this, Handle.ToInt32());
        }

        internal void ForEachPlugin(Action<IPlugin> action)
        {
            foreach (IPlugin p in _plugins.ToList()) action(p);
        }

        /// <summary>A toolbar button or menu item was clicked: the plug-ins are asked until one handles it.</summary>
        public void ItemClicked(string name)
        {
            bool handled = false;
            foreach (IPlugin p in _plugins.ToList()) { p.ItemClicked(name, ref handled); if (handled) break; }
        }

        public void SendMessage(string msg)
        {
            bool handled = false;
            foreach (IPlugin p in _plugins.ToList()) { p.Message(msg, ref handled); if (handled) break; }
        }

        public bool MapMouseDown(int button, int shift, int x, int y)
        {
            bool handled = false;
            foreach (IPlugin p in _plugins.ToList()) { p.MapMouseDown(button, shift, x, y, ref handled); if (handled) break; }
            return handled;
        }

        public void MapMouseMove(int x, int y)
        {
            bool handled = false;
            foreach (IPlugin p in _plugins.ToList()) { p.MapMouseMove(x, y, ref handled); if (handled) break; }
        }

        /// <summary>
        /// A mouse button was released on the map. In selection mode a left click that no plug-in
        /// handled selects the current layer's shapes under it (Shift adds to the selection).
        /// </summary>
        public void MapMouseUp(int button, int shift, int x, int y)
        {
            bool handled = false;
            foreach (IPlugin p in _plugins.ToList()) { p.MapMouseUp(button, shift, x, y, ref handled); if (handled) return; }
            Layer layer = Layers[Layers.CurrentLayer];
            if (button != 1 || View.CursorMode != tkCursorMode.cmSelection || layer == null || !(layer.Data is Shapefile)) return;
            double x1 = 0, y1 = 0, x2 = 0, y2 = 0;
            View.PixelToProj(x - 3, y + 3, ref x1, ref y1);
            View.PixelToProj(x + 3, y - 3, ref x2, ref y2);
            var box = new Extents();
            box.SetBounds(x1, y1, 0, x2, y2, 0);
            object result = null;
            if ((shift & 1) == 0) View.ClearSelectedShapes();
            if (((Shapefile)layer.Data).SelectShapes(box, 0, SelectMode.INTERSECTION, ref result))
                layer.Selected.AddRange(((int[])result).Except(layer.Selected));
            Map.Invalidate();
            var info = new SelectInfo(layer.Selected);
            ForEachPlugin(p => p.ShapesSelected(layer.Handle, info));
        }

        internal ToolStrip AddToolStrip(string name)
        {
            var strip = new ToolStrip { Name = name };
            Controls.Add(strip);
            Controls.SetChildIndex(strip, Controls.GetChildIndex(_legend) + 1);
            return strip;
        }

        internal void ShowCursorMode()
        {
            _btnSelect.Checked = View.CursorMode == tkCursorMode.cmSelection;
            _btnPan.Checked = View.CursorMode == tkCursorMode.cmPan;
        }

        internal void RefreshLayers()
        {
            _fillingLegend = true;
            _legend.Items.Clear();
            foreach (Layer l in LayerList)
                _legend.Items.Add(l, l.Visible);
            _fillingLegend = false;
            ShowCurrentLayer();
        }

        internal void ShowCurrentLayer()
        {
            _fillingLegend = true;
            _legend.SelectedItem = Layers[Layers.CurrentLayer];
            _fillingLegend = false;
            Map.Invalidate();
            _legend.Invalidate(); // else Mono leaves the check boxes of moved layers unpainted
        }

        internal void ShowVisibility(Layer layer)
        {
            int i = _legend.Items.IndexOf(layer);
            if (!_fillingLegend && i >= 0) { _fillingLegend = true; _legend.SetItemChecked(i, layer.Visible); _fillingLegend = false; }
            Map.Invalidate();
        }

        private void AddLayerDialog()
        {
            using (var dlg = new OpenFileDialog { Filter = "Shapefiles and images|*.shp;*.png;*.jpg;*.gif;*.bmp;*.tif|All files|*.*", Multiselect = true })
                if (dlg.ShowDialog(this) == DialogResult.OK)
                    foreach (string f in dlg.FileNames) Layers.Add(f);
        }

        /// <summary>Loads an image and its extents from its world file (.pgw, .jgw, ... or the extension + "w").</summary>
        internal static Image LoadImage(string fileName, out Extents extents)
        {
            Image image;
            using (var stream = File.OpenRead(fileName)) image = new Bitmap(Image.FromStream(stream));
            string ext = Path.GetExtension(fileName);
            string world = new[] { Path.ChangeExtension(fileName, ext.Substring(0, 2) + ext.Substring(ext.Length - 1) + "w"), fileName + "w" }
                .FirstOrDefault(File.Exists);
            extents = new Extents();
            if (world == null) { extents.SetBounds(0, 0, 0, image.Width, image.Height, 0); return image; }
            double[] w = File.ReadAllLines(world).Where(l => l.Trim() != "")
                .Select(l => double.Parse(l, System.Globalization.CultureInfo.InvariantCulture)).ToArray();
            double xMin = w[4] - w[0] / 2, yMax = w[5] - w[3] / 2;
            extents.SetBounds(xMin, yMax + w[3] * image.Height, 0, xMin + w[0] * image.Width, yMax, 0);
            return image;
        }
    }
}

namespace AxMapWinGIS
{
    /// <summary>The map area: draws the visible layers and passes mouse use on to the host.</summary>
    public class AxMap : UserControl
    {
        private readonly Host.MainForm _host;
        private System.Drawing.Point _dragStart;
        internal Extents RequestedExtents;

        internal AxMap(Host.MainForm host)
        {
            _host = host;
            DoubleBuffered = true;
            BackColor = Color.White;
            RequestedExtents = new Extents();
            RequestedExtents.SetBounds(0, 0, 0, 1, 1, 0);
        }

        public void ReSourceLayer(int LayerHandle, string newSrcPath)
        {
            _host.Layers[LayerHandle].ReSource(newSrcPath);
            Invalidate();
        }

        /// <summary>Map units per pixel: the requested extents fit whole into the control.</summary>
        internal new PointF Scale()
        {
            Extents e = RequestedExtents;
            float s = (float)Math.Max((e.xMax - e.xMin) / Math.Max(1, Width), (e.yMax - e.yMin) / Math.Max(1, Height));
            if (s <= 0) s = 1;
            return new PointF(s, s);
        }

        /// <summary>The map coordinates of the top left pixel.</summary>
        internal PointF Origin()
        {
            Extents e = RequestedExtents;
            float s = Scale().X;
            return new PointF((float)((e.xMin + e.xMax) / 2 - Width * s / 2), (float)((e.yMin + e.yMax) / 2 + Height * s / 2));
        }

        internal Extents VisibleExtents()
        {
            PointF o = Origin();
            float s = Scale().X;
            var ext = new Extents();
            ext.SetBounds(o.X, o.Y - Height * s, 0, o.X + Width * s, o.Y, 0);
            return ext;
        }

        internal PointF ProjToPixel(double x, double y)
        {
            PointF o = Origin();
            float s = Scale().X;
            return new PointF((float)((x - o.X) / s), (float)((o.Y - y) / s));
        }

        private static int Buttons(MouseButtons b) { return b == MouseButtons.Left ? 1 : b == MouseButtons.Right ? 2 : 4; }
        private static int Shift() { return ((Control.ModifierKeys & Keys.Shift) != 0 ? 1 : 0) | ((Control.ModifierKeys & Keys.Control) != 0 ? 2 : 0); }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            _dragStart = e.Location;
            _host.MapMouseDown(Buttons(e.Button), Shift(), e.X, e.Y);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            _host.MapMouseMove(e.X, e.Y);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            if (_host.View.CursorMode == tkCursorMode.cmPan && e.Location != _dragStart)
            {
                float s = Scale().X;
                Extents r = RequestedExtents, moved = new Extents();
                double dx = (_dragStart.X - e.X) * s, dy = (e.Y - _dragStart.Y) * s;
                moved.SetBounds(r.xMin + dx, r.yMin + dy, 0, r.xMax + dx, r.yMax + dy, 0);
                _host.View.Extents = moved;
            }
            _host.MapMouseUp(Buttons(e.Button), Shift(), e.X, e.Y);
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            foreach (Layer layer in _host.LayerList.Where(l => l.Visible))
            {
                var image = layer.Data as Image;
                if (image != null)
                {
                    PointF a = ProjToPixel(layer.DataExtents.xMin, layer.DataExtents.yMax), b = ProjToPixel(layer.DataExtents.xMax, layer.DataExtents.yMin);
                    g.DrawImage(image, new RectangleF(a.X, a.Y, b.X - a.X, b.Y - a.Y));
                    continue;
                }
                var sf = (Shapefile)layer.Data;
                for (int i = 0; i < sf.NumShapes; i++)
                    DrawGeometry(g, sf.Shapes[i], layer.Selected.Contains(i) ? Color.Yellow : Color.FromArgb(80, Color.SeaGreen));
            }
            foreach (var drawing in _host.View.Draw.Drawings.Values)
                foreach (var draw in drawing) draw(g);
        }

        private void DrawGeometry(Graphics g, Geometry geom, Color fill)
        {
            for (int n = 0; n < geom.NumGeometries; n++)
            {
                Geometry part = geom.GetGeometryN(n);
                var polygon = part as Polygon;
                IEnumerable<LineString> lines = polygon != null ? new[] { polygon.ExteriorRing }.Concat(polygon.InteriorRings) : new[] { part as LineString };
                foreach (LineString line in lines.Where(l => l != null))
                {
                    PointF[] pts = line.Coordinates.Select(c => ProjToPixel(c.X, c.Y)).ToArray();
                    if (polygon != null) g.FillPolygon(new SolidBrush(fill), pts);
                    g.DrawLines(Pens.DarkGreen, pts);
                }
                if (part is NetTopologySuite.Geometries.Point)
                {
                    PointF p = ProjToPixel(part.Coordinate.X, part.Coordinate.Y);
                    g.FillEllipse(new SolidBrush(fill), p.X - 4, p.Y - 4, 8, 8);
                    g.DrawEllipse(Pens.DarkGreen, p.X - 4, p.Y - 4, 8, 8);
                }
            }
        }
    }
}

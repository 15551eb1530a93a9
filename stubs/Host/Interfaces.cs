// Stand-in for the GIS host's plug-in API (the interfaces, legend and map control namespaces
// that the parts import): the members the plug-ins call, played by the host window in MainForm.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Host;
using MapWinGIS;

namespace MapWindow.Interfaces
{
    public enum eLayerType { Invalid, Image, LineShapefile, PointShapefile, PolygonShapefile }
    public enum ClickLocation { None, Layer, Group }

    public interface IPlugin
    {
        string Name { get; }
        string Author { get; }
        string Description { get; }
        string BuildDate { get; }
        string Version { get; }
        string SerialNumber { get; }
        void Initialize(IMapWin MapWin, int ParentHandle);
        void Terminate();
        void ItemClicked(string ItemName, ref bool Handled);
        void Message(string msg, ref bool Handled);
        void ProjectLoading(string ProjectFile, string SettingsString);
        void ProjectSaving(string ProjectFile, ref string SettingsString);
        void MapExtentsChanged();
        void MapMouseDown(int Button, int Shift, int x, int y, ref bool Handled);
        void MapMouseMove(int ScreenX, int ScreenY, ref bool Handled);
        void MapMouseUp(int Button, int Shift, int x, int y, ref bool Handled);
        void MapDragFinished(Rectangle Bounds, ref bool Handled);
        void LegendDoubleClick(int Handle, ClickLocation Location, ref bool Handled);
        void LegendMouseDown(int Handle, int Button, ClickLocation Location, ref bool Handled);
        void LegendMouseUp(int Handle, int Button, ClickLocation Location, ref bool Handled);
        void LayersAdded(Layer[] Layers);
        void LayerRemoved(int Handle);
        void LayerSelected(int Handle);
        void LayersCleared();
        void ShapesSelected(int Handle, SelectInfo SelectInfo);
    }

    public interface IMapWin
    {
        Layers Layers { get; }
        View View { get; }
        Toolbar Toolbar { get; }
        Menus Menus { get; }
        StatusBar StatusBar { get; }
        Plugins Plugins { get; }
        Project Project { get; }
        object GetOCX { get; }
        void ShowErrorDialog(Exception ex);
        void RefreshDynamicVisibility();
    }

    public class SelectedShape
    {
        public int ShapeIndex { get; internal set; }
    }

    public class SelectInfo
    {
        private readonly List<SelectedShape> _shapes;
        internal SelectInfo(IEnumerable<int> shapeIndices)
        {
            _shapes = shapeIndices.Select(i => new SelectedShape { ShapeIndex = i }).ToList();
        }
        public int NumSelected { get { return _shapes.Count; } }
        public SelectedShape this[int Index] { get { return _shapes[Index]; } }
    }

    public class Layer
    {
        private readonly MainForm _host;
        private bool _visible = true;
        internal object Data;
        internal Extents DataExtents;
        internal readonly List<int> Selected = new List<int>();

        internal Layer(MainForm host, int handle, string fileName, string name)
        {
            _host = host;
            Handle = handle;
            Name = name;
            Tag = "";
            ReSource(fileName);
        }

        internal void ReSource(string fileName)
        {
            FileName = fileName;
            if (Path.GetExtension(fileName).ToLower() == ".shp")
            {
                var sf = new Shapefile();
                sf.Open(fileName);
                Data = sf;
                DataExtents = sf.Extents;
                LayerType = sf.ShapefileType == ShpfileType.SHP_POLYGON ? eLayerType.PolygonShapefile
                    : sf.ShapefileType == ShpfileType.SHP_POLYLINE ? eLayerType.LineShapefile : eLayerType.PointShapefile;
            }
            else
            {
                Data = MainForm.LoadImage(fileName, out DataExtents);
                LayerType = eLayerType.Image;
            }
        }

        public int Handle { get; private set; }
        public string FileName { get; private set; }
        public string Name { get; set; }
        public string Tag { get; set; }
        public eLayerType LayerType { get; private set; }
        public bool Visible
        {
            get { return _visible; }
            set { _visible = value; _host.ShowVisibility(this); }
        }
        public object GetObject() { return Data; }

        public int GroupHandle { get; private set; }
        public int GlobalPosition { get { return _host.LayerList.IndexOf(this); } }
        public int GroupPosition { get { return _host.LayerList.Where(l => l.GroupHandle == GroupHandle).ToList().IndexOf(this); } }
        public void MoveTo(int NewPosition, int TargetGroup)
        {
            GroupHandle = TargetGroup;
            _host.LayerList.Remove(this);
            _host.LayerList.Insert(Math.Max(0, Math.Min(NewPosition, _host.LayerList.Count)), this);
            _host.RefreshLayers();
        }

        // Display settings that the host keeps for each layer; the stand-in draws with its own.
        public LegendControl.ExpansionBoxCustomHeight ExpansionBoxCustomHeightFunction { get; set; }
        public LegendControl.ExpansionBoxCustomRenderer ExpansionBoxCustomRenderFunction { get; set; }
        public bool ExpansionBoxForceAllowed { get; set; }
        public bool UseTransparentColor { get; set; }
        public bool SkipOverDuringSave { get; set; }
        public bool UseDynamicVisibility { get; set; }
        public Extents DynamicVisibilityExtents { get; set; }
        public Color ImageTransparentColor { get; set; }
        public object ColoringScheme { get; set; }
        public Color Color { get; set; }
        public bool DrawFill { get; set; }
        public bool Expanded { get; set; }
        public object FillStipple { get; set; }
        public object Icon { get; set; }
        public int LabelsOffset { get; set; }
        public bool LabelsScale { get; set; }
        public bool LabelsShadow { get; set; }
        public Color LabelsShadowColor { get; set; }
        public bool LabelsVisible { get; set; }
        public float LineOrPointSize { get; set; }
        public int LineSeparationFactor { get; set; }
        public object LineStipple { get; set; }
        public Color OutlineColor { get; set; }
        public bool UseLabelCollision { get; set; }
        public object UserLineStipple { get; set; }
        public object UserPointType { get; set; }
        private readonly List<object> _userPointImages = new List<object>();
        public long UserPointImageListCount { get { return _userPointImages.Count; } }
        public object UserPointImageListItem(long ImageIndex) { return _userPointImages[(int)ImageIndex]; }
        public long UserPointImageListAdd(object Picture) { _userPointImages.Add(Picture); return _userPointImages.Count - 1; }
    }

    public class Layers : IEnumerable
    {
        private readonly MainForm _host;
        private int _nextHandle;
        private int _currentLayer = -1;
        internal Layers(MainForm host) { _host = host; Groups = new Groups(); }

        public int NumLayers { get { return _host.LayerList.Count; } }
        public Layer this[int LayerHandle] { get { return _host.LayerList.FirstOrDefault(l => l.Handle == LayerHandle); } }
        public int GetHandle(int GlobalPosition)
        {
            return GlobalPosition >= 0 && GlobalPosition < NumLayers ? _host.LayerList[GlobalPosition].Handle : -1;
        }
        public bool IsValidHandle(int LayerHandle) { return this[LayerHandle] != null; }
        public Groups Groups { get; private set; }

        public int CurrentLayer
        {
            get { return _currentLayer; }
            set
            {
                _currentLayer = value;
                _host.ShowCurrentLayer();
                _host.ForEachPlugin(p => p.LayerSelected(value));
            }
        }

        public Layer Add(string Filename) { return Add(Filename, Path.GetFileNameWithoutExtension(Filename), true); }
        public Layer Add(string Filename, string LayerName) { return Add(Filename, LayerName, true); }
        public Layer Add(string Filename, string LayerName, bool Visible)
        {
            var layer = new Layer(_host, _nextHandle++, Filename, LayerName);
            _host.LayerList.Add(layer);
            if (NumLayers == 1) _host.View.ZoomToFullExtent();
            layer.Visible = Visible;
            _host.RefreshLayers();
            _host.ForEachPlugin(p => p.LayersAdded(new[] { layer }));
            CurrentLayer = layer.Handle;
            return layer;
        }

        public void Remove(int LayerHandle)
        {
            _host.LayerList.Remove(this[LayerHandle]);
            if (_currentLayer == LayerHandle) _currentLayer = GetHandle(0);
            _host.RefreshLayers();
            _host.ForEachPlugin(p => p.LayerRemoved(LayerHandle));
        }

        public void Clear()
        {
            _host.LayerList.Clear();
            _currentLayer = -1;
            _host.RefreshLayers();
            _host.ForEachPlugin(p => p.LayersCleared());
        }

        public IEnumerator GetEnumerator() { return _host.LayerList.ToList().GetEnumerator(); }
    }

    public class Groups
    {
        private readonly List<LegendControl.Group> _groups = new List<LegendControl.Group>();
        public int Count { get { return _groups.Count; } }
        public LegendControl.Group this[int Index] { get { return _groups[Index]; } }
        public int Add(string Name)
        {
            _groups.Add(new LegendControl.Group { Text = Name, Handle = _groups.Count + 1 });
            return _groups.Count;
        }
    }

    public class ToolbarButton
    {
        internal readonly ToolStripButton Button;
        internal ToolbarButton(ToolStripButton button) { Button = button; }
        public bool Pressed { get { return Button.Checked; } set { Button.Checked = value; } }
        public string Tooltip { get { return Button.ToolTipText; } set { Button.ToolTipText = value; } }
        public string Category { get; set; }
        public bool BeginsGroup { get; set; }
        public object Picture
        {
            get { return Button.Image; }
            set { Button.Image = value is Icon ? ((Icon)value).ToBitmap() : (Image)value; }
        }
    }

    public class Toolbar
    {
        private readonly MainForm _host;
        private readonly Dictionary<string, ToolStrip> _toolbars = new Dictionary<string, ToolStrip>();
        private readonly Dictionary<string, ToolbarButton> _buttons = new Dictionary<string, ToolbarButton>();
        internal Toolbar(MainForm host) { _host = host; }

        public bool AddToolbar(string Name)
        {
            if (_toolbars.ContainsKey(Name)) return false;
            _toolbars[Name] = _host.AddToolStrip(Name);
            return true;
        }

        /// <summary>
        /// This stub ignores ParentButton and AfterButton and always appends a plain button to the
        /// named toolbar. The host API can place a button under a parent drop-down button or after
        /// another button.
        /// </summary>
        public ToolbarButton AddButton(string Name, string Toolbar, string ParentButton, string AfterButton)
        {
            var button = new ToolStripButton(Name) { Name = Name, DisplayStyle = ToolStripItemDisplayStyle.ImageAndText };
            button.Click += (s, e) => _host.ItemClicked(Name);
            _toolbars[Toolbar].Items.Add(button);
            return _buttons[Name] = new ToolbarButton(button);
        }

        public ToolbarButton ButtonItem(string Name)
        {
            ToolbarButton button;
            return _buttons.TryGetValue(Name, out button) ? button : null;
        }

        public bool RemoveButton(string Name)
        {
            ToolbarButton button = ButtonItem(Name);
            if (button == null) return false;
            button.Button.Owner.Items.Remove(button.Button);
            return _buttons.Remove(Name);
        }

        public int NumToolbarButtons(string ToolbarName)
        {
            ToolStrip strip;
            return _toolbars.TryGetValue(ToolbarName, out strip) ? strip.Items.Count : 0;
        }

        public bool RemoveToolbar(string Name)
        {
            ToolStrip strip;
            if (!_toolbars.TryGetValue(Name, out strip)) return false;
            strip.Parent.Controls.Remove(strip);
            return _toolbars.Remove(Name);
        }
    }

    public class Menus
    {
        private readonly MainForm _host;
        private readonly Dictionary<string, ToolStripItem> _items = new Dictionary<string, ToolStripItem>();
        internal Menus(MainForm host) { _host = host; }

        /// <summary>Adds a menu (no parent) or an item under ParentMenu; the text "-" makes a separator.</summary>
        public ToolStripItem AddMenu(string Name, string ParentMenu, object Picture, string Text)
        {
            ToolStripItem item = Text == "-" ? (ToolStripItem)new ToolStripSeparator() : new ToolStripMenuItem(Text);
            item.Name = Name;
            item.Click += (s, e) => _host.ItemClicked(Name);
            if (string.IsNullOrEmpty(ParentMenu)) _host.MainMenu.Items.Add(item);
            else ((ToolStripMenuItem)_items[ParentMenu]).DropDownItems.Add(item);
            return _items[Name] = item;
        }

        public ToolStripItem this[string Name] { get { ToolStripItem item; return _items.TryGetValue(Name, out item) ? item : null; } }

        public bool Remove(string Name)
        {
            ToolStripItem item = this[Name];
            if (item == null) return false;
            item.Owner.Items.Remove(item);
            return _items.Remove(Name);
        }
    }

    public class Draw
    {
        private readonly MainForm _host;
        private int _nextHandle;
        private List<Action<Graphics>> _current;
        internal readonly Dictionary<int, List<Action<Graphics>>> Drawings = new Dictionary<int, List<Action<Graphics>>>();
        internal Draw(MainForm host) { _host = host; }

        /// <summary>
        /// This stub ignores the Projection argument and always converts drawing coordinates from
        /// map units with ProjToPixel. In MapWinGIS, a screen-referenced list takes them as pixels
        /// instead.
        /// </summary>
        public int NewDrawing(tkDrawReferenceList Projection)
        {
            _current = new List<Action<Graphics>>();
            Drawings[_nextHandle] = _current;
            return _nextHandle++;
        }

        public void ClearDrawing(int DrawHandle)
        {
            Drawings.Remove(DrawHandle);
            _host.Map.Invalidate();
        }

        /// <summary>The radius is in pixels in this stand-in.</summary>
        public void DrawCircle(double x, double y, double PixelRadius, Color Color, bool FillCircle)
        {
            _current.Add(g =>
            {
                PointF c = _host.Map.ProjToPixel(x, y);
                var r = new RectangleF(c.X - (float)PixelRadius, c.Y - (float)PixelRadius, 2 * (float)PixelRadius, 2 * (float)PixelRadius);
                if (FillCircle) g.FillEllipse(new SolidBrush(Color), r);
                else g.DrawEllipse(new Pen(Color, 2), r);
            });
            _host.Map.Invalidate();
        }

        public void DrawLine(double x1, double y1, double x2, double y2, int PixelWidth, Color Color)
        {
            _current.Add(g => g.DrawLine(new Pen(Color, PixelWidth), _host.Map.ProjToPixel(x1, y1), _host.Map.ProjToPixel(x2, y2)));
            _host.Map.Invalidate();
        }
    }

    public class View
    {
        private readonly MainForm _host;
        private tkCursorMode _cursorMode = tkCursorMode.cmPan;
        internal View(MainForm host) { _host = host; Draw = new Draw(host); }

        public Draw Draw { get; private set; }

        public tkCursorMode CursorMode
        {
            get { return _cursorMode; }
            set { _cursorMode = value; _host.ShowCursorMode(); }
        }

        public Extents Extents
        {
            get { return _host.Map.VisibleExtents(); }
            set { _host.Map.RequestedExtents = value; _host.Map.Invalidate(); _host.ForEachPlugin(p => p.MapExtentsChanged()); }
        }

        public void PixelToProj(double PixelX, double PixelY, ref double ProjX, ref double ProjY)
        {
            PointF scale = _host.Map.Scale(), origin = _host.Map.Origin();
            ProjX = origin.X + PixelX * scale.X;
            ProjY = origin.Y - PixelY * scale.Y;
        }

        public void ClearSelectedShapes()
        {
            foreach (Layer layer in _host.LayerList) layer.Selected.Clear();
            _host.Map.Invalidate();
        }

        internal void ZoomToFullExtent()
        {
            Extents ext = null;
            foreach (Layer l in _host.LayerList)
            {
                Extents e = l.DataExtents;
                if (ext == null) { ext = new Extents(); ext.SetBounds(e.xMin, e.yMin, 0, e.xMax, e.yMax, 0); }
                else ext.SetBounds(Math.Min(ext.xMin, e.xMin), Math.Min(ext.yMin, e.yMin), 0, Math.Max(ext.xMax, e.xMax), Math.Max(ext.yMax, e.yMax), 0);
            }
            if (ext == null) return;
            double pad = Math.Max(ext.xMax - ext.xMin, ext.yMax - ext.yMin) / 20;
            ext.SetBounds(ext.xMin - pad, ext.yMin - pad, 0, ext.xMax + pad, ext.yMax + pad, 0);
            Extents = ext;
        }

        // The stand-in draws at once, so locking the map or legend changes nothing.
        public void LockMap() { }
        public void UnlockMap() { }
        public void LockLegend() { }
        public void UnlockLegend() { }
    }

    public class StatusBar
    {
        private readonly System.Windows.Forms.StatusBar _bar;
        private readonly ProgressBar _progress;
        internal StatusBar(System.Windows.Forms.StatusBar bar, ProgressBar progress) { _bar = bar; _progress = progress; }

        public int NumPanels { get { return _bar.Panels.Count; } }
        public StatusBarPanel AddPanel(string Text, int Position, int Width, StatusBarPanelAutoSize AutoSize)
        {
            var panel = new StatusBarPanel { Text = Text, Width = Width, AutoSize = AutoSize };
            _bar.Panels.Insert(Math.Min(Position, _bar.Panels.Count), panel);
            return panel;
        }
        public void RemovePanel(StatusBarPanel Panel) { _bar.Panels.Remove(Panel); _bar.Invalidate(); } // Mono does not repaint by itself
        public int ProgressBarValue { get { return _progress.Value; } set { _progress.Value = Math.Max(0, Math.Min(100, value)); } }
        public bool ShowProgressBar { get { return _progress.Visible; } set { _progress.Visible = value; } }
        public void ResizeProgressBar() { _progress.Left = _bar.Width - _progress.Width - 20; }
    }

    public class Plugins
    {
        private readonly MainForm _host;
        internal Plugins(MainForm host) { _host = host; }
        public void BroadcastMessage(string Message) { _host.SendMessage(Message); }
    }

    public class Project
    {
        public string ProjectProjection { get; set; }
    }
}

namespace LegendControl
{
    public delegate void ExpansionBoxCustomHeight(int Handle, int Width, ref int ItemHeight);
    public delegate void ExpansionBoxCustomRenderer(int Handle, Rectangle Bounds, Graphics G);

    public class Group
    {
        public string Text { get; set; }
        public int Handle { get; set; }
    }
}

/*
 * Adds a drill-down identify tool to the MapWindow host. Initialize puts a toggle button on its
 * own toolbar, and ItemClicked sends presses of that button to showHideForm, which opens or closes
 * the tree-view form and switches the map to selection mode. While the static
 * UserActivatedDrillDownButton flag is set, the mouse and drag handlers report events as handled.
 * A plain left click in MapMouseUp then marks the point with a circle and cross and has
 * clsDrillDown fill the form's tree with attribute values found there. Layer, legend and
 * visibility events refresh the tree through showHideForm(false).
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using EvteRel.CommonFunctions.Classes;
using EvteRel.DrillDown.Forms;
using MapWindow.Interfaces;
using MapWinGIS;

namespace EvteRel.DrillDown.Classes
{
    public class DrillDownPlugin : IPlugin
    {
        #region Members
        /// <summary>
        /// Button name: ItemClicked matches clicks against it, and showHideForm and
        /// cleanUpMapWindow look the button up by it.
        /// </summary>
        public const string _btnNameLoadData = "DrillDown";
        /// <summary>
        /// Toolbar group that holds the button; Terminate removes the group only once no buttons
        /// remain in it.
        /// </summary>
        private const string _toolbarName = "EvteRel";
        private const string _toolTipLoadData = "Identify all visible layers";
        public IMapWin _mapWin;
        /// <summary>
        /// Static, so cleanUpMapWindow can still reach the host toolbar stored by Initialize when
        /// it runs on a new instance created in the form's close handler.
        /// </summary>
        public static Toolbar myToolbar = null;
        private frmDrillDown frm;
        private int _parentHandle;
        /// <summary>
        /// True while the button is pressed. The mouse and drag handlers return it as Handled, and
        /// MapMouseUp identifies only while it is set.
        /// </summary>
        public static bool UserActivatedDrillDownButton = false;
        /// <summary>
        /// Handle of the marker drawn at the last click; -1 means nothing has been drawn, so
        /// MapMouseUp skips clearing before its first drawing.
        /// </summary>
        private static int _drawingHandle = -1;
        #endregion

        #region EventHandlers
        public void ProjectLoading(string ProjectFile, string SettingsString)
        {
        }

        public void Message(string msg, ref bool Handled)
        {
            // Any message whose upper-cased text contains the visibility token rebuilds the tree,
            // because the tree lists only visible layers.
            if ((frm != null) && ((msg.ToUpper()).Contains("LAYERVISIBLECHANGED")))
            {
                if (frm != null) showHideForm(false);
            }
        }

        public void MapExtentsChanged()
        {
            // no code written here
        }

        public void Terminate()
        {
            // Called when map window closes
            _mapWin.Toolbar.RemoveButton(DrillDownPlugin._btnNameLoadData);
            // Another plugin may share the toolbar group, so the group is removed only when this
            // button was its last one.
            if (_mapWin.Toolbar.NumToolbarButtons(_toolbarName) == 0)
            {
                _mapWin.Toolbar.RemoveToolbar(_toolbarName);
            }
        }

        public void MapMouseDown(int Button, int Shift, int x, int y, ref bool Handled)
        {
            // Returning the flag stops the host from acting on map clicks while the tool is
            // active.
            Handled = UserActivatedDrillDownButton;
        }

        public void ProjectSaving(string ProjectFile, ref string SettingsString)
        {
            // no code written here
        }

        public void ItemClicked(string ItemName, ref bool Handled)
        {
            try
            {
                switch (ItemName)
                {
                    // A click on the tool's own button toggles both the button and the form.
                    case _btnNameLoadData:
                        showHideForm(true);
                        Handled = true;
                        break;
                    default:
                        // Unlock button DrillDown. Must do every time items are clicked in toolbar, 
                        // to be able to unlock button when the cursor mode is changed
                        UserActivatedDrillDownButton = false;
                        ToolbarButton button = myToolbar.ButtonItem(_btnNameLoadData);
                        if (button != null) button.Pressed = false;
                        button = null;
                        break;
                }
            }
            catch (Exception ex)
            {
                _mapWin.ShowErrorDialog(ex);
            }
        }

        public void MapDragFinished(System.Drawing.Rectangle Bounds, ref bool Handled)
        {
            Handled = UserActivatedDrillDownButton;
        }

        public void Initialize(IMapWin MapWin, int ParentHandle)
        {
            try
            {
                // Plugin loaded
                _mapWin = MapWin;
                _parentHandle = ParentHandle;

                // Toolbar
                myToolbar = MapWin.Toolbar;
                myToolbar.AddToolbar(_toolbarName);
                ToolbarButton btn1 = myToolbar.AddButton(_btnNameLoadData, _toolbarName, "", "");
                btn1.BeginsGroup = true;
                btn1.Tooltip = _toolTipLoadData;
                btn1.Category = _toolbarName;
                Resources myRes = new Resources();
                Icon icon = myRes.GetEmbeddedIcon("DrillDown.ico");
                // Scales the embedded icon down to the 16x16 size used by toolbar buttons.
                btn1.Picture = new Icon(icon, new System.Drawing.Size(16, 16));
                btn1 = null;
            }
            catch (Exception ex)
            {
                _mapWin.ShowErrorDialog(ex);
            }
        }

        public void MapMouseUp(int Button, int Shift, int x, int y, ref bool Handled)
        {
            // Identify runs only when the button is pressed, the left button (1) is used, no
            // modifier keys are held and the map is in selection mode.
            if ((UserActivatedDrillDownButton) && (Button == 1) && (Shift == 0) &&
                    (_mapWin.View.CursorMode == tkCursorMode.cmSelection))
            {
                #region Check for frmIdentify Form created, disposed, or just not Visible
                if ((frm == null) || (frm.IsDisposed))
                {
                    // Create and show the Identify form
                    frm = new frmDrillDown(_mapWin);
                    frm.Show();
                }
                else if (frm.Visible == false)
                {
                    // Show Identify form
                    frm.Show();
                }
                // Hides the picture box so it no longer covers the lower part of the tree once
                // results are listed.
                frm.pictureBox1.Visible = false;
                #endregion

                Handled = true;
                double xProj = 0; double yProj = 0;
                double xProj2 = 0; double yProj2 = 0;
                int dw = 10;
                System.Drawing.Color c = System.Drawing.Color.Aquamarine;
                // Projecting the click point and a point 10 px right and down, then subtracting,
                // gives the map size of 10 pixels. For example, at 2 map units per pixel, xProj2
                // becomes 20.
                _mapWin.View.PixelToProj(x, y, ref xProj, ref yProj);
                _mapWin.View.PixelToProj(x + dw, y + dw, ref xProj2, ref yProj2);
                xProj2 -= xProj;
                yProj2 -= yProj;
                // clear previous drawing
                if (_drawingHandle > -1) _mapWin.View.Draw.ClearDrawing(_drawingHandle);
                // A spatially referenced list keeps the marker at its map position when the view
                // pans or zooms.
                _drawingHandle = _mapWin.View.Draw.NewDrawing(MapWinGIS.tkDrawReferenceList.dlSpatiallyReferencedList);
                // open new drawing
                _mapWin.View.Draw.DrawCircle(xProj, yProj, dw, c, false);
                // The crosshair arms reach 1.5 times the 10-pixel width to each side; with xProj2
                // = 20, each line spans 60 map units.
                _mapWin.View.Draw.DrawLine(xProj - 1.5 * xProj2, yProj, xProj + 1.5 * xProj2, yProj, 1, c);
                _mapWin.View.Draw.DrawLine(xProj, yProj - 1.5 * xProj2, xProj, yProj + 1.5 * xProj2, 1, c);

                // The 10-pixel width in map units becomes the half-size of the search box, so the
                // pick tolerance stays near 10 px at any zoom.
                clsDrillDown cls = new clsDrillDown(_mapWin, xProj2);
                // tvIdentify must already hold the layer nodes built by fillTreeview, because
                // identifyAllLayers reads layer handles back from them.
                cls.identifyAllLayers(xProj, yProj, frm.tvIdentify);
            }
        }

        public void MapMouseMove(int ScreenX, int ScreenY, ref bool Handled)
        {
            Handled = UserActivatedDrillDownButton;
        }

        /// <summary>
        /// This event occurs, if a legendclick occurs
        /// </summary>
        /// <param name="Handle">The handle of the item clicked.</param>
        /// <param name="Location">Location of the click</param>
        /// <param name="Handled">Whether the event has been handled.</param>
        public void LegendDoubleClick(int Handle, ClickLocation Location, ref bool Handled)
        {
        }

        /// <summary>
        /// This event occurs, if an item in the legend is clicked.
        /// </summary>
        /// <param name="Handle"></param>
        /// <param name="Button"></param>
        /// <param name="Location"></param>
        /// <param name="Handled"></param>
        public void LegendMouseDown(int Handle, int Button, ClickLocation Location, ref bool Handled)
        {
            // the treeview of frmDrillDown is refreshed after an item in the legend is clicked
            if (frm != null) showHideForm(false);
        }

        public void LegendMouseUp(int Handle, int Button, ClickLocation Location, ref bool Handled)
        {
            // no code written here
        }

        public void LayerRemoved(int Handle)
        {
            // the treeview of frmDrillDown is refreshed after a layer has been removed
            if (frm != null) showHideForm(false);
        }
        public void LayersAdded(Layer[] Layers)
        {
            // the treeview of frmDrillDown is refreshed after a layer has been added
            if (frm != null) showHideForm(false);
        }
        public void LayerSelected(int Handle)
        {
            // no code written here
        }
        public void LayersCleared()
        {
            // the treeview of frmDrillDown is refreshed after all layers have been cleared
            if (frm != null) showHideForm(false);
        }
        public void ShapesSelected(int Handle, SelectInfo SelectInfo)
        {
        }
        #endregion

        #region Properties
        /// <summary>
        /// Reports the assembly file's last access time as the build date.
        /// </summary>
        public string BuildDate { get { return System.IO.File.GetLastAccessTime(System.Reflection.Assembly.GetExecutingAssembly().Location).ToString(); } }
        public string Description { get { return "This plug-in identifies all visible layers."; } }
        public string Author { get { return "Example Author"; } }
        public string Name
        {
            get { return "EvteRel::DrillDown Plugin"; }
        }
        public string Version
        {
            get
            {
                // Plugin version number
                System.Diagnostics.FileVersionInfo fileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location);
                return fileVersionInfo.FileMajorPart.ToString() + "." +
                         fileVersionInfo.FileMinorPart.ToString() + "." +
                         fileVersionInfo.FileBuildPart.ToString();
            }
        }
        public string SerialNumber { get { return "This is Open Source"; } }
        #endregion

        #region Methods
        /// <summary>
        /// Releases the button, clears the flag, clears the map selection and removes the click
        /// marker. It uses only static fields and its parameter, so the form's close handler can
        /// call it on a new instance.
        /// </summary>
        public void cleanUpMapWindow(IMapWin mapWin)
        {
            ToolbarButton button = myToolbar.ButtonItem(DrillDownPlugin._btnNameLoadData);
            // The chained assignment clears the flag first and then the button state; both are
            // left unchanged if the button is not found.
            if (button != null) button.Pressed = UserActivatedDrillDownButton = false;
            button = null;
            mapWin.View.ClearSelectedShapes();
            mapWin.View.Draw.ClearDrawing(_drawingHandle);
        }

        /// <summary>
        /// Shows or Hides the Form frmDrillDown (an MDI child form)
        /// </summary>
        private void showHideForm(bool toggleForm)
        {
            ToolbarButton button = myToolbar.ButtonItem(DrillDownPlugin._btnNameLoadData);
            // toggleForm true means the toolbar button was clicked; false means a map change needs
            // the tree rebuilt without changing the button.
            if (toggleForm)
            {
                if (button != null) button.Pressed = !button.Pressed;
                // The flag follows the button's new pressed state, so a second click turns the
                // tool off.
                UserActivatedDrillDownButton = button.Pressed;
            }

            if (UserActivatedDrillDownButton)
            {
                if (toggleForm)
                {
                    // With no layers loaded there is nothing to list, so the form closes, the
                    // button is released and the user is told.
                    if (_mapWin.Layers.NumLayers > 0)
                    {
                        // Set selection mode
                        _mapWin.View.CursorMode = tkCursorMode.cmSelection;
                        if ((frm == null) || (frm.IsDisposed))
                        {
                            // Create the DrillDown form
                            frm = new frmDrillDown(_mapWin); ;
                            // The form is owned by the host window whose handle Initialize stored.
                            frm.Show((Control.FromHandle(new IntPtr(_parentHandle))));
                        }
                        else
                        {
                            // An existing form only rebuilds its tree, so nodes match the current
                            // layers.
                            frm.fillTreeview();
                        }
                    }
                    else
                    {
                        if (frm != null) frm.Close();
                        if (button != null)
                        {
                            button.Pressed = false;
                            UserActivatedDrillDownButton = false;
                        }
                        MessageBox.Show("No layers loaded. First open some shapefiles!", this.Name);

                    }
                }
            }
            // Reached after the user releases the button or after the no-layers reset. On a toggle
            // the form is closed, disposed and dropped, so the next press creates a new one.
            if (!UserActivatedDrillDownButton)
            {
                if ((toggleForm) && (frm != null) && (!frm.Disposing))
                {
                    // Toggle clicked twice --> Toggle pressed returned to False
                    // Close the DrillDown form
                    frm.Close();
                    frm.Dispose();
                    frm = null;
                }
            }
            // Refresh path for map events: the tree is rebuilt only if a live form exists.
            if ((!toggleForm) && (frm != null) && (!frm.IsDisposed))
            {
                frm.fillTreeview();
            }
        }
        #endregion

    }
}

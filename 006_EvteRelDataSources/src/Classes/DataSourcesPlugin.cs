/*
 * Implements the MapWindow plug-in interface. Initialize records the host and its window handle,
 * then adds an EvteRel toolbar with two buttons that share one icon. ItemClicked toggles the
 * wizard or the identify window by button name and keeps each button's pressed state matched to
 * its window. While the identify window is open, layer and shape selection events refresh it.
 * Terminate removes the buttons, and removes the toolbar once it is empty. Most other host events
 * are left empty.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using EvteRel.CommonFunctions.Classes;
using EvteRel.DataSources.Forms;
using MapWindow.Interfaces;

namespace EvteRel.DataSources.Classes
{
    /// <summary>
    /// Adds two toolbar buttons: one opens the wizard that links a layer to an Excel sheet or an
    /// Access table, the other opens the window that shows the selected shapes joined with the
    /// linked table.
    /// </summary>
    public class DataSourcesPlugin : IPlugin
    {
        #region Members
        /// <summary>
        /// Public so that other code can refer to the buttons by name. The same names are the keys
        /// ItemClicked switches on.
        /// </summary>
        public const string _btnNameWizard = "ManageDataSources";
        public const string _btnNameIdentify = "IdentifyDataSources";
        private const string _toolbarName = "EvteRel";
        private const string _toolTipWizard = "Link a layer to an Excel sheet or an Access table";
        private const string _toolTipIdentify = "Identify the selected shapes with their linked data";
        public IMapWin _mapWin;
        /// <summary>
        /// Static and set only in Initialize. ItemClicked and both toggles read it, so they depend
        /// on Initialize having run first.
        /// </summary>
        public static Toolbar myToolbar = null;
        /// <summary>
        /// Holds the last wizard created. A closed form stays here but is disposed, which isOpen
        /// detects.
        /// </summary>
        private frmManageDataSourcesWizard frmWizard;
        private frmIdentifySelectedShapes frmIdentify;
        /// <summary>
        /// The host window handle, used as the owner when the plug-in's forms are shown.
        /// </summary>
        private int _parentHandle;
        #endregion

        #region EventHandlers
        public void ProjectLoading(string ProjectFile, string SettingsString)
        {
        }

        public void Message(string msg, ref bool Handled)
        {
        }

        public void MapExtentsChanged()
        {
        }

        public void Terminate()
        {
            // Called when map window closes
            _mapWin.Toolbar.RemoveButton(_btnNameWizard);
            // Both buttons are removed before the count is taken, so the count covers only other
            // buttons on this toolbar.
            _mapWin.Toolbar.RemoveButton(_btnNameIdentify);
            // Other buttons may share this toolbar name, so the toolbar is removed only when its
            // last button is gone.
            if (_mapWin.Toolbar.NumToolbarButtons(_toolbarName) == 0)
            {
                _mapWin.Toolbar.RemoveToolbar(_toolbarName);
            }
        }

        public void MapMouseDown(int Button, int Shift, int x, int y, ref bool Handled)
        {
        }

        public void ProjectSaving(string ProjectFile, ref string SettingsString)
        {
        }

        public void ItemClicked(string ItemName, ref bool Handled)
        {
            try
            {
                // C# allows the string constants as case labels, so a click matches only the exact
                // button name.
                switch (ItemName)
                {
                    case _btnNameWizard:
                        showHideWizard();
                        Handled = true;
                        break;
                    case _btnNameIdentify:
                        showHideIdentify();
                        Handled = true;
                        break;
                    default:
                        // Other toolbar clicks release both buttons, as the cursor mode may have
                        // changed.
                        foreach (string name in new[] { _btnNameWizard, _btnNameIdentify })
                        {
                            // ButtonItem can return null when the button is absent, and the null
                            // check skips that button.
                            ToolbarButton button = myToolbar.ButtonItem(name);
                            if (button != null) button.Pressed = false;
                        }
                        break;
                }
            }
            catch (Exception ex)
            {
                // Any exception from a toggle is shown in the host's error dialog and is not
                // passed on to the host.
                _mapWin.ShowErrorDialog(ex);
            }
        }

        public void MapDragFinished(System.Drawing.Rectangle Bounds, ref bool Handled)
        {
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
                // The toolbar must exist before AddButton can place buttons in it.
                myToolbar.AddToolbar(_toolbarName);
                Resources myRes = new Resources();
                // The embedded icon is loaded once. Each button then gets its own 16 by 16 copy of
                // it.
                Icon icon = myRes.GetEmbeddedIcon("DataSources.ico");
                ToolbarButton btn1 = myToolbar.AddButton(_btnNameWizard, _toolbarName, "", "");
                // Only the first button starts a group, so both buttons appear as one group.
                btn1.BeginsGroup = true;
                btn1.Tooltip = _toolTipWizard;
                btn1.Category = _toolbarName;
                btn1.Picture = new Icon(icon, new System.Drawing.Size(16, 16));
                ToolbarButton btn2 = myToolbar.AddButton(_btnNameIdentify, _toolbarName, "", "");
                btn2.Tooltip = _toolTipIdentify;
                btn2.Category = _toolbarName;
                btn2.Picture = new Icon(icon, new System.Drawing.Size(16, 16));
            }
            catch (Exception ex)
            {
                // _mapWin is assigned first, so the error dialog can be shown even if a later
                // toolbar step fails.
                _mapWin.ShowErrorDialog(ex);
            }
        }

        public void MapMouseUp(int Button, int Shift, int x, int y, ref bool Handled)
        {
        }

        public void MapMouseMove(int ScreenX, int ScreenY, ref bool Handled)
        {
        }

        public void LegendDoubleClick(int Handle, ClickLocation Location, ref bool Handled)
        {
        }

        public void LegendMouseDown(int Handle, int Button, ClickLocation Location, ref bool Handled)
        {
        }

        public void LegendMouseUp(int Handle, int Button, ClickLocation Location, ref bool Handled)
        {
        }

        public void LayerRemoved(int Handle)
        {
        }

        public void LayersAdded(Layer[] Layers)
        {
        }

        public void LayerSelected(int Handle)
        {
            // The identify window shows the current layer and whether it has a data source file.
            if (isOpen(frmIdentify)) frmIdentify.fillLabels();
        }

        public void LayersCleared()
        {
        }

        public void ShapesSelected(int Handle, SelectInfo SelectInfo)
        {
            // Selection events are ignored while the identify window is closed or was never
            // opened.
            if (isOpen(frmIdentify))
            {
                // An empty selection has no rows to show; fillLabels resets the grid.
                if (SelectInfo.NumSelected > 0) frmIdentify.fillDatagridWithSelectedShapes(Handle, SelectInfo);
                else frmIdentify.fillLabels();
            }
        }
        #endregion

        #region Properties
        public string BuildDate { get { return System.IO.File.GetLastAccessTime(System.Reflection.Assembly.GetExecutingAssembly().Location).ToString(); } }
        public string Description { get { return "This plug-in links layers to Excel sheets and Access tables and identifies the selected shapes with them."; } }
        public string Author { get { return "Example Author"; } }
        public string Name
        {
            get { return "EvteRel::DataSources Plugin"; }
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
        /// A null form was never created, and a disposed one was closed. In either case the form
        /// must be created again before it can be shown.
        /// </summary>
        private static bool isOpen(Form frm)
        {
            return (frm != null) && (!frm.IsDisposed);
        }

        /// <summary>
        /// Toggles the wizard. The form releases its button by the name in lblToolbarButtonName
        /// when it closes.
        /// </summary>
        private void showHideWizard()
        {
            // The flipped pressed state decides what happens. If the button is now pressed, the
            // window is opened or brought forward. If it is now released, the window is closed.
            ToolbarButton button = myToolbar.ButtonItem(_btnNameWizard);
            button.Pressed = !button.Pressed;
            if (button.Pressed)
            {
                if (!isOpen(frmWizard))
                {
                    frmWizard = new frmManageDataSourcesWizard(_mapWin);
                    // The label gives the form the name of the button to release when it closes.
                    frmWizard.lblToolbarButtonName.Text = _btnNameWizard;
                    // Control.FromHandle finds the host's managed window from its handle, and that
                    // window becomes the wizard's owner.
                    frmWizard.Show(Control.FromHandle(new IntPtr(_parentHandle)));
                }
                else frmWizard.Activate();
            }
            else if (isOpen(frmWizard)) frmWizard.Close();
        }

        /// <summary>
        /// Toggles the identify window, which puts the map in selection mode.
        /// </summary>
        private void showHideIdentify()
        {
            ToolbarButton button = myToolbar.ButtonItem(_btnNameIdentify);
            button.Pressed = !button.Pressed;
            if (button.Pressed)
            {
                // A closed identify window is replaced by a new one, so a fresh form picks up the
                // current selection.
                if (!isOpen(frmIdentify))
                {
                    frmIdentify = new frmIdentifySelectedShapes(_mapWin);
                    frmIdentify.lblToolbarButtonName.Text = _btnNameIdentify;
                    frmIdentify.Show(Control.FromHandle(new IntPtr(_parentHandle)));
                }
                else frmIdentify.Activate();
            }
            else if (isOpen(frmIdentify)) frmIdentify.Close();
        }
        #endregion
    }
}

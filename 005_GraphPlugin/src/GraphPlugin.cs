using System;
using System.Windows.Forms;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Diagnostics;
using MapWindow.Interfaces;

namespace GraphPlugin
{
    /// <summary>
    /// Provides info about the developer.
    /// </summary>
    class Info
    {
        /// <summary>
        /// Each Product method returns the first matching assembly attribute, or an empty string
        /// when the assembly has none.
        /// </summary>
        public static string ProductDescription()
        {
            Assembly currentAssembly = Assembly.GetExecutingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyDescriptionAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyDescriptionAttribute)attributes[0];
                return activeAttribute.Description;
            }
            return "";
        }

        public static string ProductName()
        {
            Assembly currentAssembly = Assembly.GetExecutingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyProductAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyProductAttribute)attributes[0];
                return activeAttribute.Product;
            }
            return "";
        }

        public static string ProductTitle()
        {
            Assembly currentAssembly = Assembly.GetExecutingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyTitleAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyTitleAttribute)attributes[0];
                return activeAttribute.Title;
            }
            return "";
        }

        public static string ProductCompany()
        {
            Assembly currentAssembly = Assembly.GetExecutingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyCompanyAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyCompanyAttribute)attributes[0];
                return activeAttribute.Company;
            }
            return "";
        }

        public static string ProductCopyright()
        {
            Assembly currentAssembly = Assembly.GetExecutingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyCopyrightAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyCopyrightAttribute)attributes[0];
                return activeAttribute.Copyright;
            }
            return "";
        }


    }

    public class GraphPlugin : IPlugin
    {
        /// <summary>
        /// The product name is used as the toolbar name, the button category and the plugin Name;
        /// Terminate looks the toolbar up by it again.
        /// </summary>
        private readonly string _toolbarName = Info.ProductName();
        private readonly string _toolTipLoadData = Info.ProductDescription();
        /// <summary>
        /// Must stay a const because it is a case label in ItemClicked, and it is also the key for
        /// removing the button.
        /// </summary>
        private const string _btnNameLoadData = "Graph Tool";

        private frmGraph _frmGraph;
        private IMapWin _mapWin;
        private int _parentHandle;
  
 

        /// <summary>
        /// Set true by the first button click; from then on Message refreshes the combo on every
        /// message while a window exists.
        /// </summary>
        public bool UserActivatedPlugin = false; //populated in the Message event to find out if the user made a map visible, and we can update the form combobox notwithstanding its visibility
   
        #region IPlugin Members
        public void ProjectLoading(string ProjectFile, string SettingsString)
        {
        }

        public void ProjectSaving(string ProjectFile, ref string SettingsString)
        {
        }

        public void Initialize(IMapWin MapWin, int ParentHandle)
        {
          // Setup errors go to MapWindow's error dialog and do not propagate to the caller.
          try
          {
            // Save the reference to MapWindow in a class-level variable
            this._mapWin = MapWin;
            
            // Save the reference to the MapWindow main form in the _parentHandle
            // class-level variable
            this._parentHandle = ParentHandle;

            // Do any other setup-related tasks here
            Helpers h = new Helpers();
            // Get toolbar
            Toolbar toolbar = MapWin.Toolbar;
            
            // Add toolbar
            toolbar.AddToolbar(this._toolbarName);
            
            // Add button
            ToolbarButton btnLoadData = toolbar.AddButton(_btnNameLoadData, this._toolbarName, "", "");
            btnLoadData.BeginsGroup = true;
            btnLoadData.Tooltip = this._toolTipLoadData;
            btnLoadData.Category = this._toolbarName;
           
            // The button is already on the toolbar here, so a missing resource leaves it without a
            // picture; GetEmbeddedIcon throws in that case and the catch below reports it.
            Icon icon = h.GetEmbeddedIcon("graph.ico");
            // Takes the image closest to 16x16 from the icon for the toolbar.
            btnLoadData.Picture = new Icon(icon,new Size(16, 16));

            // Free
            toolbar = null;
            btnLoadData = null;
          }
          catch (Exception ex)
          {
            _mapWin.ShowErrorDialog(ex);
          }
        }

        /// <summary>
        /// The button is removed first, so the count below reaches zero when no other buttons
        /// remain on the toolbar.
        /// </summary>
        public void Terminate()
        {

          // Remove button
          _mapWin.Toolbar.RemoveButton(GraphPlugin._btnNameLoadData);
          
          // Remove toolbar, only if it is empty
          if (_mapWin.Toolbar.NumToolbarButtons(_toolbarName) == 0)
          {
            _mapWin.Toolbar.RemoveToolbar(_toolbarName);
          }

          // Closes the window while the host reference is still set.
          CloseForm(_frmGraph);
          // Free
          this._mapWin = null;
        }

    /// <summary>
    /// Closes the form.
    /// </summary>
    /// <param name="frmItem">The form.</param>
    private static void CloseForm(Form frmItem)
    {
      if (frmItem != null)
      {
        frmItem.Close();
        frmItem = null;
      }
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

        public void MapExtentsChanged()
        {
        }

        public void MapMouseDown(int Button, int Shift, int x, int y, ref bool Handled)
        {
        }

        public void MapMouseMove(int ScreenX, int ScreenY, ref bool Handled)
        {
        }

        public void MapMouseUp(int Button, int Shift, int x, int y, ref bool Handled)
        {
        }

        public void LayersAdded(Layer[] Layers)
        {
        }

        public void LayerRemoved(int Handle)
        {
        }
	
        public void LayerSelected(int Handle)
        {
        }

        public void LayersCleared()
        {
        }

        public void ShapesSelected(int Handle, SelectInfo SelectInfo)
        {
        }

        /// <summary>
        /// Handles toolbar and menu item click events.
        /// </summary>
        public void ItemClicked(string ItemName, ref bool Handled)
        {
          try
          {
            switch (ItemName)
            {
              // Any open window is closed before a new one is built, so at most one graph window
              // is open at a time.
              case _btnNameLoadData:
                this.UserActivatedPlugin = true;
                Handled = true;
                //we have to force the closing of this form, even if the user doesn't
                CloseForm(_frmGraph);
                _frmGraph = new frmGraph(_mapWin);
                // Control.FromHandle returns null when the handle does not belong to a Windows
                // Forms control, and the window is then shown without an owner.
                _frmGraph.Show(Control.FromHandle(new IntPtr(_parentHandle)));
                break;
              default:
                // Other items clear the flag only while no window has been created.
                if (this._frmGraph == null) this.UserActivatedPlugin = false;
                break;
            }
          }
          catch (Exception ex)
          {
            _mapWin.ShowErrorDialog(ex);
          }
        }

        ///<summary>
        /// This event fires whenever a message from MapWindow is received. The second parameter allows this plugin to "Eat" the message
        /// and prevent MapWindow or other plugins from seeing the message.
        ///</summary>
        ///<param name="msg"> The MapWindow assigned string describing what the message is.</param>
        ///<param name="Handled">Setting this parameter to True will keep MapWindow from seeing this message.</param>
        public void Message(string msg, ref bool Handled)
        {
          //Use this to populate the dropdown combo if a new layer is activated by clicking the tick box
          if ((this.UserActivatedPlugin) || (msg.ToUpper().Contains("LAYERVISIBLECHANGED")))
          {
            // The match ignores case and looks for a substring, so any message containing
            // LAYERVISIBLECHANGED triggers a refresh; nothing is refreshed until a window has been
            // opened.
            if (_frmGraph != null) _frmGraph.pHelper.PopulateVisibleLayers(_frmGraph);
          }
        }

        public string Author
        {
          get
          {
            return Info.ProductCompany();
            
          }
        }

        public string Description
        {
          get
          {
            return Info.ProductDescription();
          }
        }

        public string SerialNumber
        {
            get
            {
                return "This is Open Source.";
            }
        }

        public string Name
        {
          get
          {
            return  Info.ProductName();
          }
        }

        

        /// <summary>
        /// Gets the build date of this assembly (it's actually the last access date of the dll)
        /// </summary>
        public string BuildDate
        {
            get
            {
                // Local time, formatted with the current culture.
                FileInfo fileInfo = new FileInfo(System.Reflection.Assembly.GetExecutingAssembly().Location);
                return fileInfo.LastAccessTime.ToString();
            }
        }

        public string Version
        {
          get
          {
            FileVersionInfo ver = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location);
            return  ver.FileMajorPart + "." + ver.FileMinorPart + "." + ver.FileBuildPart ;
          }
        } 

        #endregion

        public void MapDragFinished(Rectangle Bounds, ref bool Handled)
        {
        }

       


    }
}

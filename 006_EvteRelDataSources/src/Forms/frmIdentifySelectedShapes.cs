/*
 * Lists the attribute rows of the selected shapes on the map's current layer, with rows supplied
 * by clsDataSources. The constructor switches the map to selection mode and calls fillLabels,
 * which shows the layer name and records in a hidden label whether a data-source file exists.
 * fillDatagridWithSelectedShapes passes that label text on and filters the table to the selected
 * shape indices. Closing the form un-presses the toolbar button whose name is held in another
 * hidden label.
 */
using System.Data;
using System.IO;
using System.Windows.Forms;

using MapWindow.Interfaces;
using EvteRel.DataSources.Classes;

using tkCursorMode = MapWinGIS.tkCursorMode;

namespace EvteRel.DataSources.Forms
{
    public partial class frmIdentifySelectedShapes : Form
    {
        private IMapWin _mapWin;
        private clsDataSources clsDataSources;
        private string _datasource;

        public frmIdentifySelectedShapes(IMapWin IMapWin)
        {
            InitializeComponent();

            this._mapWin = IMapWin;
            clsDataSources = new clsDataSources(this._mapWin);

            this._mapWin.View.CursorMode = tkCursorMode.cmSelection;
            this.fillLabels();
        }

        #region Methods
        public void fillLabels()
        {
            int lngCurrentLayer = this._mapWin.Layers.CurrentLayer;
            if (lngCurrentLayer == -1) { return; } //Ignore the rest of the routine if there is no layers added in MapWinGIS
            this.lblSelectedLayer.Text = this._mapWin.Layers[lngCurrentLayer].Name;

            //Get, if any, the updatabale information
            this._datasource = clsDataSources.getDataSourceFilename(this._mapWin.Layers[lngCurrentLayer].FileName);
            if (File.Exists(this._datasource) == true)
            {
                this.lblDataSource.Text = "Exists";
            }
            else
            {
                this.lblDataSource.Text = "None";
                // Cleared so _datasource holds a path only when the file exists.
                this._datasource = null;
            }

            //Reset the datagrid
            this.dgvIdentify.DataSource = null;
        }

        public void fillDatagridWithSelectedShapes(int Handle, SelectInfo SelectInfo)
        {
            // The hidden label's text, "Exists" or "None" as set by fillLabels, serves as the
            // data-source flag here.
            DataTable table = this.clsDataSources.createDatasetForThisLayer(Handle, this.lblDataSource.Text);
            DataView dv = new DataView(table);

            //Keep track of what shapes is currently selected
            int NumSelectedShapes = SelectInfo.NumSelected;
            // Builds a comma-separated index list, e.g. selected indices 3, 7 and 12 give "3, 7,
            // 12".
            string SelectedShapes = "";
            for (int i = 0; i < NumSelectedShapes; i++)
            {
                int shapeIndex = SelectInfo[i].ShapeIndex;
                if (i == 0)
                {
                    SelectedShapes = shapeIndex.ToString();
                    continue;
                }
                SelectedShapes = SelectedShapes + ", " + shapeIndex;
            }

            //Filter the dataview to show just the selected shapes
            dv.RowFilter = "shapeID in (" + SelectedShapes + ")";

            //Link the datatable to the datagridview
            this.dgvIdentify.DataSource = dv.ToTable();
        }
        #endregion

        private void frmIdentifySelectedShapes_FormClosing(object sender, FormClosingEventArgs e)
        {
            // The button is looked up by the text of the hidden public label.
            this._mapWin.Toolbar.ButtonItem(this.lblToolbarButtonName.Text).Pressed = false;
        }
    }
}

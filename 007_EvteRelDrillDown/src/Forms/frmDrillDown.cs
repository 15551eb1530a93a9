/*
 * Window that holds the drill-down tree. It builds the layer list when created and whenever
 * fillTreeview is called. It also stores each layer node's expanded or collapsed state in the
 * layer's Tag for clsDrillDown to follow, and on close it resets the plugin's button, selection
 * and marker.
 */
using System;
using System.Windows.Forms;
using MapWindow.Interfaces;
using EvteRel.DrillDown.Classes;

namespace EvteRel.DrillDown.Forms
{
    public partial class frmDrillDown : Form
    {
        private IMapWin _mapWin;
        private clsDrillDown cls;

        public frmDrillDown(IMapWin IMapWin)
        {
            InitializeComponent();
            _mapWin = IMapWin;
            
            StatusLabel.Text = "Version " + System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString();
            fillTreeview();
        }

        public void fillTreeview()
        {
            try
            {
                if (tvIdentify != null)
                {
                    // Uses the default search offset, since only the tree listing is needed here.
                    cls = new clsDrillDown(_mapWin);
                    cls.fillTreeview(tvIdentify);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show("Error in init: " + ex.ToString());
            }
        }

        private void frmDrillDown_FormClosed(object sender, FormClosedEventArgs e)
        {
            // A new plugin instance works here because cleanUpMapWindow touches only static state
            // and the host passed in.
            DrillDownPlugin d = new DrillDownPlugin();
            d.cleanUpMapWindow(_mapWin);
            d = null;
        }

        private void tvIdentify_AfterCollapse(object sender, TreeViewEventArgs e)
        {
            if (e.Node.Tag == null) return;
            int layerHandle = Convert.ToInt32(e.Node.Tag);
            // The COLLAPSE tag keeps this layer's node shut the next time the tree is rebuilt or
            // filled.
            _mapWin.Layers[layerHandle].Tag = "COLLAPSE";
        }

        private void tvIdentify_AfterExpand(object sender, TreeViewEventArgs e)
        {
            if (e.Node.Tag == null) return;
            int layerHandle = Convert.ToInt32(e.Node.Tag);
            _mapWin.Layers[layerHandle].Tag = "EXPAND";
        }
    }
}

/*
 * Shows one layer's attribute values as a bar chart. PluginHelper fills the layer list with the
 * visible layers. Picking a layer fills the name and value lists with that layer's fields. Every
 * change redraws the chart. DrawGraph adds bars only once both a name field and a value field are
 * picked.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using MapWindow.Interfaces;
using ZedGraph;

namespace GraphPlugin
{
    public partial class frmGraph : Form
    {
        public PluginHelper pHelper;

        public frmGraph(IMapWin MapWin)
        {
            InitializeComponent();
            // A text axis takes its tick labels from TextLabels, one per bar.
            zgcGraph.GraphPane.XAxis.Type = AxisType.Text;
            pHelper = new PluginHelper(MapWin);
            pHelper.PopulateVisibleLayers(this);
            DrawGraph();
        }

        /// <summary>
        /// A picked layer offers its fields for the name and the value.
        /// </summary>
        private void cboLayers_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Clearing both lists drops the old picks. DrawGraph then sees index -1 and draws no
            // bars until both new fields are chosen.
            cboName.Items.Clear();
            cboValue.Items.Clear();
            if (cboLayers.SelectedItem != null)
            {
                foreach (string field in pHelper.GetFields(this))
                {
                    cboName.Items.Add(field);
                    cboValue.Items.Add(field);
                }
            }
            DrawGraph();
        }

        private void cboField_SelectedIndexChanged(object sender, EventArgs e)
        {
            DrawGraph();
        }

        /// <summary>
        /// One bar per shape: its value field, labelled with its name field.
        /// </summary>
        private void DrawGraph()
        {
            GraphPane pane = zgcGraph.GraphPane;
            pane.CurveList.Clear();
            // The labels are reset first, so a graph without bars keeps no names from the previous
            // layer.
            pane.XAxis.Scale.TextLabels = null;
            pane.Title.Text = cboLayers.Text;
            pane.XAxis.Title.Text = cboName.Text;
            pane.YAxis.Title.Text = cboValue.Text;
            if (cboName.SelectedIndex >= 0 && cboValue.SelectedIndex >= 0)
            {
                var items = pHelper.GetValues(this, cboName.SelectedIndex, cboValue.SelectedIndex);
                pane.XAxis.Scale.TextLabels = items.Select(i => i.Name).ToArray();
                // With no x values on a text axis, bars are placed by position, in the same order
                // as TextLabels.
                pane.AddBar(cboValue.Text, null, items.Select(i => i.Value).ToArray(), Color.SteelBlue);
            }
            // AxisChange recomputes the scales for the new data, and Invalidate repaints the
            // control.
            zgcGraph.AxisChange();
            zgcGraph.Invalidate();
        }
    }
}

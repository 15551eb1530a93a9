/*
 * Builds and fills the drill-down tree. fillTreeview lists each visible line, point or polygon
 * shapefile layer under one root node and keeps the layer handle in the node's Tag.
 * identifyAllLayers reads those handles back to find, in each layer, the shape near a map point,
 * which getSelectedShape locates with a square box of half-size _offset. Node expansion follows
 * the layer's Tag string, and errors are rethrown wrapped with the method name.
 */
using System;
using MapWindow.Interfaces;
using MapWinGIS;
using System.Windows.Forms;

namespace EvteRel.DrillDown.Classes
{
    class clsDrillDown
    {
        private IMapWin _mapWin;
        /// <summary>
        /// Half-width of the search box in map units; the one-argument constructor uses 10, while
        /// the plugin passes the map size of 10 pixels.
        /// </summary>
        private double _offset;
        public clsDrillDown(IMapWin mapWin)
        {
            _mapWin = mapWin;
            _offset = 10;
        }

        public clsDrillDown(IMapWin mapWin, double offset)
        {
            _mapWin = mapWin;
            _offset = offset;
        }

        public void fillTreeview(TreeView tvIdentify)
        {
            try
            {
                tvIdentify.Nodes.Clear();
                TreeNode mainNode = new TreeNode();
                mainNode.Name = "mainNode";
                mainNode.Text = "Visible layers";
                tvIdentify.Nodes.Add(mainNode);
                //----------------------------------------------
                // Loop through all loaded layers
                for (int i = 0; i < _mapWin.Layers.NumLayers; i++)
                {
                    TreeNode node = new TreeNode();
                    // Layers are walked by position, and GetHandle turns each position into the
                    // handle used for every other lookup.
                    int layerHandle = _mapWin.Layers.GetHandle(i);
                    eLayerType layerType = _mapWin.Layers[layerHandle].LayerType;
                    if ((_mapWin.Layers.IsValidHandle(layerHandle)) && (_mapWin.Layers[layerHandle].Visible))
                    {
                        if ((layerType == eLayerType.LineShapefile) || (layerType == eLayerType.PointShapefile) ||
                            (layerType == eLayerType.PolygonShapefile))
                        {
                            string layerName = _mapWin.Layers[layerHandle].Name;
                            string collapse = _mapWin.Layers[layerHandle].Tag;
                            node.Name = layerName;
                            node.Text = layerName;
                            // The handle stored here is cast back to int by identifyAllLayers to
                            // find the layer again.
                            node.Tag = layerHandle;
                            node.EnsureVisible();
                            // Only an explicit COLLAPSE tag keeps the node shut; a null or any
                            // other tag expands it.
                            if (collapse != "COLLAPSE") node.Expand();
                            mainNode.Nodes.Add(node);
                        }
                    }
                }
                //--------------------------------------------
                mainNode.Expand();
            }
            catch (Exception ex)
            {
                throw new Exception("Error in fillTreeview: \n" + ex.ToString());
            }
        }

        public void identifyAllLayers(double xCoord, double yCoord, TreeView tvIdentify)
        {
            Shapefile sf = new Shapefile();
            int currentLayer = _mapWin.Layers.CurrentLayer;
            // Clears earlier map selections before the new lookups.
            _mapWin.View.ClearSelectedShapes();
            try
            {
                TreeNode mainNode = new TreeNode();
                // Relies on the shape built by fillTreeview, with the root at Nodes[0]; an empty
                // tree throws, and the error is wrapped below.
                mainNode = tvIdentify.Nodes[0];
                // TreeNode node in foreach must be a sub node of tvIdentify.Nodes[0] == mainNode !!!
                foreach (TreeNode node in mainNode.Nodes)
                {
                    // Old attribute rows are removed, so each click replaces the previous results.
                    node.Nodes.Clear();
                    if (node.Tag == null) throw new Exception("Error in node.Tag. Tag is null.\n");
                    // Cast an int to a  LayerHandle. LayerHandles are defined as int's.
                    int layerHandle = (int)node.Tag;
                    string collapse = _mapWin.Layers[layerHandle].Tag;
                    sf = (Shapefile)_mapWin.Layers[layerHandle].GetObject();
                    if(sf == null) throw new Exception("Error in GetObject. Cannot get shapefile from layer handle.\n");
                    // Returns -1 when nothing in this layer intersects the search box.
                    int shapeIndex = getSelectedShape(xCoord, yCoord, sf);
                    if (shapeIndex >= 0)
                    {
                        int numFields = sf.NumFields;
                        // Adds one child per field, such as "NAME: River"; a null cell shows as
                        // nothing after the colon.
                        for (int j = 0; j < numFields; j++)
                        {
                            string fieldName = sf.get_Field(j).Name;
                            object value = sf.get_CellValue(j, shapeIndex);
                            string strValue = "";
                            if (value != null) strValue = value.ToString();
                            node.Nodes.Add(fieldName + ": " + strValue);
                        }
                    }
                    else
                    {
                        node.Nodes.Add("No shape selected");
                    }
                    if (collapse != "COLLAPSE") node.Expand();
                    node.EnsureVisible();
                }
                mainNode.Expand();
                mainNode = null;
            }
            catch (Exception ex)
            {
                throw new Exception("Error in identifyAllLayers: \n" + ex.ToString());
            }
            finally
            {
                sf = null;
            }
        }

        private int getSelectedShape(double xCoord, double yCoord, Shapefile sf)
        {
            try
            {
                Extents new_extent = new Extents();
                // For point (100, 200) with offset 5, the box spans 95 to 105 in x and 195 to 205
                // in y, with z fixed at 0.
                new_extent.SetBounds(xCoord - _offset, yCoord - _offset, 0, xCoord + _offset, yCoord + _offset, 0);
                object invalidatedNativeList = new object();
                // SelectShapes fills the ref object with an int[] of intersecting shape indices;
                // false means no shape was hit.
                if (!(sf.SelectShapes(new_extent, 0, MapWinGIS.SelectMode.INTERSECTION, ref invalidatedNativeList))) return -1;
                int[] shapeIndexArray = (int[])invalidatedNativeList;
                new_extent = null;
                // When several shapes intersect, only the first index is reported.
                return shapeIndexArray[0];
            }
            catch (Exception ex)
            {
                throw new Exception("Error in getSelectedShape: \n" + ex.ToString());
            }
        }
    }
}

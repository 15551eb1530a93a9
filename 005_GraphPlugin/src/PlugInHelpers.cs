/*
 * Reads MapWindow layers and shapefile attributes to fill a form's layer combo box and to build
 * name/value pairs for graphing. PopulateVisibleLayers lists the visible layers as LayerItem
 * entries. GetFields and GetValues then read the shapefile behind the combo's selected LayerItem,
 * so a shapefile layer must be selected before they are called.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using MapWindow.Interfaces;
using MapWinGIS;

namespace GraphPlugin
{
  public class PluginHelper
  {
    private readonly IMapWin _mapWin;

    public PluginHelper(IMapWin MapWin)
    {
      _mapWin = MapWin;
    }

    public void PopulateVisibleLayers(frmGraph frm)
    {
      var iLayers = GetLayers(_mapWin.Layers);

      frm.cboLayers.Items.Clear();

      var layerItems = from l in iLayers
                       where l.Visible
                       select new LayerItem
                         {
                           Name = l.Name,
                           LayerHandle = l.Handle,
                           LayerType = l.LayerType
                         };
      int i = 0;
      foreach (var layerItem in layerItems)
      {
        frm.cboLayers.Items.Add(layerItem);
        // Preselects the entry matching the map's current layer; i counts only visible layers, so
        // it equals the combo index.
        if (_mapWin.Layers.CurrentLayer == layerItem.LayerHandle)
        {
          frm.cboLayers.SelectedIndex = i;
        }
        i++;
      }
    }

    //! put the Layers collection into a list to make Linq selects easier
    private static List<Layer> GetLayers(Layers layers)
    {
      var myLayers = new List<Layer>();
      for (int i = 0; i < layers.NumLayers; i++)
      {
        // Positions 0..NumLayers-1 are converted to handles, because the indexer takes a handle.
        myLayers.Add(layers[layers.GetHandle(i)]);
      }
      return myLayers;
    }

    public List<string> GetFields(frmGraph frm)
    {
      List<string> l = new List<string>();
        
      Shapefile sf = new Shapefile();
      // Throws if nothing is selected or if the layer's object is not a Shapefile.
      sf = (Shapefile)_mapWin.Layers[((LayerItem)frm.cboLayers.SelectedItem).LayerHandle].GetObject();
      for (int i = 0; i < sf.NumFields; i++)
      {
        l.Add(sf.get_Field(i).Name);      
      }
      return l;      
    }

    public List<GraphItem> GetValues(frmGraph frm, int fldName, int fldValue)
    {
      List<GraphItem> li = new List<GraphItem>();

      Shapefile sf = new Shapefile();     
      sf = (Shapefile)_mapWin.Layers[((LayerItem)frm.cboLayers.SelectedItem).LayerHandle].GetObject();

      //this is what we hope to get out
      string nameVal = "";
      double valueVal = 0;

      //and these are intermediate values
      object valName = null;
      object valValue = null;
      Boolean isNum = false;

      for (int j = 0; j < sf.NumShapes; j++)
      {
        valName = sf.get_CellValue(fldName, j);
        valValue = sf.get_CellValue(fldValue, j);
        
        // nameVal, valueVal and isNum carry over between rows, so a null cell repeats the previous
        // row's name or value.
        if (valName != null) //have to check 
        {
          nameVal = valName.ToString();
        }

        if (valValue != null)
        {   
          isNum = double.TryParse(valValue.ToString(), out valueVal);
        }
        // Text that doesn't parse, such as "abc", gives 0, while "3.5" gives 3.5 under the current
        // culture.
        li.Add( new GraphItem(nameVal, isNum ? valueVal:0));        
        
      }
      
      return li;
    }

  }

  public class LayerItem
  {
    public string Name { get; set; }

    public int LayerHandle { get; set; }

    public eLayerType LayerType { get; set; }

    public override string ToString()
    {
      return Name;
    }
  }

  public class GraphItem
  {
    public string Name { get; set; }

    public double Value { get; set; }

    public GraphItem(string name, double value)
    {
      Name = name;
      Value = value;
    }
  }
}

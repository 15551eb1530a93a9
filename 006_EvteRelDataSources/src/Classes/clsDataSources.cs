/*
 * Lets a MapWindow plugin join a vector layer's attribute table to a table from an Excel sheet or
 * Access database reached through the Jet OLE DB provider. The UI methods list shapefile layers,
 * preview their attributes, list a source's tables and show one table in a grid.
 * createDatasetForThisLayer turns a layer's attributes into a DataTable, reads the ".ds" XML file
 * beside the shapefile for join settings, left-joins the external table with MergeTables and
 * caches the result per layer handle. _connectionString is shared state: fillTablesCombobox or
 * createDataSourceDataTable sets it, and getDataTableFromExternalSource reads it, so a connection
 * must be chosen before fillDataGridDatasource is called.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using MapWindow.Interfaces;
using System.Data;
using System.Data.OleDb;
using System.Xml;
using System.Xml.Linq;

namespace EvteRel.DataSources.Classes
{
    /// <summary>
    /// Holds one host reference, the current connection string and a per-layer cache of built
    /// tables, so one instance should serve a whole session for the cache to help.
    /// </summary>
    public class clsDataSources
    {
        #region Class Data

        /// <summary>
        /// Host application, used to enumerate layers, read the current layer and fetch a layer's
        /// shapefile object by handle.
        /// </summary>
        MapWindow.Interfaces.IMapWin _mapWin;
        /// <summary>
        /// Null until a connection is chosen; getConnectionString also returns null for a type that
        /// is neither Excel nor Access, and getDataTableFromExternalSource then throws.
        /// </summary>
        string _connectionString;
        /// <summary>
        /// Entries are only added, never removed or replaced; getCachedDataTable returns the first
        /// entry for a handle.
        /// </summary>
        List<MyDataTables> _cachedDataTables = new List<MyDataTables>();

        #endregion

        #region Constructors

        public clsDataSources(MapWindow.Interfaces.IMapWin MapWin)
        {
            this._mapWin = MapWin;
        }

        #endregion

        #region UI-Interface

        /// <summary>
        /// Lists only line, point and polygon shapefile layers, sorted by name, and preselects the
        /// map's current layer when it is one of them.
        /// </summary>
        public void fillLayersComboBox(ComboBox cboLayers)
        {
            int index = 0;
            cboLayers.Items.Clear();
            var vectorLayers = from l in _mapWin.Layers.Cast<Layer>()
                               where l.LayerType == MapWindow.Interfaces.eLayerType.LineShapefile || l.LayerType == MapWindow.Interfaces.eLayerType.PointShapefile || l.LayerType == MapWindow.Interfaces.eLayerType.PolygonShapefile
                               orderby l.Name
                               select new MyLayersList { Name = l.Name, LayerHandle = l.Handle, LayerType = l.LayerType, Filename = l.FileName };


            foreach (var vectorLayer in vectorLayers)
            {
                cboLayers.Items.Add(vectorLayer);
                // index counts items in the order they were added, so it is the position of the
                // item just added and SelectedIndex lands on the current layer.
                if (_mapWin.Layers.CurrentLayer == vectorLayer.LayerHandle) { cboLayers.SelectedIndex = index; }
                index++;
            }
        }

        private MapWinGIS.Shapefile getShapeFileObject(int Handle)
        {
            // GetObject returns an untyped object; the "as" cast yields null for any layer that is
            // not a shapefile, which becomes the exception below.
            object tempShape = _mapWin.Layers[Handle].GetObject();
            MapWinGIS.Shapefile sf = tempShape as MapWinGIS.Shapefile;
            tempShape = null;
            if (sf == null) { throw (new Exception("Error in GetObject. Cannot get shapefile from layer handle.\n")); }

            return sf;
        }

        /// <summary>
        /// Builds grid columns from the field names and fills at most the first 100 shapes, every
        /// value turned into a string.
        /// </summary>
        public void fillDataGridShapefileAttributes(DataGridView dgvAttributes, int layerHandle)
        {
            MapWinGIS.Shapefile sf = getShapeFileObject(layerHandle);

            if (sf == null) { return; }
            // The grid is put in row-header selection while its columns are rebuilt and switched
            // to whole-column selection only once at least one column exists.
            dgvAttributes.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect;
            dgvAttributes.Columns.Clear();
            int numCols = sf.NumFields;
            for (int x = 0; x < numCols; x++)
            {
                string currentFieldName = sf.get_Field(x).Name;
                dgvAttributes.Columns.Add(currentFieldName, currentFieldName);
            }
            int numShapes = sf.NumShapes;
            // A layer with 250 shapes shows rows for shapes 0 to 99; one with 40 shows all 40.
            if (numShapes > 100) { numShapes = 100; } //Truncate at 100
            for (int x = 0; x < numShapes; x++)
            {
                object[] rowInfo = new object[numCols];
                for (int y = 0; y < numCols; y++)
                {
                    rowInfo[y] = sf.get_CellValue(y, x).ToString();
                }
                dgvAttributes.Rows.Add(rowInfo);
            }
            if (dgvAttributes.ColumnCount > 0) { dgvAttributes.SelectionMode = DataGridViewSelectionMode.FullColumnSelect; }
            sf = null;
        }

        /// <summary>
        /// Returns a status string instead of throwing. As a side effect it sets _connectionString,
        /// which fillDataGridDatasource later depends on. A missing Excel or Access file surfaces
        /// as the FileNotFoundException message.
        /// </summary>
        public string fillTablesCombobox(eDataSources selectedDataSourceType, string datasource, ComboBox cboTables)
        {
            try
            {
                _connectionString = getConnectionString(selectedDataSourceType, datasource);
                if (getTablesFromSchema(cboTables)) { return "Success"; }
            }
            catch (System.IO.FileNotFoundException ex)
            {
                return "Error! Cannot open " + ex.FileName + ": " + ex.Message;
            }
            catch (Exception ex)
            {
                return "Error: " + ex.Message;
            }
            return "Unknown error.";
        }

        /// <summary>
        /// Loads the whole table with the connection chosen earlier; exceptions from the load are
        /// not caught here, so "Success" means the binding completed.
        /// </summary>
        public string fillDataGridDatasource(string table, DataGridView dgvDataSource)
        {
            DataTable myDataTable;
            myDataTable = getDataTableFromExternalSource(table);
            BindingSource bindingSource1 = new BindingSource();
            bindingSource1.DataSource = myDataTable;
            dgvDataSource.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect;
            dgvDataSource.DataSource = bindingSource1;
            dgvDataSource.SelectionMode = DataGridViewSelectionMode.FullColumnSelect;
            return "Success";
        }

        #endregion

        #region Private methods

        /// <summary>
        /// Reads every row of one table into a DataTable named "DataSource"; MergeTables uses that
        /// name to prefix clashing column names.
        /// </summary>
        private DataTable getDataTableFromExternalSource(string table)
        {
            if (_connectionString == null) { throw (new Exception("Error! Connection lost. Go back and select the connection again")); }
            using (OleDbConnection openConnection = new OleDbConnection(_connectionString))
            {
                try
                {
                    openConnection.Open();
                    // Doubling "]" keeps the name inside the brackets: a name of "a]b" becomes
                    // "[a]]b]".
                    string safeTable = table == null ? null : table.Replace("]", "]]");
                    OleDbDataAdapter dataAdapter = new OleDbDataAdapter("SELECT * FROM [" + safeTable + "]", openConnection);
                    DataTable myDataTable = new DataTable("DataSource");
                    dataAdapter.Fill(myDataTable);
                    return myDataTable;
                }
                catch (OleDbException ex)
                {
                    // The OleDbException is rethrown as a plain Exception carrying its message, so
                    // callers cannot catch it by its OLE DB type.
                    throw new Exception("OleDbException: " + ex.Message);
                }
                finally { openConnection.Close(); }
            }
        }

        /// <summary>
        /// First checks that the file exists for Excel and Access, then builds a Jet 4.0 connection
        /// string for that type.
        /// </summary>
        private string getConnectionString(eDataSources selectedDataSourceType, string datasource)
        {
            switch (selectedDataSourceType)
            {
                case eDataSources.Excel:
                case eDataSources.Access:
                    if (!System.IO.File.Exists(datasource))
                    {
                         throw (new System.IO.FileNotFoundException("File not found", datasource));
                    }
                    break;
            }

            switch (selectedDataSourceType)
            {
                case eDataSources.Excel:
                    // HDR=Yes takes the sheet's first row as column names; IMEX=1 asks Jet to read
                    // mixed-type columns as text.
                    return @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + datasource + ";Extended Properties=\"Excel 8.0;HDR=Yes;IMEX=1\"";
                case eDataSources.Access:
                    return @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + datasource + ";User ID=Admin;Password=";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Failures opening the connection or reading the schema propagate to fillTablesCombobox's
        /// catch blocks; reaching the end returns true.
        /// </summary>
        private bool getTablesFromSchema(ComboBox cboTables)
        {
            cboTables.Items.Clear();

            using (OleDbConnection openConnection = new OleDbConnection(this._connectionString))
            {
                try
                {
                    openConnection.Open();
                    // The fourth restriction is TABLE_TYPE, so only entries of type "TABLE" are
                    // listed and views or system tables are left out.
                    using (DataTable tables = openConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, new object[] { null, null, null, "TABLE" }))
                    {
                        for (int i = 0; i < tables.Rows.Count; i++)
                        {
                            cboTables.Items.Add((string)tables.Rows[i]["TABLE_NAME"]);
                        }
                        tables.Clear();
                    }
                }
                finally { openConnection.Close(); }
            }
            return true;
        }


        /// <summary>
        /// Swaps the extension for ".ds" in the same folder, e.g. "C:\maps\roads.shp" gives
        /// "C:\maps\roads.ds".
        /// </summary>
        public string getDataSourceFilename(string shapefileLocation)
        {
            return System.IO.Path.GetDirectoryName(shapefileLocation) + System.IO.Path.DirectorySeparatorChar + System.IO.Path.GetFileNameWithoutExtension(shapefileLocation) + ".ds";
        }

        /// <summary>
        /// The cache is checked first, so after the first call for a handle, dataSourceExists and
        /// later edits to the ".ds" file have no effect. "None" or a missing ".ds" file caches and
        /// returns the plain attribute table.
        /// </summary>
        public DataTable createDatasetForThisLayer(int Handle, string dataSourceExists)
        {
            DataTable shapefileAttributes=null;
            shapefileAttributes = getCachedDataTable(Handle);
            if (shapefileAttributes != null) { return shapefileAttributes; }

            shapefileAttributes = createAttributeDataTable(Handle);
            if (dataSourceExists == "None")
            {
                cacheDataTable(Handle, shapefileAttributes); 
                return shapefileAttributes;
            }
            string dataSourceFilename = getDataSourceFilename(_mapWin.Layers[Handle].FileName);
            if (!System.IO.File.Exists(dataSourceFilename))
            {
                cacheDataTable(Handle, shapefileAttributes);
                return shapefileAttributes;
            }

            XDocument xmlFile;
            // DTDs are ignored and no resolver is set, so the ".ds" file is parsed without
            // fetching external resources.
            XmlReaderSettings readerSettings = new XmlReaderSettings { DtdProcessing = DtdProcessing.Ignore, XmlResolver = null };
            using (XmlReader reader = XmlReader.Create(dataSourceFilename, readerSettings))
            {
                xmlFile = XDocument.Load(reader);
            }

            var query = from c in xmlFile.Descendants("DataSource")
                        select c;

            // DataSource elements are tried in document order; the first whose merge is non-null
            // is cached and returned, the rest are not read.
            foreach (XElement xmlDataSource in query)
            {
                eDataSources selectedDataSourceType = getDataSourceType((string)xmlDataSource.Element("SelectedProvider").Attribute("Name"));
                // The element's text is the file path handed to getConnectionString as the data
                // source.
                string selectedProviderName = (string)xmlDataSource.Element("SelectedProvider");
                string selectedProviderTableName = (string)xmlDataSource.Element("SelectedProviderTable");
                string selectedSourceColumnName = (string)xmlDataSource.Element("SelectedLayer").Attribute("SelectedColumn");
                string selectedProviderColumnName = (string)xmlDataSource.Element("SelectedProviderTable").Attribute("SelectedColumn");
                try
                {
                    // This replaces _connectionString, so the connection chosen earlier in the UI
                    // is no longer the current one afterwards.
                    DataTable dataSourceTable = createDataSourceDataTable(selectedDataSourceType, selectedProviderName, selectedProviderTableName);
                    DataTable mergedData = MergeTables(shapefileAttributes, dataSourceTable, selectedSourceColumnName, selectedProviderColumnName);
                    if (mergedData!=null)
                    {
                        cacheDataTable(Handle, mergedData);
                        return mergedData;
                    }
                }
                catch(Exception ex)
                {
                    // The error is shown to the user and then rethrown, so the caller still sees
                    // it.
                    System.Windows.Forms.MessageBox.Show(ex.ToString());
                    throw (ex);
                }

            }
            cacheDataTable(Handle, shapefileAttributes);
            return shapefileAttributes;
        }

        /// <summary>
        /// Any name other than these two, including null, is treated as Excel.
        /// </summary>
        private eDataSources getDataSourceType(string dataSourceName)
        {
            if (dataSourceName == "Excel-Sheet") return eDataSources.Excel;
            if (dataSourceName == "Access-Database") return eDataSources.Access;
            return eDataSources.Excel;
        }

        /// <summary>
        /// Column 0 is "shapeID", the primary key, holding each shape's index 0 to n-1; one
        /// read-only column per shapefile field follows with the type from convertType.
        /// </summary>
        private DataTable createAttributeDataTable(int Handle)
        {
            DataTable result = new DataTable("Attributes");

            MapWinGIS.Shapefile sf = getShapeFileObject(Handle);
            int numCols = sf.NumFields;
            int numRows = sf.NumShapes;

            DataColumn idColumn = new DataColumn();
            idColumn.ColumnName = "shapeID";
            idColumn.DataType = System.Type.GetType("System.Int32");
            idColumn.ReadOnly = true;
            
            result.Columns.Add(idColumn);
            result.PrimaryKey = new DataColumn[] { idColumn };

            for (int x = 0; x < numCols; x++)
            {
                DataColumn column = new DataColumn();
                column.DataType = convertType(sf.get_Field(x).Type);
                column.ColumnName = sf.get_Field(x).Name;
                column.ReadOnly = true;
                result.Columns.Add(column);
            }

            // BeginLoadData turns off notifications, index upkeep and constraints until
            // EndLoadData, which speeds up adding many rows.
            result.BeginLoadData();
            for (int x = 0; x < numRows; x++)
            {
                Object[] rowValues = new Object[numCols + 1];
                DataRow dataRow = result.NewRow();
                rowValues[0] = x;
                for (int y = 0; y < numCols; y++)
                {
                    // Values go in as strings; assigning ItemArray converts each to its column
                    // type, so "3.5" is stored as a Double in a DOUBLE_FIELD column.
                    rowValues[y+1] = sf.get_CellValue(y, x).ToString();
                }
                dataRow.ItemArray = rowValues;
                result.Rows.Add(dataRow);
            }
            result.EndLoadData();
            return result;
        }

        /// <summary>
        /// Sets _connectionString as a side effect before reading the table.
        /// </summary>
        private DataTable createDataSourceDataTable(eDataSources selectedDataSourceType, string datasource, string table)
        {
            _connectionString = getConnectionString(selectedDataSourceType, datasource);
            DataTable result = getDataTableFromExternalSource(table);
            return result;
        }

        /// <summary>
        /// Any field type other than double, integer or string maps to String.
        /// </summary>
        private Type convertType(MapWinGIS.FieldType fieldType)
        {
            switch (fieldType)
            {
                case MapWinGIS.FieldType.DOUBLE_FIELD:
                    return System.Type.GetType("System.Double");
                case MapWinGIS.FieldType.INTEGER_FIELD:
                    return System.Type.GetType("System.Int32");
                case MapWinGIS.FieldType.STRING_FIELD:
                    return System.Type.GetType("System.String");
                default:
                    return System.Type.GetType("System.String");
            }
        }

        /// <summary>
        /// Left join. Every row of dt1 is kept, and each column of dt2 except its key column is
        /// appended, under dt2's table name where dt1 has a column of that name, as in
        /// "DataSource.NAME". Rows with no match keep DBNull in the appended columns. If several
        /// dt2 rows match one row, the later dt2 row's values win.
        /// </summary>
        private DataTable MergeTables(DataTable dt1, DataTable dt2, string ColumnNameTable1, string ColumnNameTable2)
        {
            // A null result makes createDatasetForThisLayer try the next DataSource element.
            if (dt1 == null || dt2 == null || dt1.Columns.Count < 1 || dt2.Columns.Count < 1) { return null; }
            DataTable result = dt1.Clone();
            result.TableName = "Merged";
            // One slot per dt2 column except the join key.
            DataColumn[] newColumns = new DataColumn[dt2.Columns.Count - 1];
            int i = 0;

            foreach (DataColumn dataColumn in dt2.Columns)
            {
                if (!dataColumn.ColumnName.Equals(ColumnNameTable2))
                {
                    // If dt1 already has a column "NAME" and dt2 is named "DataSource", dt2's
                    // column is added as "DataSource.NAME".
                    result.Columns.Add(result.Columns.Contains(dataColumn.ColumnName) ? dt2.TableName + "." + dataColumn.ColumnName : dataColumn.ColumnName, dataColumn.DataType);
                    newColumns[i++] = new DataColumn(dataColumn.ColumnName, dataColumn.DataType);
                }
            }

            result.BeginLoadData();
            foreach (DataRow row1 in dt1.Rows)
            {
                // Clone copies schema only, including the shapeID primary key; each copied row is
                // shorter than the new schema, so the appended columns start as DBNull.
                result.Rows.Add(row1.ItemArray);
            }
            foreach (DataRow row2 in dt2.Rows)
            {
                foreach (DataRow row in result.Rows)
                {
                    // Keys are compared as strings, so an Int32 7 in dt1 matches the text "7" in
                    // dt2. Every dt2 row is checked against every result row.
                    if (row[ColumnNameTable1].ToString().Equals(row2[ColumnNameTable2].ToString()))
                    {
                        // The appended columns follow dt1's, in the order of newColumns. Unfilled
                        // slots stay null and are skipped.
                        for (int k = 0; k < newColumns.Length; k++) { if (newColumns[k] != null) { row[dt1.Columns.Count + k] = row2[newColumns[k].ColumnName]; } }
                    }
                }
            }
            result.EndLoadData();

            return result;
        }

        /// <summary>
        /// Linear search over the cache; returns null when the handle has no entry.
        /// </summary>
        private DataTable getCachedDataTable(int Handle)
        {
            //Return the datatable allready made for this handle if we have it already
            DataTable result = null;
            foreach (var dataTables in _cachedDataTables)
            {
                if (dataTables.LayerHandle == Handle)
                {
                    result = dataTables.dataTable; 
                    break;
                }
            }
            return result;
        }

        /// <summary>
        /// Appends without checking for an existing entry for the same handle.
        /// </summary>
        private void cacheDataTable(int Handle, DataTable dataTable)
        {
            //Remember this datatable so we don't have to re-make it.
            _cachedDataTables.Add(new MyDataTables { LayerHandle = Handle, dataTable = dataTable });
        }
        #endregion
    }

    #region MyObjects

    /// <summary>
    /// Item type for a data-source combo box; ToString returns Name so the combo shows it.
    /// </summary>
    public class MyDataSourceList
    {
        public string Name { get; set; }
        public EvteRel.DataSources.Classes.eDataSources ID { get; set; }
        public string Filter { get; set; }
        public override string ToString()
        {
            return Name;
        }
    }

    /// <summary>
    /// Item type for the layer combo box; ToString supplies the displayed text and LayerHandle is
    /// compared with the map's current layer.
    /// </summary>
    public class MyLayersList
    {
        public string Name { get; set; }
        public int LayerHandle { get; set; }
        public MapWindow.Interfaces.eLayerType LayerType { get; set; }
        public string Filename {get; set;}

         public override string ToString()
        {
            return Name;
        }

    }

    /// <summary>
    /// One cache entry pairing a layer handle with the table built for it.
    /// </summary>
    public class MyDataTables
    {
        public DataTable dataTable { get; set; }
        public int LayerHandle { get; set; }
    }

    #endregion
}

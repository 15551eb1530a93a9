/*
 * Runs a ten-step wizard that links a shapefile layer to a table in an Excel or Access file and
 * writes the link to an XML file. On each Next click, Validate_Current_Step checks the step being
 * left. If it passes, LoadNext_Step prepares the step about to be shown; if not, the move is
 * cancelled. Each validated choice is copied into a summary label on the finish page, and
 * createDataSourceFile builds the XML from those labels, so the labels are the state shared
 * between steps. Both switches cast the wizard's step index to enumWizardStepNames, so the enum
 * values must match the order of the steps added to wizardControl1.
 */
using System;
using System.IO;
using WizardBase;
using MapWindow.Interfaces;
using EvteRel.DataSources.Classes;
using System.Windows.Forms;
using System.Data.OleDb;
using System.Data.Odbc;
using System.Data;
using System.Data.SqlClient;
using System.Reflection;
using System.Xml.Linq;

namespace EvteRel.DataSources.Forms
{
    /// <summary>
    /// A wizard to create a shape layer link with a data source
    /// </summary>
    public partial class frmManageDataSourcesWizard : Form
    {
        /// <summary>
        /// Host map application; it is passed to the helper and is used on close to release the
        /// toolbar button.
        /// </summary>
        private IMapWin _mapWin = null;
        /// <summary>
        /// Helper created once in the constructor and used by the steps to fill the layer and table
        /// lists and the two grids, and to derive the output file path.
        /// </summary>
        private clsDataSources clsDataSources;

        /// <summary>
        /// A wizard to create a shape layer link with a data source
        /// </summary>
        /// <param name="IMapWin">IMapWin</param>
        public frmManageDataSourcesWizard(IMapWin IMapWin)
        {
            InitializeComponent();
            _mapWin = IMapWin;

            string DllName = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name;
            string DllVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString();
            VersionLabel.Text = DllName + " v" + DllVersion;
            CopyrightLabel.Text = CommonFunctions.Classes.AssemblyInformation.ProductCopyright();

            // Created after _mapWin is assigned because the helper receives the map interface.
            clsDataSources = new clsDataSources(_mapWin);
        }

        private void wizardControl1_CancelButtonClick(object sender, EventArgs e)
        {
            // Closing raises FormClosed, which releases the toolbar button.
            this.Close();
        }

        private void wizardControl1_NextButtonClick(object sender, GenericCancelEventArgs<WizardControl> tArgs)
        {
            // CurrentStepIndex is still the step being left, so the step about to be shown is that
            // index plus one. Forward moves pass through here, and each load rebuilds that step's
            // lists and grids.
            if (Validate_Current_Step(tArgs.Value.CurrentStepIndex))
            {
                LoadNext_Step(tArgs.Value.CurrentStepIndex + 1);
            }
            else
            {
                // Cancelling keeps the wizard on the current step, so the error label just shown
                // stays visible.
                tArgs.Cancel = true;
            }

        }


        //Data validation happens when one of the step's Next button is pressed
        //The WizardStepNames then equals the passed WizardControl.CurrentStepIndex property
        private bool Validate_Current_Step(int currentStep)
        {
            // Steps without a case, such as the welcome step and the steps marked as not
            // implemented, fall through and pass.
            switch ((enumWizardStepNames)currentStep)
            {
                case enumWizardStepNames.SelectLayer:
                    // The old error is hidden before the check, so a corrected choice clears the
                    // message.
                    lblErrorCboLayer.Visible = false;

                    // SelectedIndex is -1 when nothing is chosen, which is the state right after
                    // the list is refilled.
                    if (cboLayers.SelectedIndex < 0)
                    {
                        lblErrorCboLayer.Text = "First select a layer!";
                        lblErrorCboLayer.Visible = true;
                        return false;
                    }

                    // get the selected layer
                    MyLayersList selLayer = (MyLayersList)cboLayers.SelectedItem;
                    
                    // set the labels on the summary page
                    lblSelectedLayer.Text = selLayer.Name;
                    // The output path is derived by the helper from the layer's file. Later it is
                    // the Save target and also appears in the success message.
                    lblFilename.Text = clsDataSources.getDataSourceFilename(selLayer.Filename);
                    break;
                case enumWizardStepNames.SelectColumnLayer:
                    lblErrorColumnLayer.Visible = false;

                    // The loop keeps the name of the last selected column. With MultiSelect off,
                    // at most one column is normally selected.
                    string col = null;
                    for (int i = 0; i < dgvAttributes.ColumnCount; i++)
                    {
                        if (dgvAttributes.Columns[i].Selected == true)
                        {
                            col = dgvAttributes.Columns[i].Name;
                        }
                    }
                    // Still null when no column is selected or the grid has no columns.
                    if (col == null)
                    {
                        lblErrorColumnLayer.Text = "First select a column";
                        lblErrorColumnLayer.Visible = true;
                        return false;
                    }
                    lblSelectedLayerColumn.Text = col;
                    break;
                case enumWizardStepNames.SelectDataSource:
                    lblErrorSelectDataSource.Visible = false;
                    // The selected item's ToString result is what gets checked and shown, not a
                    // field of the item.
                    if (cboDataSources.SelectedItem == null || cboDataSources.SelectedItem.ToString() == "")
                    {
                        lblErrorSelectDataSource.Text = "First select your data source.";
                        lblErrorSelectDataSource.Visible = true;
                        return false;
                    }
                    // The path can come from the browse button or be typed into the text box. Only
                    // emptiness is tested here.
                    if (txtFileOpen.Text == null || txtFileOpen.Text == "")
                    {
                        lblErrorSelectDataSource.Text = "First select your data source file.";
                        lblErrorSelectDataSource.Visible = true;
                        return false;
                    }
                    // This text becomes the Name attribute of the SelectedProvider element.
                    lblSelectedProvider.Text = cboDataSources.SelectedItem.ToString();
                    break;
                case enumWizardStepNames.SelectTable:
                    lblErrorSelectTable.Visible = false;
                    if (cboTables.SelectedItem == null || cboTables.SelectedItem.ToString() == "")
                    {
                        lblErrorSelectTable.Text = "First select a table.";
                        lblErrorSelectTable.Visible = true;
                        return false;
                    }
                    // This text becomes the content of the SelectedProviderTable element.
                    lblSelectedTable.Text = cboTables.SelectedItem.ToString();
                    break;
                case enumWizardStepNames.SelectColumnDataSource:
                    lblErrorSelectColumnDataSource.Visible = false;

                    // Same search as the layer column step, applied to the data source grid.
                    string colDS = null;
                    for (int i = 0; i < dgvDataSource.ColumnCount; i++)
                    {
                        if (dgvDataSource.Columns[i].Selected == true)
                        {
                            colDS = dgvDataSource.Columns[i].Name;
                        }
                    }
                    if (colDS == null)
                    {
                        lblErrorSelectColumnDataSource.Text = "First select a column";
                        lblErrorSelectColumnDataSource.Visible = true;
                        return false;
                    }
                    
                    // This text becomes the SelectedColumn attribute of SelectedProviderTable.
                    lblSelectedDataSourceColumn.Text = colDS;
                    break;
            }

            // Reached by every step that passed its check and by every step with no case.
            return true;

        }

        //Data initialization happens when the new step is loaded and a next button is pressed
        private void LoadNext_Step(int nextStep)
        {
            // Runs only after the step being left has passed validation, so values chosen on
            // earlier steps can be read here.
            switch ((enumWizardStepNames)nextStep)
            {
                case enumWizardStepNames.SelectLayer:
                    // Refilling on each forward visit means the list reflects the layers loaded at
                    // that moment.
                    lblErrorCboLayer.Visible = false;
                    // fill the combo box with the loaded layers
                    clsDataSources.fillLayersComboBox(cboLayers);
                    break;
                case enumWizardStepNames.SelectColumnLayer:
                    lblErrorColumnLayer.Visible = false;
                    // get the selected layer
                    MyLayersList selLayer = (MyLayersList)cboLayers.SelectedItem;
                    // The grid is filled from the layer handle of the item chosen on the layer
                    // step.
                    clsDataSources.fillDataGridShapefileAttributes(dgvAttributes, selLayer.LayerHandle);
                    break;
                case enumWizardStepNames.SelectDataSource:
                    lblErrorSelectDataSource.Visible = false;
                    // The list is cleared first so a repeated forward visit does not add the two
                    // entries twice.
                    cboDataSources.Items.Clear();
                    // fill the combobox with data source options
                    cboDataSources.Items.Add(new MyDataSourceList { Name = "Excel-Sheet", 
                                                                    ID = eDataSources.Excel, 
                                                                    Filter = "Excel files (*.xls)|*.xls" });
                    cboDataSources.Items.Add(new MyDataSourceList { Name = "Access-Database", 
                                                                    ID = eDataSources.Access,
                                                                    Filter = "Access files (*.mdb)|*.mdb" });
                    break;
                case enumWizardStepNames.SelectTable:
                    lblErrorSelectTable.Visible = false;
                    // The helper reports success with the exact string "Success". Any other string
                    // shows the error, but the step is still displayed because validation already
                    // passed.
                    if (clsDataSources.fillTablesCombobox(((MyDataSourceList)cboDataSources.SelectedItem).ID, 
                                                            txtFileOpen.Text, cboTables) != "Success")
                    {
                        lblErrorSelectTable.Text = "Error reading the tables";
                        lblErrorSelectTable.Visible = true;
                    }
 
                    break;
                case enumWizardStepNames.SelectColumnDataSource:
                    lblErrorSelectColumnDataSource.Visible = false;
                    // fill the combo
                    if(clsDataSources.fillDataGridDatasource(cboTables.SelectedItem.ToString(), dgvDataSource) != "Success")
                    {
                        lblErrorSelectColumnDataSource.Text = "Error reading the file";
                        lblErrorSelectColumnDataSource.Visible = true;
                    }

                    break;
                // Nothing needs loading for these steps.
                case enumWizardStepNames.SelectAddModify:
                    break;
                case enumWizardStepNames.SelectColumnShow:
                    break;
            }
        }


        #region dataformating
        /// <summary>
        /// Do not allow to sort
        /// </summary>
        /// <param name="sender">sender</param>
        /// <param name="e">Column</param>
        private void dgvAttributes_ColumnAdded(object sender, DataGridViewColumnEventArgs e)
        {
            // Every added column is made unsortable, so a header click does not reorder the rows.
            e.Column.SortMode = DataGridViewColumnSortMode.NotSortable;
        }

        private void dgvAttributes_DataError(object sender, DataGridViewDataErrorEventArgs anError)
        {
            // Each data error's context is written to standard error. The context checks below
            // only add a more specific log line.
            Console.Error.WriteLine("Error happened " + anError.Context.ToString());

            if (anError.Context == DataGridViewDataErrorContexts.Commit)
            {
                Console.Error.WriteLine("Commit error");
            }
            if (anError.Context == DataGridViewDataErrorContexts.CurrentCellChange)
            {
                Console.Error.WriteLine("Cell change");
            }
            if (anError.Context == DataGridViewDataErrorContexts.Parsing)
            {
                Console.Error.WriteLine("parsing error");
            }
            if (anError.Context == DataGridViewDataErrorContexts.LeaveControl)
            {
                Console.Error.WriteLine("leave control error");
            }

            // Constraint violations get an error marker on the row and the cell, and the exception
            // is suppressed. Other exceptions are left to the grid's default handling.
            if ((anError.Exception) is ConstraintException)
            {
                DataGridView view = (DataGridView)sender;
                view.Rows[anError.RowIndex].ErrorText = "an error";
                view.Rows[anError.RowIndex].Cells[anError.ColumnIndex].ErrorText = "an error";

                anError.ThrowException = false;
            }
        }

        /// <summary>
        /// do not allow to sort
        /// </summary>
        /// <param name="sender">sender</param>
        /// <param name="e">column</param>
        private void dgvDataSource_ColumnAdded(object sender, DataGridViewColumnEventArgs e)
        {
            e.Column.SortMode = DataGridViewColumnSortMode.NotSortable;
        }

        /// <summary>
        /// Same handling as dgvAttributes_DataError, for the data source grid.
        /// </summary>
        private void dgvDataSource_DataError(object sender, DataGridViewDataErrorEventArgs anError)
        {
            Console.Error.WriteLine("Error happened " + anError.Context.ToString());

            if (anError.Context == DataGridViewDataErrorContexts.Commit)
            {
                Console.Error.WriteLine("Commit error");
            }
            if (anError.Context == DataGridViewDataErrorContexts.CurrentCellChange)
            {
                Console.Error.WriteLine("Cell change");
            }
            if (anError.Context == DataGridViewDataErrorContexts.Parsing)
            {
                Console.Error.WriteLine("parsing error");
            }
            if (anError.Context == DataGridViewDataErrorContexts.LeaveControl)
            {
                Console.Error.WriteLine("leave control error");
            }

            if ((anError.Exception) is ConstraintException)
            {
                DataGridView view = (DataGridView)sender;
                view.Rows[anError.RowIndex].ErrorText = "an error";
                view.Rows[anError.RowIndex].Cells[anError.ColumnIndex].ErrorText = "an error";

                anError.ThrowException = false;
            }
        }
        #endregion dataformating

        

        #region Selecting File / Using ODBC
        private void cboDataSources_SelectedIndexChanged(object sender, EventArgs e)
        {
            MyDataSourceList source = (MyDataSourceList)cboDataSources.SelectedItem;
            // An item without a name leaves the current file selection untouched.
            if (source.Name == null) { return; }

            // Hides the file group and clears the path, so a file chosen for one provider is not
            // kept after switching to another.
            resetInitalSettings();
            // For example, "Select Excel-Sheet" for the first list entry.
            grpFileOpen.Text = "Select " + source.Name;

            switch (source.ID)
            {
                case eDataSources.Excel:
                    grpFileOpen.Visible = true;
                    break;
                case eDataSources.Access:
                    grpFileOpen.Visible = true;
                    break;
                // Only Excel and Access entries are added in LoadNext_Step, so this branch is
                // reached only if other entries are added.
                default:
                    MessageBox.Show("This feature is not yet implemented");
                    break;
            }
        }

        /// <summary>
        /// Hide all the screens for the different datasources
        /// and clear the textboxes
        /// </summary>
        private void resetInitalSettings()
        {
            grpFileOpen.Visible = false;
            txtFileOpen.Text = "";
        }

        /// <summary>
        /// Let the user select the file to open
        /// </summary>
        /// <param name="sender">sender object</param>
        /// <param name="e">EventArgs event</param>
        private void btnOpenFile_Click(object sender, EventArgs e)
        {
            MyDataSourceList source = (MyDataSourceList)cboDataSources.SelectedItem;

            OpenFileDialog dialog = new OpenFileDialog();
            // The key includes the provider name, for example "StartDirExcel-Sheet", so each
            // provider remembers its own folder.
            String sKeyName = "StartDir" + source.Name;
            String SettingStartup = null;
            SettingStartup = CommonFunctions.Classes.Registry.ReadSetting(this.Name, sKeyName, "c:\\");
            // A null setting falls back to the same root folder as the default argument.
            if (SettingStartup == null) { SettingStartup = "c:\\"; }
            dialog.InitialDirectory = SettingStartup;
            dialog.Filter = source.Filter;
            dialog.Title = "Open " + source.Name;
            dialog.SupportMultiDottedExtensions = true;
            dialog.AutoUpgradeEnabled = true;
            dialog.CheckFileExists = true;
            dialog.Multiselect = false;
            dialog.ValidateNames = true;
            // The process's current directory is restored after the dialog closes. The last used
            // folder is kept in the registry setting instead.
            dialog.RestoreDirectory = true;

            if (dialog.ShowDialog(this) == DialogResult.OK)
            {
                string fname = dialog.FileName;
                txtFileOpen.Text = fname;
                // Store the directory, e.g. "C:\data\map.xls" gives "C:\data".
                string startdir = Path.GetDirectoryName(fname);
                // Save last used directory
                CommonFunctions.Classes.Registry.WriteSettings(this.Name, sKeyName, startdir);
            }
        }
        #endregion Selecting File / Using ODBC

        /// <summary>
        /// Finsh the wizard by creating the layer links file
        /// </summary>
        /// <param name="sender">sender</param>
        /// <param name="e">EventArgs</param>
        private void wizardControl1_FinishButtonClick(object sender, EventArgs e)
        {
            lblErrorFinished.Visible = false;

            // The link name is the only input checked at this point. All other values come from
            // labels filled by earlier validated steps.
            if (txtLinkName.Text == null || txtLinkName.Text == "")
            {
                lblErrorFinished.Visible = true;
                lblErrorFinished.Text = "First fill in the name of this link!";
                return;
            }

            // On failure the form stays open, so the user can go back or try again.
            if (createDataSourceFile())
            {
                MessageBox.Show("The data source file " + lblFilename.Text + " is created.");

                this.Close();
            }
            else
            {
                MessageBox.Show("Something went wrong. The data source file is not created.");
            }


        }

        /// <summary>
        /// Create the data source file
        /// 
        /// The following structure is created:
        /// 
        /// <DataSources>
        ///   <DataSource Name="Standshoogte - Bladcoordinaten">
        ///     <SelectedLayer SelectedColumn="nrComplex" />
        ///     <ShowLayerColumns>*</ShowLayerColumns>
        ///     <SelectedProvider Name="MS-Access">data/parkeren/aparte_tabellen_ziektekosten.mdb</SelectedProvider>
        ///     <SelectedProviderTable SelectedColumn="MC2013006">Parkeren</SelectedProviderTable>
        ///     <ShowDataSourceColumns>*</ShowDataSourceColumns>
        ///   </DataSource>
        /// </DataSources>
        /// 
        /// </summary>
        private bool createDataSourceFile()
        {
            try
            {
                // Reuses the "name vversion" text set in the constructor.
                string DllName = VersionLabel.Text;
                // The current UTC date, formatted as a short date in the current culture, e.g.
                // "3/14/2024" under en-US.
                DateTime localDate = DateTime.UtcNow;
                String createDate = localDate.ToShortDateString();

                // create the file and put the version name and creation date in the document
                // <DataSources>
                //    <!-- Made with [Dllname + version] on [createDate] -->
                //    ....

                XElement xEle = new XElement("DataSources",
                    new XComment(string.Format("Made with {0} on {1}", DllName, createDate)),
                 new XElement("DataSource",
                     new XAttribute("Name", txtLinkName.Text),
                     new XElement("SelectedLayer",
                         new XAttribute("SelectedColumn", lblSelectedLayerColumn.Text)),
                     new XElement("ShowLayerColumns", "*"),
                     new XElement("SelectedProvider", new XAttribute("Name", lblSelectedProvider.Text), txtFileOpen.Text),
                     new XElement("SelectedProviderTable",
                         new XAttribute("SelectedColumn", lblSelectedDataSourceColumn.Text),
                             lblSelectedTable.Text),
                     new XElement("ShowDataSourceColumns", "*")
                     )
            );

                // Saving to an existing path replaces that file, so the file always holds a single
                // DataSource element.
                xEle.Save(lblFilename.Text);

                return true;
            }
            catch(Exception E)
            {
                Console.Error.WriteLine(E.Message);
                return false;
            }
        }

        #region Exiting the wizard
        private void frmManageDataSourcesWizard_FormClosed(object sender, FormClosedEventArgs e)
        {
            // The hidden public label holds the name of the toolbar button to un-press when the
            // wizard closes, whether it was closed by Cancel, Finish or the window.
            _mapWin.Toolbar.ButtonItem(lblToolbarButtonName.Text).Pressed = false;
        }
        #endregion
    }
}

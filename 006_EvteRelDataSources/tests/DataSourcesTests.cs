/*
 * Tests DataSourcesPlugin in Host.MainForm, using a temporary folder that holds a three-square
 * shapefile and an Excel workbook. The identify test writes the .ds link file by hand, toggles the
 * identify window and clicks shapes on the map. It then reads the DataTable bound to the grid. The
 * wizard tests press the wizard's Next button step by step and check CurrentStepIndex. The index
 * stays the same whenever a required choice is missing. The Access test gets fruit.mdb through npm
 * and tar and reads back the .ds file the wizard writes.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml.Linq;
using EvteRel.DataSources.Classes;
using EvteRel.DataSources.Forms;
using Host;
using NetTopologySuite.Features;
using NetTopologySuite.Geometries;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using WizardBase;
using Xunit;

namespace EvteRel.DataSources.Tests
{
    /// <summary>
    /// The host stand-in with the plug-in, and a layer of three squares: CODE A, B, C; NAME
    /// Apple, Banana, Kiwi; AREA 100, 200, 300. owners.xls has the sheets Owners (PARCEL, NAME,
    /// VALUE: B, A and D) and Notes.
    /// </summary>
    public class DataSourcesTests : IDisposable
    {
        /// <summary>
        /// A GUID in the folder name keeps each test instance's files apart.
        /// </summary>
        string dir = Path.Combine(Path.GetTempPath(), "datasources-" + Guid.NewGuid().ToString("N"));
        string shp, xls;
        MainForm host = new MainForm();

        public DataSourcesTests()
        {
            Directory.CreateDirectory(dir);
            shp = Path.Combine(dir, "parcels.shp");
            var features = new[] { "A|Apple|100", "B|Banana|200", "C|Kiwi|300" }.Select((s, i) =>
            {
                string[] v = s.Split('|');
                // Square i spans x from 20i to 20i+10 and y from 0 to 10, so the squares are 10
                // units wide with 10-unit gaps. Square 2, for example, covers x 40 to 50.
                var square = new GeometryFactory().ToGeometry(new Envelope(20 * i, 20 * i + 10, 0, 10));
                // CODE and NAME are text, and AREA is stored as an integer.
                return (IFeature)new Feature(square, new AttributesTable { { "CODE", v[0] }, { "NAME", v[1] }, { "AREA", int.Parse(v[2]) } });
            });
            NetTopologySuite.IO.Esri.Shapefile.WriteAllFeatures(features, shp);

            xls = Path.Combine(dir, "owners.xls");
            var workbook = new HSSFWorkbook();
            ISheet sheet = workbook.CreateSheet("Owners");
            // The first row holds the headers. PARCEL matches shapes B and A, D matches no shape,
            // and C has no row.
            object[][] rows = { new object[] { "PARCEL", "NAME", "VALUE" }, new object[] { "B", "Bob", 2500.5 },
                                new object[] { "A", "Ann", 1200.0 }, new object[] { "D", "Dan", 900.0 } };
            for (int r = 0; r < rows.Length; r++)
            {
                IRow row = sheet.CreateRow(r);
                for (int c = 0; c < 3; c++)
                {
                    // Number cells are written as doubles and all other cells as strings.
                    if (rows[r][c] is double) row.CreateCell(c).SetCellValue((double)rows[r][c]);
                    else row.CreateCell(c).SetCellValue((string)rows[r][c]);
                }
            }
            // The empty Notes sheet gives the workbook a second table for the wizard to list.
            workbook.CreateSheet("Notes");
            using (FileStream stream = File.Create(xls)) workbook.Write(stream);

            host.Show();
            host.AddPlugin(new DataSourcesPlugin());
            host.Layers.Add(shp);
        }

        public void Dispose()
        {
            // Closes every window except the host, copying the list first because closing changes
            // OpenForms.
            foreach (Form form in Application.OpenForms.Cast<Form>().Where(f => f != host).ToList()) form.Close();
            host.Close();
            Directory.Delete(dir, true);
        }

        [Fact]
        public void IdentifyJoinsTheSelectedShapesWithTheLinkedSheet()
        {
            // The link file sits beside the shapefile, with the same base name and a .ds
            // extension. It joins layer column CODE to sheet column PARCEL in the table Owners$.
            new XElement("DataSources", new XElement("DataSource", new XAttribute("Name", "owners"),
                new XElement("SelectedLayer", new XAttribute("SelectedColumn", "CODE")),
                new XElement("SelectedProvider", new XAttribute("Name", "Excel-Sheet"), xls),
                new XElement("SelectedProviderTable", new XAttribute("SelectedColumn", "PARCEL"), "Owners$")))
                .Save(Path.Combine(dir, "parcels.ds"));
            host.ItemClicked(DataSourcesPlugin._btnNameIdentify);
            var identify = Application.OpenForms.OfType<frmIdentifySelectedShapes>().Single();

            // A plain click on square 0 selects A, and a shift click on square 2 adds C.
            ClickShape(0, 0);
            ClickShape(2, 1);

            var table = (DataTable)((DataGridView)identify.Controls.Find("dgvIdentify", true).Single()).DataSource;
            // The sheet's NAME stands beside the layer's under the table's name.
            Assert.Equal(new[] { "shapeID", "CODE", "NAME", "AREA", "DataSource.NAME", "VALUE" },
                table.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
            // A joins to Ann, 1200; the double 1200.0 prints as 1200. C has no PARCEL row, so its
            // two sheet columns are empty and leave two trailing spaces. PARCEL itself does not
            // appear among the columns.
            Assert.Equal(new[] { "0 A Apple 100 Ann 1200", "2 C Kiwi 300  " },
                table.Rows.Cast<DataRow>().Select(r => string.Join(" ", r.ItemArray)));
            Assert.True(host.Toolbar.ButtonItem(DataSourcesPlugin._btnNameIdentify).Pressed);

            // The second click on the same button closes the window and releases the button.
            host.ItemClicked(DataSourcesPlugin._btnNameIdentify);
            Assert.True(identify.IsDisposed);
            Assert.False(host.Toolbar.ButtonItem(DataSourcesPlugin._btnNameIdentify).Pressed);
        }

        [Fact]
        public void WizardRefusesNextWithoutLayerColumnSourceOrTable()
        {
            var wizard = OpenWizard();
            Next(wizard);
            wizard.cboLayers.SelectedIndex = -1;
            // The layer step is index 1. With no layer chosen, Next stays on it.
            Assert.Equal(1, Next(wizard).CurrentStepIndex);
            wizard.cboLayers.SelectedIndex = 0;
            Next(wizard);
            Assert.Equal(3, Next(wizard).CurrentStepIndex);
            wizard.dgvAttributes.ClearSelection();
            // Step 3 needs a selected attribute column.
            Assert.Equal(3, Next(wizard).CurrentStepIndex);
            wizard.dgvAttributes.Columns["CODE"].Selected = true;
            Next(wizard);
            Assert.Equal(5, Next(wizard).CurrentStepIndex);
            // Step 5 needs a provider; the first entry is the Excel provider.
            Assert.Equal(5, Next(wizard).CurrentStepIndex);
            wizard.cboDataSources.SelectedIndex = 0;
            // A provider without a file name still does not pass step 5.
            Assert.Equal(5, Next(wizard).CurrentStepIndex);
            wizard.txtFileOpen.Text = xls;
            Assert.Equal(6, Next(wizard).CurrentStepIndex);

            // The sheets are listed with a trailing dollar sign. Notes$ comes before Owners$,
            // although the sheets were created in the other order.
            Assert.Equal(new object[] { "Notes$", "Owners$" }, wizard.cboTables.Items.Cast<object>());
            Assert.Equal(6, Next(wizard).CurrentStepIndex);
            wizard.cboTables.SelectedItem = "Owners$";
            // Step 7 then waits until a column of the linked table is selected.
            Assert.Equal(7, Next(wizard).CurrentStepIndex);
            Assert.Equal(7, Next(wizard).CurrentStepIndex);
            wizard.dgvDataSource.Columns["PARCEL"].Selected = true;
            Next(wizard);
            Assert.Equal(9, Next(wizard).CurrentStepIndex);

            // Finish without a name for the link writes nothing and keeps the wizard open.
            Next(wizard);
            Assert.False(File.Exists(Path.Combine(dir, "parcels.ds")));
            Assert.False(wizard.IsDisposed);
        }

        [Fact]
        public void WizardLinksTheLayerToAnAccessTableAndWritesTheDsFile()
        {
            var wizard = OpenWizard();
            Next(wizard);
            Next(wizard);
            Next(wizard);
            wizard.dgvAttributes.Columns["NAME"].Selected = true;
            Next(wizard);
            Next(wizard);
            // Index 1 is the Access provider, which the .ds file names Access-Database.
            wizard.cboDataSources.SelectedIndex = 1;
            wizard.txtFileOpen.Text = FruitMdb();
            Next(wizard);
            Assert.Equal(new object[] { "Dried", "Fruit", "Fruit Salad", "Muffin/Bread", "Veggie Salad" }, wizard.cboTables.Items.Cast<object>());
            wizard.cboTables.SelectedItem = "Fruit";
            Next(wizard);
            // The table grid is bound through a BindingSource to a DataTable.
            var fruit = (DataTable)((BindingSource)wizard.dgvDataSource.DataSource).DataSource;
            Assert.Equal("Apple 2 0 0 12 2 15 0 0 0 0", string.Join(" ", fruit.Rows[0].ItemArray));
            wizard.dgvDataSource.Columns["Fruit"].Selected = true;
            Next(wizard);
            Assert.Equal(9, Next(wizard).CurrentStepIndex);

            // Finish past the name check, without its message box.
            wizard.Controls.Find("txtLinkName", true).Single().Text = "nutrition";
            // createDataSourceFile writes parcels.ds beside the layer from the wizard's current
            // choices.
            typeof(frmManageDataSourcesWizard).GetMethod("createDataSourceFile", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(wizard, null);

            XElement link = XElement.Load(Path.Combine(dir, "parcels.ds")).Element("DataSource");
            Assert.Equal("nutrition", (string)link.Attribute("Name"));
            Assert.Equal("NAME", (string)link.Element("SelectedLayer").Attribute("SelectedColumn"));
            Assert.Equal("Access-Database", (string)link.Element("SelectedProvider").Attribute("Name"));
            Assert.Equal(FruitMdb(), (string)link.Element("SelectedProvider"));
            // An Access table name is stored without the dollar sign that Excel sheet names carry.
            Assert.Equal("Fruit", (string)link.Element("SelectedProviderTable"));
            Assert.Equal("Fruit", (string)link.Element("SelectedProviderTable").Attribute("SelectedColumn"));

            // Closing the wizard itself, not clicking the toolbar button, still releases the
            // button.
            wizard.Close();
            Assert.False(host.Toolbar.ButtonItem(DataSourcesPlugin._btnNameWizard).Pressed);
        }

        frmManageDataSourcesWizard OpenWizard()
        {
            host.ItemClicked(DataSourcesPlugin._btnNameWizard);
            Assert.True(host.Toolbar.ButtonItem(DataSourcesPlugin._btnNameWizard).Pressed);
            return Application.OpenForms.OfType<frmManageDataSourcesWizard>().Single();
        }

        static WizardControl Next(frmManageDataSourcesWizard wizard)
        {
            // Returns the WizardControl after the click so that callers can read CurrentStepIndex.
            var control = wizard.Controls.OfType<WizardControl>().Single();
            ((Button)control.Controls.Find("nextButton", true).Single()).PerformClick();
            return control;
        }

        /// <summary>A click (Shift: 1 adds to the selection) in the middle of the i-th square.</summary>
        void ClickShape(int i, int shift)
        {
            double x0 = 0, y0 = 0, x1 = 0, y1 = 0;
            // Two pixel conversions give the map origin and the map units per pixel. For example,
            // if x0 is 0 and one pixel is 0.5 units, the centre of square 2 at x 45 lands on pixel
            // 90.
            host.View.PixelToProj(0, 0, ref x0, ref y0);
            host.View.PixelToProj(1, 1, ref x1, ref y1);
            int px = (int)Math.Round((20 * i + 5 - x0) / (x1 - x0)), py = (int)Math.Round((5 - y0) / (y1 - y0));
            // A press and release with button 1 count as one click. Shift 1 adds to the selection.
            host.MapMouseDown(1, shift, px, py);
            host.MapMouseUp(1, shift, px, py);
        }

        /// <summary>fruit.mdb from the npm package mdb 0.1.0, fetched once beside the tests.</summary>
        static string FruitMdb()
        {
            // The file is kept in the test output folder, so it is downloaded only the first time.
            string folder = AppDomain.CurrentDomain.BaseDirectory;
            string file = Path.Combine(folder, "package", "test", "fruit.mdb");
            if (!File.Exists(file))
            {
                // npm pack downloads the package tarball into the folder, and tar extracts just
                // the one database file. Both programs must be found on the PATH.
                Run("npm", "pack mdb@0.1.0", folder);
                Run("tar", "xzf mdb-0.1.0.tgz package/test/fruit.mdb", folder);
            }
            return file;
        }

        static void Run(string program, string arguments, string folder)
        {
            var info = new ProcessStartInfo(program, arguments) { WorkingDirectory = folder, UseShellExecute = false, RedirectStandardOutput = true };
            using (Process process = Process.Start(info))
            {
                // Reading all output before WaitForExit keeps a full output pipe from blocking the
                // child process.
                process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                // A non-zero exit code fails the test before the missing file is used.
                Assert.Equal(0, process.ExitCode);
            }
        }
    }
}

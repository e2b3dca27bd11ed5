/*
 * Tests the asynchronous export form: loading the exchange-rate data, writing Excel, Word and PDF
 * exports, cancelling, a cell's font after an edit, the licence check, and the XML parser on a
 * record that is too long. The constructor builds a unique temp folder per test instance with a
 * copy of the data beside a work folder, makes work the current directory and installs a licence
 * context. Dispose closes the form, restores the saved context and directory, and then deletes the
 * folder. Private form members are reached through Get, and exports are awaited by pumping
 * messages until the Excel button is enabled again.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace ExportingAsynchronously.Tests
{
    // The form loads ..\Data\IMF_ExchangeRates.xml and writes its exports into the working
    // directory, so each test runs in a folder of its own below a copy of the data. (Opening the
    // finished file by its type fails under Mono, after the file is written and the buttons are back.) The exporters
    // check their licence when the form is made: the application holds a key for them here.
    public class ExportingAsynchronouslyTests : IDisposable
    {
        private readonly string savedDirectory = Environment.CurrentDirectory;
        private readonly LicenseContext savedContext = LicenseManager.CurrentContext;
        /// <summary>
        /// A new GUID gives each test instance its own folder, so exports from different tests
        /// never meet.
        /// </summary>
        private readonly string root = Path.Combine(Path.GetTempPath(), "s4-035-" + Guid.NewGuid().ToString("N"));
        private ExportingAsynchronously form;

        private sealed class KeyedLicenseContext : LicenseContext
        {
            /// <summary>
            /// The same fixed key is returned for every type, so the licence checks made during
            /// construction find a key.
            /// </summary>
            public override string GetSavedLicenseKey(Type type, Assembly resourceAssembly)
            {
                return "test-key";
            }
        }

        public ExportingAsynchronouslyTests()
        {
            string data = Path.Combine(this.root, "Data");
            string work = Path.Combine(this.root, "work");
            Directory.CreateDirectory(data);
            Directory.CreateDirectory(work);
            // The CodeBase URI is turned into a local path to find the test assembly's folder.
            // File.Copy throws if the XML is not there.
            string testDir = Path.GetDirectoryName(new Uri(typeof(ExportingAsynchronouslyTests).Assembly.CodeBase).LocalPath);
            File.Copy(Path.Combine(testDir, "IMF_ExchangeRates.xml"), Path.Combine(data, "IMF_ExchangeRates.xml"));
            // With work as the current directory, the form's ..\Data path resolves to the copied
            // data, and exports land in work.
            Environment.CurrentDirectory = work;
            LicenseManager.CurrentContext = new KeyedLicenseContext();
        }

        public void Dispose()
        {
            // The form is null in tests that never show it.
            if (this.form != null)
                this.form.Close();
            LicenseManager.CurrentContext = this.savedContext;
            // The working directory moves out of root before the recursive delete removes root.
            Environment.CurrentDirectory = this.savedDirectory;
            Directory.Delete(this.root, true);
        }

        private T Get<T>(string name) where T : class
        {
            // GetField returns null for an unknown name, so GetValue then throws. The cast throws
            // if the field has another type.
            return (T)typeof(ExportingAsynchronously).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private UltraGrid ShowForm()
        {
            this.form = new ExportingAsynchronously();
            this.form.Show();
            Application.DoEvents();
            return this.Get<UltraGrid>("ultraGrid1");
        }

        /// <summary>Runs the message loop until the export buttons are enabled again (the export ended).</summary>
        private void WaitForExportEnd()
        {
            // The wait polls for up to 30 seconds. DoEvents processes queued messages so that
            // anything posted back to the form can run, and Sleep(1) stops the loop from spinning
            // flat out.
            DateTime end = DateTime.Now.AddSeconds(30);
            while (!this.Get<UltraButton>("btnExportExcel").Enabled && DateTime.Now < end)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(1);
            }
            // Checking again after the loop fails the test when the timeout ran out rather than
            // the export ending.
            Assert.True(this.Get<UltraButton>("btnExportExcel").Enabled);
        }

        private void Click(string button)
        {
            this.Get<UltraButton>(button).PerformClick();
        }

        [Fact]
        public void Load_ShowsTheExchangeRates_WithOidHiddenAndAFilterRow()
        {
            UltraGrid grid = this.ShowForm();

            DataTable table = (DataTable)grid.DataSource;
            Assert.Equal(60, table.Rows.Count);
            Assert.Equal(new[] { "OID", "Country or Area", "Year", "Description", "Magnitude", "Value" },
                table.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray());
            Assert.Equal("Australia", grid.Rows[0].Cells["Country or Area"].Value);
            Assert.True(grid.DisplayLayout.Bands[0].Columns["OID"].Hidden);
            Assert.Equal(FilterUIType.FilterRow, grid.DisplayLayout.Override.FilterUIType);
            Assert.Equal("Exporting Asynchronously", this.form.Text);
            Assert.False(this.Get<UltraButton>("btnCancelExport").Enabled);
        }

        [Fact]
        public void ExportExcel_WritesTheWorkbook()
        {
            this.ShowForm();

            this.Click("btnExportExcel");
            // These are checked before waiting: while the export runs, the other export buttons
            // are off and Cancel is on.
            Assert.False(this.Get<UltraButton>("btnExportWord").Enabled);
            Assert.True(this.Get<UltraButton>("btnCancelExport").Enabled);
            this.WaitForExportEnd();

            // FileInfo.Length throws FileNotFoundException for a missing file, so this also proves
            // the file exists. The relative name resolves inside work.
            Assert.True(new FileInfo("ExcelExport.xls").Length > 0);
            Assert.False(this.Get<UltraButton>("btnCancelExport").Enabled);
        }

        [Fact]
        public void ExportWord_WritesTheDocument()
        {
            this.ShowForm();

            this.Click("btnExportWord");
            this.WaitForExportEnd();

            Assert.True(new FileInfo("WordExport.doc").Length > 0);
        }

        [Fact]
        public void ExportPdf_WritesThePdf()
        {
            this.ShowForm();

            this.Click("btnExportPDF");
            this.WaitForExportEnd();

            byte[] pdf = File.ReadAllBytes("PDFExport.pdf");
            // A PDF file begins with the ASCII bytes "%PDF".
            Assert.Equal("%PDF", System.Text.Encoding.ASCII.GetString(pdf, 0, 4));
        }

        [Fact]
        public void CancelExport_EndsTheExport_WithoutWritingAFile()
        {
            this.ShowForm();

            this.Click("btnExportExcel");
            // Cancel is clicked straight after starting, before any messages are pumped.
            this.Click("btnCancelExport");
            this.WaitForExportEnd();

            Assert.False(File.Exists("ExcelExport.xls"));
            Assert.False(this.Get<UltraButton>("btnCancelExport").Enabled);
        }

        [Fact]
        public void CellEdit_SetsTheCellFontBackToTheResourceFont()
        {
            UltraGrid grid = this.ShowForm();

            UltraGridCell cell = grid.Rows[2].Cells["Value"];
            cell.Value = "1.5";

            Assert.Equal("Meiryo UI", cell.Appearance.FontData.Name);
        }

        [Fact]
        public void WithoutALicenceKey_TheFormCannotBeMade()
        {
            // Once the saved context is back, no test key is supplied, and the constructor is
            // expected to throw LicenseException.
            LicenseManager.CurrentContext = this.savedContext;

            Assert.Throws<LicenseException>(() => new ExportingAsynchronously());
        }

        [Fact]
        public void ParseUNDataXML_ARecordWithMoreFieldsThanColumns_Throws()
        {
            // The file goes into work. The second record carries one field more than the first.
            File.WriteAllText("rates.xml", "<ROOT><data>"
                + "<record><field name=\"OID\">1</field><field name=\"Year\">2010</field></record>"
                + "<record><field name=\"OID\">2</field><field name=\"Year\">2011</field><field name=\"Value\">3</field></record>"
                + "</data></ROOT>");
            // The form is shown only to have an instance to call the parser on; it loads its usual
            // data first.
            this.ShowForm();
            MethodInfo parse = typeof(ExportingAsynchronously).GetMethod("ParseUNDataXML", BindingFlags.Instance | BindingFlags.NonPublic);

            // Reflection wraps whatever the parser throws in TargetInvocationException, so the
            // real exception is its InnerException.
            TargetInvocationException e = Assert.Throws<TargetInvocationException>(() => parse.Invoke(this.form, new object[] { "rates.xml" }));
            Assert.IsType<IndexOutOfRangeException>(e.InnerException);
        }
    }
}

/*
 * Reads exchange-rate records from an XML file into a DataTable bound to the grid, then lets the
 * user export the grid to Excel, Word or PDF in the background. Each export button click disables
 * the export buttons through ExportToggle, enables Cancel, and starts the matching exporter's
 * ExportAsync. That exporter's ExportEnded handler turns the buttons back and opens the written
 * file unless the export was canceled. Every click and end handler is attached in Form1Load, so no
 * export can start before the form has loaded.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using System.Data;
using System.Xml;
using System.IO;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinGrid;

namespace ExportingAsynchronously
{
    public partial class ExportingAsynchronously : Form
    {
        public ExportingAsynchronously()
        {
            InitializeComponent();

            // Data binding and event wiring are deferred to the Load event rather than done here
            // after InitializeComponent.
            this.Load += new System.EventHandler(this.Form1Load);
        }

        private void Form1Load(object sender, System.EventArgs e)
        {
            // Runs before the data source is assigned, so AutoFitStyle is already ResizeAllColumns
            // when the columns are first created.
            InitializeForm();

            // Load XML data.
            this.ultraGrid1.DataSource = this.ParseUNDataXML(@"..\Data\IMF_ExchangeRates.xml");

            // Hide the OID column
            this.ultraGrid1.DisplayLayout.Bands[0].Columns["OID"].Hidden = true;

            // Enable FilterBar and resize all columns to show visible values
            this.ultraGrid1.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow;
            this.ultraGrid1.DisplayLayout.PerformAutoResizeColumns(false, PerformAutoSizeType.VisibleRows);

            // Attach the Export() methods to the Buttons
            this.btnExportExcel.Click += new System.EventHandler(this.btnExportExcel_Click);
            this.btnExportWord.Click += new System.EventHandler(this.btnExportWord_Click);
            this.btnExportPDF.Click += new System.EventHandler(this.btnExportPDF_Click);
            this.btnCancelExport.Click += new System.EventHandler(this.btnCancelExport_Click);

            // Attach Export() completed event handlers
            this.gridExcelExporter.ExportEnded += new Infragistics.Win.UltraWinGrid.ExcelExport.ExportEndedEventHandler(this.gridExcelExporter_ExportEnded);
            // The Excel exporter uses its own ExportEndedEventHandler delegate type. The document
            // exporter and Word writer use the generic EventHandler with their own
            // ExportEndedEventArgs.
            this.gridDocumentExporter.ExportEnded += new System.EventHandler<Infragistics.Win.UltraWinGrid.DocumentExport.ExportEndedEventArgs>(this.gridDocumentExporter_ExportEnded);
            this.gridWordWriter.ExportEnded += new System.EventHandler<Infragistics.Win.UltraWinGrid.WordWriter.ExportEndedEventArgs>(this.gridWordWriter_ExportEnded);
            // After any cell edit, the edited cell's font is reset to a name taken from the
            // project resources.
            this.ultraGrid1.AfterCellUpdate += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.ultraGrid1_AfterCellUpdate);
        }

        private void btnExportExcel_Click(object sender, EventArgs e)
        {
            // In case a preexisting export was canceled and left hanging, kill any existing
            // Excel process. This is a precautionary step only to keep the Sample simple.
            foreach (var runningProcess in System.Diagnostics.Process.GetProcesses().Where(runningProcess => runningProcess.MainWindowTitle.Contains("ExcelExport")))
            {
                runningProcess.Kill();
            }

            // Buttons are switched before the export starts. If ExportAsync throws, the catch
            // below restores them so the form is not left with only Cancel usable.
            this.ExportToggle(false);

            try
            {
                // The relative file name resolves against the working directory and must match the
                // name opened in gridExcelExporter_ExportEnded.
                this.gridExcelExporter.ExportAsync(this.ultraGrid1, "ExcelExport.xls");
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
                this.ExportToggle(true);
            }
        }

        private void btnExportWord_Click(object sender, EventArgs e)
        {
            // In case a preexisting export was canceled and left hanging, kill any existing
            // Word process. This is a precautionary step only to keep the Sample simple.
            foreach (var runningProcess in System.Diagnostics.Process.GetProcesses().Where(runningProcess => runningProcess.MainWindowTitle.Contains("WordExport")))
            {
                runningProcess.Kill();
            }

            this.ExportToggle(false);

            try
            {
                // Same file name as the one gridWordWriter_ExportEnded opens.
                this.gridWordWriter.ExportAsync(this.ultraGrid1, "WordExport.doc");
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
                this.ExportToggle(true);
            }
        }

        private void btnExportPDF_Click(object sender, EventArgs e)
        {
            // In case a preexisting export was canceled and left hanging, kill any existing
            // PDF process. This is a precautionary step only to keep the Sample simple.
            foreach (var runningProcess in System.Diagnostics.Process.GetProcesses().Where(runningProcess => runningProcess.MainWindowTitle.Contains("PDFExport")))
            {
                runningProcess.Kill();
            }

            this.ExportToggle(false);

            try
            {
                // Same file name as the one gridDocumentExporter_ExportEnded opens. The format
                // argument selects PDF output from the general document exporter.
                this.gridDocumentExporter.ExportAsync(this.ultraGrid1, "PDFExport.pdf", Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
                this.ExportToggle(true);
            }
        }

        private void btnCancelExport_Click(object sender, EventArgs e)
        {
            // Cancellation is requested on the grid, not on a particular exporter. The ExportEnded
            // handlers re-enable the buttons and skip opening the file when e.Canceled is true.
            this.ultraGrid1.CancelAsynchronousExport();
        }

        private void gridExcelExporter_ExportEnded(object sender, Infragistics.Win.UltraWinGrid.ExcelExport.ExportEndedEventArgs e)
        {
            // Buttons are restored whether the export finished or was canceled.
            this.ExportToggle(true);

            if (!e.Canceled)
            {
                // Open the Excel file when complete.
                System.Diagnostics.Process.Start("ExcelExport.xls");
            }
        }

        private void gridWordWriter_ExportEnded(object sender, Infragistics.Win.UltraWinGrid.WordWriter.ExportEndedEventArgs e)
        {
            this.ExportToggle(true);

            if (!e.Canceled)
            {
                // Open the Word file when complete.
                System.Diagnostics.Process.Start("WordExport.doc");
            }
        }

        private void gridDocumentExporter_ExportEnded(object sender, Infragistics.Win.UltraWinGrid.DocumentExport.ExportEndedEventArgs e)
        {
            this.ExportToggle(true);

            if (!e.Canceled)
            {
                // Open the PDF file when complete.
                System.Diagnostics.Process.Start("PDFExport.pdf");
            }
        }

        private void ultraGrid1_AfterCellUpdate(object sender, Infragistics.Win.UltraWinGrid.CellEventArgs e)
        {
            // Font this was edited with may no longer be available.
            e.Cell.Appearance.FontData.Name = Properties.Resources.FontType_Meiryo;
        }

        /// <summary>
        /// Initialize the form after load
        /// </summary>
        public void InitializeForm()
        {

            // Set strings for UI on the form.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            // Both splitters are passed along with the form.
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Each button gets its own 10-point generic sans-serif Font instance.
            this.btnExportExcel.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            this.btnExportWord.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            this.btnExportPDF.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            this.btnCancelExport.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);

            // This line of code sets AutoFitStyle to ResizeAllColumns.
            this.ultraGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;
        }

        #region ParseUNDataXML
        /// <summary>
        /// Columns come from the first attribute of each child of a record, scanned until a child
        /// has no attributes or repeats an existing column name. Values are then stored by
        /// position: child j goes into column j, regardless of its attribute. For example, children
        /// named OID, Country and Rate in the first record create those three columns. A later
        /// record's first child, OID, already exists, so the scan stops at once. A record with more
        /// children than there are columns would fail in the row indexer.
        /// </summary>
        private DataTable ParseUNDataXML(string filename)
        {
            DataTable dt = new DataTable();

            // FileShare.ReadWrite allows opening a file another process holds open. The path is
            // relative to the working directory.
            FileStream fs = new FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite);
            XmlDocument dom = new XmlDocument();
            // A null resolver keeps the load from fetching external DTDs or entities.
            dom.XmlResolver = null;
            dom.Load(fs);
            fs.Close();
            // Collects every element named record at any depth, in document order.
            XmlNodeList metadata = dom.GetElementsByTagName("record");

            for (int i = 0; i < metadata.Count; i++)
            {
                // for each record, check for columns first
                foreach (XmlNode xn in metadata[i].ChildNodes)
                {
                    // Non-element children such as text or comments have null Attributes, which
                    // ends the column scan for this record.
                    if (xn.Attributes == null)
                        break;
                    if (dt.Columns.Contains(xn.Attributes[0].Value))
                        break;
                    dt.Columns.Add(xn.Attributes[0].Value);
                }

                DataRow dr = dt.NewRow();
                for (int j = 0; j < metadata[i].ChildNodes.Count; j++)
                {
                    string data = (metadata[i].ChildNodes[j].InnerText);
                    // Values are stored as strings, since columns added by name alone default to
                    // the string type.
                    dr[j] = data;


                }
                dt.Rows.Add(dr);
            }
            return dt;
        }
        #endregion //ParseUNDataXML

        #region ExportToggle
        /// <summary>
        /// Cancel is always set to the opposite of the three export buttons, so either exports can
        /// start or the running one can be canceled, never both.
        /// </summary>
        private void ExportToggle(bool enabled)
        {
            this.btnExportExcel.Enabled = enabled;
            this.btnExportPDF.Enabled = enabled;
            this.btnExportWord.Enabled = enabled;
            this.btnCancelExport.Enabled = !enabled;
        }
        #endregion
    }
}

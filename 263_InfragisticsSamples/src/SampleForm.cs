using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Infragistics.Controls.Grids;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.Charts;
using Infragistics.Win.UltraWinSpreadsheet;
using Infragistics.Win.UltraWinToolbars;
using Workbook = Infragistics.Documents.Excel.Workbook;

namespace Infragistics.Samples
{
    public partial class SampleForm : Form
    {
        /// <summary>
        /// This is a relative path, so the workbook is written to and read from the current working
        /// directory and replaced on every run.
        /// </summary>
        private string fileName = "newFile.xlsx";
        public SampleForm()
        {
            // Required for Windows Form Designer support
            this.InitializeComponent();
            this.InitializeForm();
			this.Load += new System.EventHandler(this.SampleForm_Load);
        }

        public void InitializeForm()
        {
            // Set up the sample title
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);
            // Set up the sample html description from the SampleBrowser resource file
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
        }
        private void SampleForm_Load(object sender, EventArgs e)
        {
			var spreadsheet = this.CreateSpreadsheet();
			this.PanelCenter.ClientArea.Controls.Add(spreadsheet);
        }

		private UltraSpreadsheet CreateSpreadsheet()
		{
			var spreadsheet = new UltraSpreadsheet { Dock = DockStyle.Fill };

			// Load the xlsx file.
			Workbook wb;
			using (Stream stream = this.GetType().Assembly.GetManifestResourceStream("Infragistics.Samples.Book1.xlsx"))
				wb = Workbook.Load(stream);

			// Modify some properties of the sheet.
			Worksheet worksheet = wb.Worksheets[0];
			worksheet.Name = "Sheet1";
			worksheet.DefaultColumnWidth = 7000;
			// Rows is zero-based, so index 1 is row 2, where the charts are anchored in cells A2
			// to D2.
			worksheet.Rows[1].Height = 3000;

			// Get cell for each spreadsheet chart.
			WorksheetCell cell1 = worksheet.GetCell("A2");
			WorksheetCell cell2 = worksheet.GetCell("B2");
			WorksheetCell cell3 = worksheet.GetCell("C2");
			WorksheetCell cell4 = worksheet.GetCell("D2");

			// Define the source data range and size of the chart object.
			var sourceData = "A4:D6";
			// Each chart is anchored from (0, 0) to this point inside one cell, so the four charts
			// sit side by side across row 2.
			var size = new Point(100, 100);

			// Create a LineChart and set its source data.
			WorksheetChart lineChart = worksheet.Shapes.AddChart(ChartType.Line, cell1, new Point(0, 0), cell1, size);
			lineChart.ChartTitle = new ChartTitle { Text = new FormattedString("Line Chart") };
			lineChart.SetSourceData(sourceData, true);

			// Create a ColumnChart and set its source data.
			WorksheetChart columnChart = worksheet.Shapes.AddChart(ChartType.ColumnClustered, cell2, new Point(0, 0), cell2, size);
			columnChart.ChartTitle = new ChartTitle { Text = new FormattedString("Column Chart") };
			columnChart.SetSourceData(sourceData, true);

			// Create a AreaChart and set its source data.
			WorksheetChart areaChart = worksheet.Shapes.AddChart(ChartType.Area, cell3, new Point(0, 0), cell3, size);
			areaChart.ChartTitle = new ChartTitle { Text = new FormattedString("Area Chart") };
			areaChart.SetSourceData(sourceData, true);

			// Create a PieChart and set its source data.
			worksheet.Shapes.AddChart(ChartType.Pie, cell4, new Point(0, 0), cell4, size).SetSourceData(sourceData, false);

			// Save the file.
			if (File.Exists(this.fileName))
				File.Delete(this.fileName);

			// Saving and reloading sends the charts through the file, so the control shows what
			// was written to disk rather than the in-memory workbook.
			wb.Save(this.fileName);

			// Load the file again.
			var wbLoaded = Workbook.Load(this.fileName);

			// Associate the SpreadsheetChartAdapter with the spreadsheet.
			var adapter = new SpreadsheetChartAdapter();
			// The spreadsheet draws charts through this adapter, which is attached before the
			// workbook is assigned.
			spreadsheet.ChartAdapter = adapter;

			// Set the loaded file as it data source.
			spreadsheet.Workbook = wbLoaded;
			return spreadsheet;
		}

    }
}

/*
 * Hosts a spreadsheet that re-sorts a fixed block of its first worksheet by the column picked in a
 * combo box. The constructor builds the designer layout and fills in resource text. The Load
 * handler creates the spreadsheet from an embedded workbook and docks it in the center panel. It
 * then wires the combo box so each selection replaces the sort condition.
 */
using System;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Documents.Excel;
using Infragistics.Win.UltraWinSpreadsheet;
using Infragistics.Documents.Excel.Sorting;

namespace Infragistics.Samples
{
	public partial class SampleForm : Form
	{
		public SampleForm()
		{
			InitializeComponent();
			// InitializeForm has to run after InitializeComponent, because it sets properties on
			// controls that InitializeComponent creates.
			InitializeForm();
			this.Load += new EventHandler(this.SampleForm_Load);
		}

		public void InitializeForm()
		{
			// Set sample title
			this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

			// Load button images for splitter buttons
			FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

			// Set up sample info control
			this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
			this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
		}

		private void SampleForm_Load(Object sender, EventArgs e)
		{
			UltraSpreadsheet Spreadsheet = this.CreateSpreadsheet();

			this.PanelCenter.ClientArea.Controls.Add(Spreadsheet);
			// Docked controls take their place back to front: in front, the spreadsheet fills what the right panel leaves.
			Spreadsheet.BringToFront();

			// Set the initial value on cboSortColumn before registering the event handler
			this.cboSortColumn.SelectedIndex = 0;

			this.cboSortColumn.SelectionChanged += (p1, p2) =>
			{
				SortConditionCollection<RelativeIndex> SortConditions = Spreadsheet.Workbook.Worksheets[0].SortSettings.SortConditions;
				// Clearing first keeps a single condition, so each choice sorts by that column
				// alone instead of adding a tie-breaker.
				SortConditions.Clear();
				// The index counts from the region's first column: index 0 is sheet column 2 and
				// index 3 is column 5.
				SortConditions.Add(new RelativeIndex(this.cboSortColumn.SelectedIndex), new OrderedSortCondition(SortDirection.Ascending));
			};
		}

		private UltraSpreadsheet CreateSpreadsheet()
		{
			UltraSpreadsheet spreadsheet = new UltraSpreadsheet();
			spreadsheet.Dock = DockStyle.Fill;

			Workbook workbook;
			using (System.IO.Stream stream = this.GetType().Assembly.GetManifestResourceStream("Infragistics.Samples.Book1.xlsx"))
				workbook = Workbook.Load(stream);
			Worksheet worksheet = workbook.Worksheets[0];

			worksheet.SortSettings.SortType = WorksheetSortType.Normal;
			worksheet.SortSettings.CaseSensitive = true;
			// In R1C1 form this is rows 4 to 11 and columns 2 to 9, which gives eight columns, one
			// for each combo box item.
			worksheet.SortSettings.SetRegion("R4C2:R11C9", CellReferenceMode.R1C1);
			worksheet.SortSettings.SortConditions.Add(new RelativeIndex(0), new OrderedSortCondition(SortDirection.Ascending));

			spreadsheet.Workbook = workbook;

			return spreadsheet;
		}
	}
}

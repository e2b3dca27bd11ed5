// Stand-in for the vendor control library (not its code): the spreadsheet control.
using Infragistics.Controls.Grids;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	public class UltraSpreadsheet : UltraControlBase
	{
		private Spreadsheet implementation;

		// The platform-neutral spreadsheet; it starts with a workbook of one worksheet.
		internal Spreadsheet Implementation
		{
			get
			{
				if (this.implementation == null)
				{
					Workbook workbook = new Workbook();
					workbook.Worksheets.Add("Sheet1");
					this.implementation = new Spreadsheet(workbook);
				}
				return this.implementation;
			}
		}

		public Workbook Workbook
		{
			get { return this.Implementation.Workbook; }
			set { this.Implementation.Workbook = value; }
		}

		/// <summary>The adapter that lets the spreadsheet show charts, as set.</summary>
		public SpreadsheetChartAdapter ChartAdapter { get; set; }

		// Font metrics are measured on demand here, so there is nothing cached to drop.
		internal void DirtyFontMetrics()
		{
		}

		internal void SafeDirtyChildElements(bool invalidate)
		{
			if (invalidate)
				this.Invalidate();
		}
	}
}

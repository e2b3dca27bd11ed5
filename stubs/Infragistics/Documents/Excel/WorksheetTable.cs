// Stand-in for the vendor control library (not its code): a table (list object) on a worksheet.
using System.Collections.Generic;
using Infragistics.Documents.Excel.Sorting;

namespace Infragistics.Documents.Excel
{
	public class WorksheetTable
	{
		private readonly SortSettings<WorksheetTableColumn> sortSettings = new SortSettings<WorksheetTableColumn>();
		private readonly List<WorksheetTableColumn> columns = new List<WorksheetTableColumn>();

		public Worksheet Worksheet { get; set; }
		public string Name { get; set; }

		/// <summary>The table's look (one of the workbook's standard table styles).</summary>
		public WorksheetTableStyle Style { get; set; }

		public SortSettings<WorksheetTableColumn> SortSettings
		{
			get { return this.sortSettings; }
		}

		public IList<WorksheetTableColumn> Columns
		{
			get { return this.columns; }
		}

		public WorksheetRegion SortAndHeadersRegion { get; set; }

		public WorksheetRegion DataAreaRegion { get; set; }

		public WorksheetRegion HeaderRowRegion { get; set; }
	}
}

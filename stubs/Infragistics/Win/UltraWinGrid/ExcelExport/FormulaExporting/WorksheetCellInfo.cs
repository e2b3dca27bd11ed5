// Stand-in for the vendor control library (not its code): where a grid cell or summary was written in the workbook.
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	internal struct WorksheetCellInfo
	{
		/// <summary>No cell (no worksheet).</summary>
		public static readonly WorksheetCellInfo Empty = new WorksheetCellInfo();

		public WorksheetCellInfo(Worksheet worksheet, int rowIndex, int columnIndex)
		{
			this.Worksheet = worksheet;
			this.RowIndex = rowIndex;
			this.ColumnIndex = columnIndex;
		}

		public readonly Worksheet Worksheet;
		/// <summary>Zero-based.</summary>
		public readonly int RowIndex;
		public readonly int ColumnIndex;

		public bool IsEmpty
		{
			get { return this.Worksheet == null; }
		}
	}
}

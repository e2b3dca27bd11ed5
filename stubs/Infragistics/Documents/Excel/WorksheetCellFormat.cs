// Stand-in for the vendor control library (not its code): the format of one cell, keeping the fill set.
namespace Infragistics.Documents.Excel
{
	internal class WorksheetCellFormat : IWorksheetCellFormat
	{
		public CellFill Fill { get; set; }

		/// <summary>The Excel number format of the cell (null: General), as the grid's exporter gives it.</summary>
		internal string FormatString { get; set; }

		public IWorkbookFont Font
		{
			get { return null; }
		}
	}
}

// Stand-in for the vendor control library (not its code): the format of one cell, keeping the fill set.
namespace Infragistics.Documents.Excel
{
	internal class WorksheetCellFormat : IWorksheetCellFormat
	{
		public CellFill Fill { get; set; }

		public IWorkbookFont Font
		{
			get { return null; }
		}
	}
}

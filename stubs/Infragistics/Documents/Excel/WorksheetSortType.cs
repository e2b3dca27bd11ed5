// Stand-in for the vendor control library (not its code): whether a sort moves rows or columns.
namespace Infragistics.Documents.Excel
{
	public enum WorksheetSortType
	{
		// Top to bottom: rows are moved, compared by the values in a column.
		ColumnWise = 0,
		// Left to right: columns are moved, compared by the values in a row.
		RowWise = 1,
		// The names the Windows Forms sort options dialog uses for the same two orientations.
		Rows = ColumnWise,
		Columns = RowWise,
		// The usual top to bottom sort.
		Normal = ColumnWise,
	}
}

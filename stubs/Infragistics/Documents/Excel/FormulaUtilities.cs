// Stand-in for the vendor control library (not its code): helpers for formulas; CellAddress writes the parts of cell references.
namespace Infragistics.Documents.Excel
{
	internal static class FormulaUtilities
	{
		internal static class CellAddress
		{
			// "A", "B", ... in A1 mode, the column number in R1C1 mode; "$" marks an absolute A1 part.
			public static string GetColumnString(int columnIndex, bool isRelative, int maxColumnCount, short originColumnIndex, bool useRelativeOffset, CellReferenceMode cellReferenceMode)
			{
				if (cellReferenceMode == CellReferenceMode.R1C1)
					return (columnIndex + 1).ToString();
				return (isRelative ? string.Empty : "$") + WorksheetRegion.ColumnName(columnIndex);
			}

			public static string GetRowString(int rowIndex, bool isRelative, WorkbookFormat format, int originRowIndex, bool useRelativeOffset, CellReferenceMode cellReferenceMode)
			{
				if (cellReferenceMode == CellReferenceMode.R1C1)
					return (rowIndex + 1).ToString();
				return (isRelative ? string.Empty : "$") + (rowIndex + 1);
			}
		}
	}
}

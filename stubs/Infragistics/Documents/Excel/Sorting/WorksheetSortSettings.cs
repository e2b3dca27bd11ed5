// Stand-in for the vendor control library (not its code): the sort kept with a worksheet: its region and orientation.
namespace Infragistics.Documents.Excel.Sorting
{
	public class WorksheetSortSettings : SortSettings<RelativeIndex>
	{
		private readonly Worksheet worksheet;

		internal WorksheetSortSettings(Worksheet worksheet)
		{
			this.worksheet = worksheet;
		}

		public WorksheetSortType SortType { get; set; }

		public WorksheetRegion Region { get; private set; }

		// Takes an A1 address such as "B2:D9".
		public void SetRegion(string address)
		{
			string[] corners = address.Replace("$", string.Empty).Split(':');
			int firstRow, firstColumn, lastRow, lastColumn;
			ParseCell(corners[0], out firstRow, out firstColumn);
			ParseCell(corners[corners.Length - 1], out lastRow, out lastColumn);
			this.Region = new WorksheetRegion(this.worksheet, firstRow, firstColumn, lastRow, lastColumn);
		}

		private static void ParseCell(string cell, out int rowIndex, out int columnIndex)
		{
			int i = 0, column = 0;
			for (; i < cell.Length && char.IsLetter(cell[i]); i++)
				column = column * 26 + (char.ToUpperInvariant(cell[i]) - 'A' + 1);
			columnIndex = column - 1;
			rowIndex = int.Parse(cell.Substring(i)) - 1;
		}
	}
}

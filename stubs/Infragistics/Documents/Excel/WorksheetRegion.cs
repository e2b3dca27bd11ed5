// Stand-in for the vendor control library (not its code): a rectangle of cells of a worksheet.
using System.Text.RegularExpressions;

namespace Infragistics.Documents.Excel
{
	public class WorksheetRegion
	{
		public WorksheetRegion(Worksheet worksheet, int firstRow, int firstColumn, int lastRow, int lastColumn)
		{
			this.Worksheet = worksheet;
			this.FirstRow = firstRow;
			this.FirstColumn = firstColumn;
			this.LastRow = lastRow;
			this.LastColumn = lastColumn;
		}

		public Worksheet Worksheet { get; private set; }

		public WorksheetRegionAddress Address
		{
			get { return new WorksheetRegionAddress(this.FirstRow, this.LastRow, this.FirstColumn, this.LastColumn); }
		}
		/// <summary>Zero-based.</summary>
		public int FirstRow { get; private set; }
		public int FirstColumn { get; private set; }
		public int LastRow { get; private set; }
		public int LastColumn { get; private set; }

		/// <summary>The address, absolute: A1 mode gives $A$1:$A$3, R1C1 mode R1C1:R3C1; with the worksheet name in front (quoted when it is not a plain name).</summary>
		public string ToString(CellReferenceMode cellReferenceMode, bool includeWorksheetName)
		{
			string first = CellAddress(this.FirstRow, this.FirstColumn, cellReferenceMode);
			string address = this.FirstRow == this.LastRow && this.FirstColumn == this.LastColumn ? first : first + ":" + CellAddress(this.LastRow, this.LastColumn, cellReferenceMode);
			if (!includeWorksheetName || this.Worksheet == null)
				return address;
			string name = this.Worksheet.Name;
			if (!Regex.IsMatch(name, "^[A-Za-z_][A-Za-z0-9_.]*$"))
				name = "'" + name.Replace("'", "''") + "'";
			return name + "!" + address;
		}

		public override string ToString()
		{
			return this.ToString(CellReferenceMode.A1, true);
		}

		internal static string ColumnName(int column)
		{
			string name = string.Empty;
			for (column++; column > 0; column = (column - 1) / 26)
				name = (char)('A' + (column - 1) % 26) + name;
			return name;
		}

		private static string CellAddress(int row, int column, CellReferenceMode mode)
		{
			return mode == CellReferenceMode.A1 ? "$" + ColumnName(column) + "$" + (row + 1) : "R" + (row + 1) + "C" + (column + 1);
		}
	}
}

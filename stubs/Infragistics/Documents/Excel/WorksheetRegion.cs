// Stand-in for the vendor control library (not its code): a rectangle of cells of a worksheet.
using System.Text.RegularExpressions;

namespace Infragistics.Documents.Excel
{
	public class WorksheetRegion : System.Collections.Generic.IEnumerable<WorksheetCell>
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

		/// <summary>The region's cells, row by row.</summary>
		public System.Collections.Generic.IEnumerator<WorksheetCell> GetEnumerator()
		{
			for (int row = this.FirstRow; row <= this.LastRow; row++)
				for (int column = this.FirstColumn; column <= this.LastColumn; column++)
					yield return this.Worksheet.Rows[row].Cells[column];
		}

		System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		/// <summary>The zero-based row and column of an A1 address such as B3.</summary>
		internal static void ParseCellAddress(string address, out int row, out int column)
		{
			Match match = Regex.Match(address.Replace("$", string.Empty), "^([A-Za-z]+)([0-9]+)$");
			if (!match.Success)
				throw new System.ArgumentException("The address is not a cell address: " + address, "address");
			column = 0;
			foreach (char letter in match.Groups[1].Value.ToUpperInvariant())
				column = column * 26 + (letter - 'A' + 1);
			column--;
			row = int.Parse(match.Groups[2].Value) - 1;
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

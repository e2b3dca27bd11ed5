// Stand-in for the vendor control library (not its code): the sort kept with a worksheet: its region and orientation.
namespace Infragistics.Documents.Excel.Sorting
{
	public class WorksheetSortSettings : SortSettings<RelativeIndex>
	{
		private readonly Worksheet worksheet;

		internal WorksheetSortSettings(Worksheet worksheet)
		{
			this.worksheet = worksheet;
			this.SortConditions.Changed = this.Sort;
		}

		/// <summary>Takes an address in the given reference mode; an address written as R1C1 cells (R4C2:R11C9) is read as such in either mode.</summary>
		public void SetRegion(string address, CellReferenceMode cellReferenceMode)
		{
			System.Text.RegularExpressions.Match r1c1 = System.Text.RegularExpressions.Regex.Match(address.Trim(), @"^R(\d+)C(\d+)(?::R(\d+)C(\d+))?$", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
			if (!r1c1.Success)
			{
				this.SetRegion(address);
				return;
			}
			int firstRow = int.Parse(r1c1.Groups[1].Value) - 1, firstColumn = int.Parse(r1c1.Groups[2].Value) - 1;
			int lastRow = r1c1.Groups[3].Success ? int.Parse(r1c1.Groups[3].Value) - 1 : firstRow;
			int lastColumn = r1c1.Groups[4].Success ? int.Parse(r1c1.Groups[4].Value) - 1 : firstColumn;
			this.Region = new WorksheetRegion(this.worksheet, firstRow, firstColumn, lastRow, lastColumn);
			this.Sort();
		}

		/// <summary>
		/// Sorts the region by the conditions (ordered ones; the first condition first): top to bottom the rows
		/// are moved, compared by the values in the condition's column (its index relative to the region);
		/// left to right the columns, by the values in a row. Numbers come before text, empty cells last.
		/// </summary>
		private void Sort()
		{
			if (this.Region == null || this.SortConditions.Count == 0)
				return;
			bool rows = this.SortType != WorksheetSortType.RowWise;
			WorksheetRegion region = this.Region;
			int lineCount = rows ? region.LastRow - region.FirstRow + 1 : region.LastColumn - region.FirstColumn + 1;
			int lineLength = rows ? region.LastColumn - region.FirstColumn + 1 : region.LastRow - region.FirstRow + 1;
			System.Collections.Generic.List<object[]> lines = new System.Collections.Generic.List<object[]>();
			for (int line = 0; line < lineCount; line++)
			{
				object[] values = new object[lineLength];
				for (int i = 0; i < lineLength; i++)
					values[i] = this.CellAt(rows, line, i).Value;
				lines.Add(values);
			}
			// A case-sensitive sort is still alphabetical (the culture's order, which tells case apart).
			System.StringComparison comparison = this.CaseSensitive ? System.StringComparison.CurrentCulture : System.StringComparison.OrdinalIgnoreCase;
			// OrderBy is stable: lines that compare equal keep their order.
			System.Collections.Generic.List<object[]> sorted = System.Linq.Enumerable.ToList(System.Linq.Enumerable.OrderBy(lines, l => l, System.Collections.Generic.Comparer<object[]>.Create((a, b) =>
			{
				foreach (System.Collections.Generic.KeyValuePair<RelativeIndex, SortCondition> condition in this.SortConditions)
				{
					if (!(condition.Value is OrderedSortCondition) || condition.Key.Index < 0 || condition.Key.Index >= lineLength)
						continue;
					int result = Compare(a[condition.Key.Index], b[condition.Key.Index], comparison);
					if (result != 0)
						return condition.Value.SortDirection == SortDirection.Descending && a[condition.Key.Index] != null && b[condition.Key.Index] != null ? -result : result;
				}
				return 0;
			})));
			for (int line = 0; line < lineCount; line++)
				for (int i = 0; i < lineLength; i++)
					this.CellAt(rows, line, i).Value = sorted[line][i];
		}

		private WorksheetCell CellAt(bool rows, int line, int i)
		{
			int row = this.Region.FirstRow + (rows ? line : i);
			int column = this.Region.FirstColumn + (rows ? i : line);
			return this.worksheet.Rows[row].Cells[column];
		}

		private static int Compare(object a, object b, System.StringComparison comparison)
		{
			if (a == null || b == null)
				return a == null ? (b == null ? 0 : 1) : -1;
			bool aNumber = a is System.IConvertible && !(a is string) && !(a is bool);
			bool bNumber = b is System.IConvertible && !(b is string) && !(b is bool);
			if (aNumber && bNumber)
				return System.Convert.ToDouble(a).CompareTo(System.Convert.ToDouble(b));
			if (aNumber != bNumber)
				return aNumber ? -1 : 1;
			return string.Compare(System.Convert.ToString(a), System.Convert.ToString(b), comparison);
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

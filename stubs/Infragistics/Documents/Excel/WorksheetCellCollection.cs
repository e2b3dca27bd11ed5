// Stand-in for the vendor control library (not its code): the cells of a worksheet row, made on first use.
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class WorksheetCellCollection
	{
		private readonly Dictionary<int, WorksheetCell> cells = new Dictionary<int, WorksheetCell>();

		public WorksheetCell this[int index]
		{
			get
			{
				WorksheetCell cell;
				if (!this.cells.TryGetValue(index, out cell))
					this.cells[index] = cell = new WorksheetCell { Row = this.Row, ColumnIndex = index };
				return cell;
			}
		}

		/// <summary>The cell of the column, or null where none was made.</summary>
		internal WorksheetCell GetIfCreated(int index)
		{
			WorksheetCell cell;
			return this.cells.TryGetValue(index, out cell) ? cell : null;
		}

		/// <summary>The row the cells belong to.</summary>
		internal WorksheetRow Row { get; set; }

		/// <summary>The cells made so far with their column indexes.</summary>
		internal IEnumerable<KeyValuePair<int, WorksheetCell>> Entries
		{
			get { return this.cells; }
		}
	}
}

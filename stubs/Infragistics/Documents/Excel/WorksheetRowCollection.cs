// Stand-in for the vendor control library (not its code): the rows of a worksheet, made on first use.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class WorksheetRowCollection : IEnumerable<WorksheetRow>
	{
		private readonly SortedDictionary<int, WorksheetRow> rows = new SortedDictionary<int, WorksheetRow>();

		public WorksheetRow this[int index]
		{
			get
			{
				WorksheetRow row;
				if (!this.rows.TryGetValue(index, out row))
					this.rows[index] = row = new WorksheetRow(index) { Worksheet = this.Worksheet };
				return row;
			}
		}

		/// <summary>The worksheet the rows belong to.</summary>
		internal Worksheet Worksheet { get; set; }

		/// <summary>The row, or null when it has not been made.</summary>
		public WorksheetRow GetIfCreated(int index)
		{
			WorksheetRow row;
			return this.rows.TryGetValue(index, out row) ? row : null;
		}

		public IEnumerator<WorksheetRow> GetEnumerator()
		{
			return this.rows.Values.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}

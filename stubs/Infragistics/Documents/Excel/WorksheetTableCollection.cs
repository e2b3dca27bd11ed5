// Stand-in for the vendor control library (not its code): the tables of a worksheet.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class WorksheetTableCollection : IEnumerable<WorksheetTable>
	{
		private readonly List<WorksheetTable> tables = new List<WorksheetTable>();

		internal WorksheetTableCollection()
		{
		}

		public int Count
		{
			get { return this.tables.Count; }
		}

		public WorksheetTable this[int index]
		{
			get { return this.tables[index]; }
		}

		public WorksheetTable this[string name]
		{
			get { return this.tables.Find(t => t.Name == name); }
		}

		/// <summary>
		/// Tables can be added only from inside the library in this stub; Infragistics has a public
		/// Add that takes a region address and a headers flag.
		/// </summary>
		internal void Add(WorksheetTable table)
		{
			this.tables.Add(table);
		}

		public IEnumerator<WorksheetTable> GetEnumerator()
		{
			return this.tables.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}

// Stand-in for the vendor control library (not its code): the worksheets of a workbook, looked up by name.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class WorksheetCollection : IEnumerable<Worksheet>
	{
		private readonly List<Worksheet> worksheets = new List<Worksheet>();

		public int Count
		{
			get { return this.worksheets.Count; }
		}

		public Worksheet this[int index]
		{
			get { return this.worksheets[index]; }
		}

		public Worksheet this[string name]
		{
			get
			{
				Worksheet worksheet = this.worksheets.Find(w => w.Name == name);
				if (worksheet == null)
					throw new KeyNotFoundException("No worksheet named '" + name + "'.");
				return worksheet;
			}
		}

		/// <summary>The workbook that owns the worksheets.</summary>
		internal Workbook Workbook { get; set; }

		public Worksheet Add(string name)
		{
			Worksheet worksheet = new Worksheet(name) { Workbook = this.Workbook };
			this.worksheets.Add(worksheet);
			return worksheet;
		}

		public IEnumerator<Worksheet> GetEnumerator()
		{
			return this.worksheets.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		public bool Exists(string name)
		{
			return this.worksheets.Exists(w => w.Name == name);
		}
	}
}

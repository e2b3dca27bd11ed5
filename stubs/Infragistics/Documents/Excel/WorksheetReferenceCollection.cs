// Stand-in for the vendor control library (not its code): the cells and regions of a worksheet named by an address such as A1 or A1:B3,C5.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class WorksheetReferenceCollection : IEnumerable<WorksheetRegion>
	{
		private readonly List<WorksheetRegion> regions = new List<WorksheetRegion>();

		public WorksheetReferenceCollection(Worksheet worksheet)
		{
			this.Worksheet = worksheet;
		}

		public WorksheetReferenceCollection(Worksheet worksheet, string references)
			: this(worksheet)
		{
			foreach (string reference in references.Split(','))
				this.regions.Add(worksheet.GetRegion(reference.Trim()));
		}

		public Worksheet Worksheet { get; private set; }

		public IEnumerator<WorksheetRegion> GetEnumerator()
		{
			return this.regions.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}

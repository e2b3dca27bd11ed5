// Stand-in for the vendor control library (not its code): what a sort applies to (region, worksheet or table).
using Infragistics.Documents.Excel;

namespace Infragistics.Controls.Grids.Core
{
	internal class SortTargetResult
	{
		public SortContext SortContext { get; set; }

		public WorksheetRegionAddress RegionAddress { get; set; }

		public bool HasHeadersAboveRegion { get; set; }

		public Worksheet Worksheet { get; set; }

		public WorksheetTable Table { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): the filter of a worksheet and the sort kept with it.
using Infragistics.Documents.Excel.Sorting;

namespace Infragistics.Documents.Excel.Filtering
{
	public class WorksheetFilterSettings
	{
		private readonly SortSettings<RelativeIndex> sortSettings = new SortSettings<RelativeIndex>();

		public SortSettings<RelativeIndex> SortSettings
		{
			get { return this.sortSettings; }
		}

		// The filtered region, headers included; null while no filter is set.
		public WorksheetRegion Region { get; set; }

		// The filtered region below its header row.
		public WorksheetRegion SortAndFilterAreaRegion { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): puts the cells with one font color first (or last).
namespace Infragistics.Documents.Excel.Sorting
{
	public class FontColorSortCondition : SortCondition
	{
		public FontColorSortCondition(WorkbookColorInfo fontColorInfo, SortDirection sortDirection = SortDirection.Ascending) : base(sortDirection)
		{
			this.FontColorInfo = fontColorInfo;
		}

		public WorkbookColorInfo FontColorInfo { get; private set; }
	}
}

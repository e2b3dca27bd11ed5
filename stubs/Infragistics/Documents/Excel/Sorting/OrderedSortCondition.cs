// Stand-in for the vendor control library (not its code): sorts by the cell values.
namespace Infragistics.Documents.Excel.Sorting
{
	public class OrderedSortCondition : SortCondition
	{
		public OrderedSortCondition(SortDirection sortDirection = SortDirection.Ascending) : base(sortDirection)
		{
		}
	}
}

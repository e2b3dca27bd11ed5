// Stand-in for the vendor control library (not its code): puts the cells with one fill first (or last).
namespace Infragistics.Documents.Excel.Sorting
{
	public class FillSortCondition : SortCondition
	{
		public FillSortCondition(CellFill fill, SortDirection sortDirection = SortDirection.Ascending) : base(sortDirection)
		{
			this.Fill = fill;
		}

		public CellFill Fill { get; private set; }
	}
}

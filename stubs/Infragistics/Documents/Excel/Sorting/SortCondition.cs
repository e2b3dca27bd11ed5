// Stand-in for the vendor control library (not its code): how one column or row of a sort is compared.
namespace Infragistics.Documents.Excel.Sorting
{
	public abstract class SortCondition
	{
		protected SortCondition(SortDirection sortDirection)
		{
			this.SortDirection = sortDirection;
		}

		public SortDirection SortDirection { get; private set; }
	}
}

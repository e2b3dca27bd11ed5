// Stand-in for the vendor control library (not its code): ascending or descending order.
namespace Infragistics.Documents.Excel.Sorting
{
	public enum SortDirection
	{
		Ascending,
		Descending,
	}
}

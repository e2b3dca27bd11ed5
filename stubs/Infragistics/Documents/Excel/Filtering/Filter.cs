// Stand-in for the vendor control library (not its code): the base of the filters of a table column.
namespace Infragistics.Documents.Excel.Filtering
{
	public abstract class Filter
	{
	}
}

// Stand-in for the vendor control library (not its code): the kind of change to a pivot grid's data source.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum DataSourceChangeType
	{
	}
}

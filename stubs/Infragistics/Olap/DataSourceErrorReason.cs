// Stand-in for the vendor control library (not its code): what a data source failed at.
namespace Infragistics.Olap
{
	public enum DataSourceErrorReason
	{
		Unknown,
		InitializeFailed
	}
}

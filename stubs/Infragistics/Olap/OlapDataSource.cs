// Stand-in for the vendor control library (not its code): the base of the OLAP data sources.
namespace Infragistics.Olap
{
	public abstract class OlapDataSource
	{
	}
}

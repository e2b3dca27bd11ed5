// Stand-in for the vendor control library (not its code): the axes of an OLAP result.
namespace Infragistics.Olap
{
	public enum AxisType
	{
		Columns,
		Column,
		Row,
	}
}

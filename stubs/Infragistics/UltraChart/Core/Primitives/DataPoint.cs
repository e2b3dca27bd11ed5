// Stand-in for the vendor control library (not its code): the drawn shape of one data point.
namespace Infragistics.UltraChart.Core.Primitives
{
	public class DataPoint : Primitive
	{
	}
}

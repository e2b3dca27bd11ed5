// Stand-in for the vendor control library (not its code): the chart's drawing core.
namespace Infragistics.UltraChart.Core
{
	public class ChartCore
	{
	}
}

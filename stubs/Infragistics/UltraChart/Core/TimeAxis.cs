// Stand-in for the vendor control library (not its code): an axis of date/time values.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Core
{
	public abstract class TimeAxis : Axis.Axis
	{
		protected TimeAxis(IChartComponent component, ChartCore core, AxisNumber axisNumber) : base(component, core, axisNumber)
		{
		}
	}
}

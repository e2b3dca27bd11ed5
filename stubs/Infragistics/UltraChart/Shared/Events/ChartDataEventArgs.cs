// Stand-in for the vendor control library (not its code): data for the chart's data item events.
using System;

namespace Infragistics.UltraChart.Shared.Events
{
	public class ChartDataEventArgs : EventArgs
	{
	}
}

// Stand-in for the vendor control library (not its code): handler of a chart's data events.
namespace Infragistics.UltraChart.Shared.Events
{
	public delegate void ChartDataEventHandler(object sender, ChartDataEventArgs e);
}

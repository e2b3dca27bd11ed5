// Stand-in for the vendor control library (not its code): an object that belongs to a chart component.
namespace Infragistics.UltraChart.Resources
{
	public interface IProvideChartComponent
	{
		IChartComponent ChartComponent { get; set; }
	}
}

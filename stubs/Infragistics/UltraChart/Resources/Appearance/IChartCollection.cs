// Stand-in for the vendor control library (not its code): marks a chart collection.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public interface IChartCollection
	{
	}
}

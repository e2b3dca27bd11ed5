// Stand-in for the vendor control library (not its code): the chart control as seen by its appearances, series and layers.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources
{
	public interface IChartComponent
	{
		ChartType ChartType { get; }

		void Invalidate(CacheLevel level);

		object GetChartAppearance(ChartAppearanceTypes type);
	}
}

// Stand-in for the vendor control library (not its code): a series of tree map points (points are added by the caller).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TreeMapSeries : PointSeries<TreeMapDataPointCollection, TreeMapSeriesDataAppearance>
	{
		public TreeMapSeries() : this(null)
		{
		}

		public TreeMapSeries(IChartComponent chartComponent)
			: base(chartComponent, new TreeMapDataPointCollection(chartComponent), new TreeMapSeriesDataAppearance(chartComponent))
		{
		}
	}
}

// Stand-in for the vendor control library (not its code): a series of labelled numbers (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class NumericSeries : PointSeries<NumericDataPointCollection, NumericSeriesDataAppearance>
	{
		public NumericSeries() : this(null)
		{
		}

		public NumericSeries(IChartComponent chartComponent)
			: base(chartComponent, new NumericDataPointCollection(chartComponent), new NumericSeriesDataAppearance(chartComponent))
		{
		}
	}
}

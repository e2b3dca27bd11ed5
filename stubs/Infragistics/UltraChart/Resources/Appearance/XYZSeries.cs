// Stand-in for the vendor control library (not its code): a series of X/Y/Z points (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYZSeries : PointSeries<XYZDataPointCollection, XYZSeriesDataAppearance>
	{
		public XYZSeries() : this(null)
		{
		}

		public XYZSeries(IChartComponent chartComponent)
			: base(chartComponent, new XYZDataPointCollection(chartComponent), new XYZSeriesDataAppearance(chartComponent))
		{
		}
	}
}

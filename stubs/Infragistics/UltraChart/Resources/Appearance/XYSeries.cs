// Stand-in for the vendor control library (not its code): a series of X/Y points (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYSeries : PointSeries<XYDataPointCollection, XYSeriesDataAppearance>
	{
		public XYSeries() : this(null)
		{
		}

		public XYSeries(IChartComponent chartComponent)
			: base(chartComponent, new XYDataPointCollection(chartComponent), new XYSeriesDataAppearance(chartComponent))
		{
		}
	}
}

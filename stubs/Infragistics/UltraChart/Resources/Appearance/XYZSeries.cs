// Stand-in for the vendor control library (not its code): a series of X/Y/Z points (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYZSeries : SeriesBase
	{
		private readonly XYZDataPointCollection points;
		private readonly XYZSeriesDataAppearance data;

		public XYZSeries() : this(null)
		{
		}

		public XYZSeries(IChartComponent chartComponent) : base(chartComponent)
		{
			this.points = new XYZDataPointCollection(chartComponent);
			this.data = new XYZSeriesDataAppearance(chartComponent);
		}

		public XYZDataPointCollection Points
		{
			get { return this.points; }
		}

		public XYZSeriesDataAppearance Data
		{
			get { return this.data; }
		}

		public override IProvideDataPoints ProvidePoints()
		{
			return this.points;
		}

		protected override SeriesDataAppearance GetDataAppearance()
		{
			return this.data;
		}

		protected override ISeries OnClone()
		{
			XYZSeries clone = new XYZSeries(this.ChartComponent);
			clone.Key = this.Key;
			clone.Label = this.Label;
			foreach (XYZDataPoint point in this.points)
				clone.points.Add((XYZDataPoint)point.Clone());
			return clone;
		}
	}
}

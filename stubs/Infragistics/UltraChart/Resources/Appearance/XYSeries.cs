// Stand-in for the vendor control library (not its code): a series of X/Y points (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYSeries : SeriesBase
	{
		private readonly XYDataPointCollection points;
		private readonly XYSeriesDataAppearance data;

		public XYSeries() : this(null)
		{
		}

		public XYSeries(IChartComponent chartComponent) : base(chartComponent)
		{
			this.points = new XYDataPointCollection(chartComponent);
			this.data = new XYSeriesDataAppearance(chartComponent);
		}

		public XYDataPointCollection Points
		{
			get { return this.points; }
		}

		public XYSeriesDataAppearance Data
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
			XYSeries clone = new XYSeries(this.ChartComponent);
			clone.Key = this.Key;
			clone.Label = this.Label;
			foreach (XYDataPoint point in this.points)
				clone.points.Add((XYDataPoint)point.Clone());
			return clone;
		}
	}
}

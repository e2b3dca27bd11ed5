// Stand-in for the vendor control library (not its code): a series of labelled numbers (points are added by the caller; binding to the data source is not done by this stand-in).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class NumericSeries : SeriesBase
	{
		private readonly NumericDataPointCollection points;
		private readonly NumericSeriesDataAppearance data;

		public NumericSeries() : this(null)
		{
		}

		public NumericSeries(IChartComponent chartComponent) : base(chartComponent)
		{
			this.points = new NumericDataPointCollection(chartComponent);
			this.data = new NumericSeriesDataAppearance(chartComponent);
		}

		public NumericDataPointCollection Points
		{
			get { return this.points; }
		}

		public NumericSeriesDataAppearance Data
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
			NumericSeries clone = new NumericSeries(this.ChartComponent);
			clone.Key = this.Key;
			clone.Label = this.Label;
			foreach (NumericDataPoint point in this.points)
				clone.points.Add((NumericDataPoint)point.Clone());
			return clone;
		}
	}
}

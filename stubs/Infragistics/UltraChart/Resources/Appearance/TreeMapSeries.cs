// Stand-in for the vendor control library (not its code): a series of tree map points (points are added by the caller).
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TreeMapSeries : SeriesBase
	{
		private readonly TreeMapDataPointCollection points;
		private readonly TreeMapSeriesDataAppearance data;

		public TreeMapSeries() : this(null)
		{
		}

		public TreeMapSeries(IChartComponent chartComponent) : base(chartComponent)
		{
			this.points = new TreeMapDataPointCollection(chartComponent);
			this.data = new TreeMapSeriesDataAppearance(chartComponent);
		}

		public TreeMapDataPointCollection Points
		{
			get { return this.points; }
		}

		public TreeMapSeriesDataAppearance Data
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
			TreeMapSeries clone = new TreeMapSeries(this.ChartComponent);
			clone.Key = this.Key;
			clone.Label = this.Label;
			foreach (TreeMapDataPoint point in this.points)
				clone.points.Add((TreeMapDataPoint)point.Clone());
			return clone;
		}
	}
}

// Stand-in for the vendor control library (not its code): what the point series (numeric, X/Y, X/Y/Z, tree map) share: their point list, their data appearance and their cloning (points are added by the caller; binding to the data source is not done by this stand-in).
using System;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public abstract class PointSeries<TPoints, TData> : SeriesBase
		where TPoints : DataPointCollection
		where TData : SeriesDataAppearance
	{
		private readonly TPoints points;
		private readonly TData data;

		protected PointSeries(IChartComponent chartComponent, TPoints points, TData data) : base(chartComponent)
		{
			this.points = points;
			this.data = data;
		}

		public TPoints Points
		{
			get { return this.points; }
		}

		public TData Data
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
			PointSeries<TPoints, TData> clone = (PointSeries<TPoints, TData>)Activator.CreateInstance(this.GetType(), new object[] { this.ChartComponent });
			clone.Key = this.Key;
			clone.Label = this.Label;
			foreach (DataPointBase point in this.points)
				clone.points.AddPointInternal((IDataPoint)point.Clone());
			return clone;
		}
	}
}

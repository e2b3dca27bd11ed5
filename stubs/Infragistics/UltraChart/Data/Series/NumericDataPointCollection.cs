// Stand-in for the vendor control library (not its code): the points of a numeric series.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public class NumericDataPointCollection : DataPointCollection
	{
		public NumericDataPointCollection() : this(null)
		{
		}

		public NumericDataPointCollection(IChartComponent component) : base(component)
		{
		}

		public void Add(NumericDataPoint point)
		{
			this.AddPointInternal(point);
		}

		public void AddRange(NumericDataPoint[] points)
		{
			foreach (NumericDataPoint point in points)
				this.AddPointInternal(point);
		}

		public NumericDataPoint[] ToArray()
		{
			return (NumericDataPoint[])this.Items.ToArray(typeof(NumericDataPoint));
		}
	}
}

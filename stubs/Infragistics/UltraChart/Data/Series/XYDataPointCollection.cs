// Stand-in for the vendor control library (not its code): the points of an XY series.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public class XYDataPointCollection : DataPointCollection
	{
		public XYDataPointCollection() : this(null)
		{
		}

		public XYDataPointCollection(IChartComponent component) : base(component)
		{
		}

		public void Add(XYDataPoint point)
		{
			this.AddPointInternal(point);
		}
	}
}

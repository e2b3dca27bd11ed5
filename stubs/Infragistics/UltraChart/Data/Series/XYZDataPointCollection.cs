// Stand-in for the vendor control library (not its code): the points of an XYZ series.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public class XYZDataPointCollection : DataPointCollection
	{
		public XYZDataPointCollection() : this(null)
		{
		}

		public XYZDataPointCollection(IChartComponent component) : base(component)
		{
		}

		public void Add(XYZDataPoint point)
		{
			this.AddPointInternal(point);
		}
	}
}

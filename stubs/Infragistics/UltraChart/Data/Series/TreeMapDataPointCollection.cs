// Stand-in for the vendor control library (not its code): the points of a tree map series or of a tree map point.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public class TreeMapDataPointCollection : DataPointCollection
	{
		public TreeMapDataPointCollection() : this(null)
		{
		}

		public TreeMapDataPointCollection(IChartComponent component) : base(component)
		{
		}

		public void Add(TreeMapDataPoint point)
		{
			this.AddPointInternal(point);
		}
	}
}

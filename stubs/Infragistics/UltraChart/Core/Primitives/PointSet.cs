// Stand-in for the vendor control library (not its code): a set of data point primitives.
namespace Infragistics.UltraChart.Core.Primitives
{
	public class PointSet : Primitive
	{
		public DataPoint[] points;

		public PointSet(DataPoint[] points)
		{
			this.points = points;
		}
	}
}

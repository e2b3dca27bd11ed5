// Stand-in for the vendor control library (not its code): a line through data points.
namespace Infragistics.UltraChart.Core.Primitives
{
	public class Polyline : Primitive
	{
		public DataPoint[] points;

		public Polyline(DataPoint[] points)
		{
			this.points = points;
		}
	}
}

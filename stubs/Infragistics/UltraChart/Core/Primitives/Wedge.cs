// Stand-in for the vendor control library (not its code): a pie wedge primitive.
using System.Drawing;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class Wedge : Primitive
	{
		public Point center;
		public int radius;
		public float startAngle;
		public float sweepAngle;

		public Wedge(Point center, int radius, float startAngle, float sweepAngle)
		{
			this.center = center;
			this.radius = radius;
			this.startAngle = startAngle;
			this.sweepAngle = sweepAngle;
		}
	}
}

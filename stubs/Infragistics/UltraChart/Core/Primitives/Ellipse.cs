// Stand-in for the vendor control library (not its code): a circle primitive.
using System.Drawing;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class Ellipse : Primitive
	{
		public Point center;
		public int radius;

		public Ellipse(Point center, int radius)
		{
			this.center = center;
			this.radius = radius;
		}
	}
}

// Stand-in for the vendor control library (not its code): a line primitive.
using System.Drawing;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class Line : Primitive
	{
		public Point p1;
		public Point p2;

		public Line(Point p1, Point p2)
		{
			this.p1 = p1;
			this.p2 = p2;
		}
	}
}

// Stand-in for the vendor control library (not its code): a point in points.
namespace Infragistics.Documents.Reports.Graphics
{
	public struct Point
	{
		public Point(float x, float y)
		{
			this.X = x;
			this.Y = y;
		}

		public float X;
		public float Y;
	}
}

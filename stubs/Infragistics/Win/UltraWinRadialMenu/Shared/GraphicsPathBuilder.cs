// Stand-in for the vendor control library (not its code): a path builder over a GDI+ GraphicsPath.
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal class GraphicsPathBuilder : PathBuilder
	{
		private readonly GraphicsPath path = new GraphicsPath();

		internal GraphicsPath Path
		{
			get { return this.path; }
		}

		public override void AddEllipse(RectangleF rect)
		{
			this.path.AddEllipse(rect);
		}

		public override void AddArc(RectangleF rect, float startAngle, float sweepAngle)
		{
			this.path.AddArc(rect, startAngle, sweepAngle);
		}

		public override void AddLine(PointF pt1, PointF pt2)
		{
			this.path.AddLine(pt1, pt2);
		}

		public override RectangleF GetBounds()
		{
			return this.path.GetBounds();
		}

		public override void Dispose()
		{
			this.path.Dispose();
		}
	}
}

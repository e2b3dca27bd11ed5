// Stand-in for the vendor control library (not its code): builds a shape of ellipses, arcs and lines.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal abstract class PathBuilder : IDisposable
	{
		public abstract void AddEllipse(RectangleF rect);
		public abstract void AddArc(RectangleF rect, float startAngle, float sweepAngle);
		public abstract void AddLine(PointF pt1, PointF pt2);
		public abstract RectangleF GetBounds();
		public abstract void Dispose();
	}
}

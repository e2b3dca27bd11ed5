// Stand-in for the vendor control library (not its code): geometry helpers for drawing scaled glyphs.
using System;
using System.Drawing;

namespace Infragistics.Win
{
	internal static class ScaledDrawingUtils
	{
		public static void OffsetPoints(Point[] points, ref Point offset)
		{
			for (int i = 0; i < points.Length; i++)
				points[i].Offset(offset);
		}

		public static double RadiansFromDegrees(double degrees)
		{
			return degrees * Math.PI / 180.0;
		}

		/// <summary>The point of the ellipse inside the rectangle at the angle (y grows downwards).</summary>
		public static PointF GetPointOnEllipse(RectangleF rect, double radians)
		{
			float centerX = rect.X + rect.Width / 2f;
			float centerY = rect.Y + rect.Height / 2f;
			return new PointF(centerX + (float)(rect.Width / 2.0 * Math.Cos(radians)), centerY - (float)(rect.Height / 2.0 * Math.Sin(radians)));
		}

		/// <summary>The x of the line through the two points at the given y.</summary>
		public static float CalculateLineXFromY(PointF p1, PointF p2, float y)
		{
			if (p1.Y == p2.Y)
				return p1.X;
			return p1.X + (y - p1.Y) * (p2.X - p1.X) / (p2.Y - p1.Y);
		}

		/// <summary>The point the fraction of the way from p1 to p2.</summary>
		public static PointF CalculatePointOnLine(Point p1, Point p2, float fraction)
		{
			return new PointF(p1.X + (p2.X - p1.X) * fraction, p1.Y + (p2.Y - p1.Y) * fraction);
		}

		/// <summary>Turns the point a quarter turn clockwise about the centre of the bounds.</summary>
		public static void RotatePoint90DegreesRight(Rectangle bounds, ref Point point)
		{
			float centerX = bounds.X + (bounds.Width - 1) / 2f;
			float centerY = bounds.Y + (bounds.Height - 1) / 2f;
			float dx = point.X - centerX;
			float dy = point.Y - centerY;
			point = Point.Round(new PointF(centerX - dy, centerY + dx));
		}

		public static void RotateRect90DegreesRight(Rectangle bounds, ref Rectangle rect)
		{
			Point p1 = rect.Location;
			Point p2 = new Point(rect.Right, rect.Bottom);
			RotatePoint90DegreesRight(bounds, ref p1);
			RotatePoint90DegreesRight(bounds, ref p2);
			rect = Rectangle.FromLTRB(Math.Min(p1.X, p2.X), Math.Min(p1.Y, p2.Y), Math.Max(p1.X, p2.X), Math.Max(p1.Y, p2.Y));
		}

		/// <summary>The size in points at which a line of the glyph font (Arial, as the callers draw with) is the pixel height at 96 dots an inch.</summary>
		public static float GetFontSizeInPointsToFitHeightInPixels(int pixels)
		{
			using (Font font = new Font("Arial", 72f))
				return Math.Max(1, pixels) * 72f / font.GetHeight(96f);
		}
	}
}

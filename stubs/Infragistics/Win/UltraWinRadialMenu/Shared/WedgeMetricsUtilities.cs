// Stand-in for the vendor control library (not its code): angle and ellipse arithmetic of the radial menu.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal static class WedgeMetricsUtilities
	{
		internal static double RadiansFromDegrees(double degrees)
		{
			return degrees * Math.PI / 180;
		}

		internal static double DegreesFromRadians(double radians)
		{
			return radians * 180 / Math.PI;
		}

		/// <summary>The angle brought into 0 to 2π.</summary>
		internal static double NormalizeRadians(double radians)
		{
			double full = 2 * Math.PI;
			radians %= full;
			return radians < 0 ? radians + full : radians;
		}

		/// <summary>The point of the ellipse inscribed in the rect at the angle (screen coordinates, y down).</summary>
		internal static PointF GetPointOnEllipse(RectangleF rect, double angleInRadians)
		{
			float rx = rect.Width / 2, ry = rect.Height / 2;
			return new PointF(
				(float)(rect.Left + rx + rx * Math.Cos(angleInRadians)),
				(float)(rect.Top + ry + ry * Math.Sin(angleInRadians)));
		}

		/// <summary>The rect with the two points as opposite corners.</summary>
		internal static RectangleF GetRectFromPoints(PointF pt1, PointF pt2)
		{
			return RectangleF.FromLTRB(Math.Min(pt1.X, pt2.X), Math.Min(pt1.Y, pt2.Y), Math.Max(pt1.X, pt2.X), Math.Max(pt1.Y, pt2.Y));
		}
	}
}

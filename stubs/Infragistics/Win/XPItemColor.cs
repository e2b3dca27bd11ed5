// Stand-in for the vendor control library (not its code): colour helpers; ColorFromHLS is the standard hue, lightness, saturation conversion.
using System;
using System.Drawing;

namespace Infragistics.Win
{
	public static class XPItemColor
	{
		/// <summary>The colour of the hue (degrees, 0 to 360), lightness and saturation (0 to 1; values outside are clamped).</summary>
		public static Color ColorFromHLS(int hue, float lightness, float saturation)
		{
			double l = Math.Max(0, Math.Min(1, lightness));
			double s = Math.Max(0, Math.Min(1, saturation));
			double h = (((hue % 360) + 360) % 360) / 360.0;
			if (s == 0)
				return Color.FromArgb(ToByte(l), ToByte(l), ToByte(l));
			double q = l < 0.5 ? l * (1 + s) : l + s - l * s;
			double p = 2 * l - q;
			return Color.FromArgb(ToByte(HueToRgb(p, q, h + 1.0 / 3)), ToByte(HueToRgb(p, q, h)), ToByte(HueToRgb(p, q, h - 1.0 / 3)));
		}

		private static double HueToRgb(double p, double q, double t)
		{
			if (t < 0) t += 1;
			if (t > 1) t -= 1;
			if (t < 1.0 / 6) return p + (q - p) * 6 * t;
			if (t < 0.5) return q;
			if (t < 2.0 / 3) return p + (q - p) * (2.0 / 3 - t) * 6;
			return p;
		}

		private static int ToByte(double value)
		{
			return (int)Math.Round(value * 255);
		}
	}
}

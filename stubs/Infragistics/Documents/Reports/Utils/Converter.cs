// Stand-in for the vendor control library (not its code): unit conversions (points, pixels at 96 dots per inch, twips).
namespace Infragistics.Documents.Reports.Utils
{
	public static class Converter
	{
		public static float PointsToPixels(float points)
		{
			return points * 96f / 72f;
		}

		public static float PixelsToPoints(float pixels)
		{
			return pixels * 72f / 96f;
		}

		public static float TwipsToPoints(float twips)
		{
			return twips / 20f;
		}

		public static float PointsToTwips(float points)
		{
			return points * 20f;
		}
	}
}

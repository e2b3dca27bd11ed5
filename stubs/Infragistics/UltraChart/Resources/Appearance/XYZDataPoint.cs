// Stand-in for the vendor control library (not its code): a point with X, Y and Z values.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYZDataPoint : DataPointBase
	{
		public double ValueX { get; set; }
		public double ValueY { get; set; }
		public double ValueZ { get; set; }
	}
}

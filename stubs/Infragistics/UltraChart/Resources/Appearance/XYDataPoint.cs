// Stand-in for the vendor control library (not its code): a point with X and Y values.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class XYDataPoint : DataPointBase
	{
		public double ValueX { get; set; }
		public double ValueY { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): the five statistics of a box chart item.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class BoxSet : DataPointBase
	{
		public double Max { get; set; }
		public double Min { get; set; }
		public double Q1 { get; set; }
		public double Q2 { get; set; }
		public double Q3 { get; set; }
	}
}

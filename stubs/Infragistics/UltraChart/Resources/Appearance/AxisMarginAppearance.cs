// Stand-in for the vendor control library (not its code): the space left at one end of a chart axis.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisMarginAppearance
	{
		public double Value { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): how the tickmarks of an axis are spaced.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum AxisTickStyle
	{
		Percentage,
		Smart
	}
}

// Stand-in for the vendor control library (not its code): where a chart shows its legend.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum LegendLocation
	{
		Left
	}
}

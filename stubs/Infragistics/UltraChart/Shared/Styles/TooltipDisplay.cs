// Stand-in for the vendor control library (not its code): when a chart shows its tooltips.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum TooltipDisplay
	{
		Never,
		MouseClick,
		MouseMove
	}
}

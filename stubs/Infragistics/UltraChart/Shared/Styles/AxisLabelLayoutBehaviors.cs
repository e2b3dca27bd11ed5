// Stand-in for the vendor control library (not its code): how an axis lays out labels that do not fit.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum AxisLabelLayoutBehaviors
	{
		None,
		Auto,
		UseCollection
	}
}

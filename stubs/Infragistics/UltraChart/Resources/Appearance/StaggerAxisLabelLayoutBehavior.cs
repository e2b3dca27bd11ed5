// Stand-in for the vendor control library (not its code): a label layout rule that staggers the labels.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class StaggerAxisLabelLayoutBehavior : AxisLabelLayoutBehavior
	{

	}
}

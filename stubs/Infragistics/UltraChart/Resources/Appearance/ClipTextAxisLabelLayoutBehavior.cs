// Stand-in for the vendor control library (not its code): a label layout rule that clips the label text.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ClipTextAxisLabelLayoutBehavior : AxisLabelLayoutBehavior
	{

	}
}

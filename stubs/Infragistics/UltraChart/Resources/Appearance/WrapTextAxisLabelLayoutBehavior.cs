// Stand-in for the vendor control library (not its code): a label layout rule that wraps the label text.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class WrapTextAxisLabelLayoutBehavior : AxisLabelLayoutBehavior
	{

	}
}

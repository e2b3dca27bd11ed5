// Stand-in for the vendor control library (not its code): a label layout rule that scales the label font.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class FontScalingAxisLabelLayoutBehavior : AxisLabelLayoutBehavior
	{
		public float MaximumSize { get; set; }
		public float MinimumSize { get; set; }
	}
}

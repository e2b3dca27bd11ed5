// Stand-in for the vendor control library (not its code): a label layout rule that rotates the labels.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class RotateAxisLabelLayoutBehavior : AxisLabelLayoutBehavior
	{
		public float RotationAngle { get; set; }
	}
}

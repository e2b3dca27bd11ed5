// Stand-in for the vendor control library (not its code): a gradient fill from a start to an end color.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class SimpleGradientBrushElement : BrushElement
	{
		public Color StartColor { get; set; }
		public Color EndColor { get; set; }
		public Gradient GradientStyle { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): a text box annotation placed by bounds, keeping what is set.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class BoxAnnotation : GaugeAnnotation
	{
		public Rectangle Bounds { get; set; }
		public Measure BoundsMeasure { get; set; }
		public AnnotationLabel Label { get; } = new AnnotationLabel();
		public BrushElement BrushElement { get; set; }
	}
}

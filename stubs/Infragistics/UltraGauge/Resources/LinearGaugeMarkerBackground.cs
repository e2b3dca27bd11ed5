// Stand-in for the vendor control library (not its code): the background of a linear bar marker.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeMarkerBackground
	{
		public BrushElement BrushElement { get; set; }
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
	}
}

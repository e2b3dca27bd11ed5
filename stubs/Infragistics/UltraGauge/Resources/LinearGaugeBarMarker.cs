// Stand-in for the vendor control library (not its code): a bar marker of a linear scale.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeBarMarker : LinearGaugeMarker
	{
		public double BulbSpan { get; set; }
		public BrushElement BrushElement { get; set; }
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public LinearGaugeMarkerBackground Background { get; } = new LinearGaugeMarkerBackground();
		public double SegmentSpan { get; set; }
		public double StartExtent { get; set; }
	}
}

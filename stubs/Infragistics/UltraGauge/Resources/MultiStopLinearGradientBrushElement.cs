// Stand-in for the vendor control library (not its code): a linear gradient fill through several color stops.
namespace Infragistics.UltraGauge.Resources
{
	public class MultiStopLinearGradientBrushElement : BrushElement
	{
		public float Angle { get; set; }
		public ColorStopCollection ColorStops { get; } = new ColorStopCollection();
	}
}

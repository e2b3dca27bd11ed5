// Stand-in for the vendor control library (not its code): the base of the markers that show a value on a linear scale.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class LinearGaugeMarker : GaugeComponent
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();

		/// <summary>The value the marker shows.</summary>
		public object Value { get; set; }
	}
}

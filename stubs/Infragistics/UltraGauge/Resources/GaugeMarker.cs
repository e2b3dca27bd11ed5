// Stand-in for the vendor control library (not its code): the base of the markers of a gauge scale (needles, bars), keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeMarker : GaugeComponent
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		/// <summary>The value the marker shows.</summary>
		public object Value { get; set; }
		/// <summary>The step the value is rounded to when it is dragged.</summary>
		public object Precision { get; set; }
		/// <summary>Whether the user may drag the marker to a new value.</summary>
		public bool AllowDrag { get; set; }
		/// <summary>How the marker moves towards a new value (kept as set; the stand-in moves it at once).</summary>
		public MarkerResponse Response { get; } = new MarkerResponse();
	}
}

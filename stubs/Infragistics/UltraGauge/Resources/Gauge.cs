// Stand-in for the vendor control library (not its code): a gauge of a gauge control, drawn with its brush elements.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class Gauge : GaugeComponent
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public double CornerExtent { get; set; }
		public Margin Margin { get; set; }
		/// <summary>Where the gauge is drawn in the control; an empty rectangle fills the control.</summary>
		public System.Drawing.Rectangle Bounds { get; set; }
	}
}

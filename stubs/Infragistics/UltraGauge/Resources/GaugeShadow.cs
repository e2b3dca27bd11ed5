// Stand-in for the vendor control library (not its code): the shadow drawn under a gauge part.
namespace Infragistics.UltraGauge.Resources
{
	public class GaugeShadow
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public int Depth { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): the base of how a gauge's labels look (brushes, font).
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public abstract class LabelAppearance
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public BrushElement BrushElement { get; set; }
		public Font Font { get; set; }
	}
}

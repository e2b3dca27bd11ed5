// Stand-in for the vendor control library (not its code): a fill of one color.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class SolidFillBrushElement : BrushElement
	{
		public SolidFillBrushElement()
		{
		}

		public SolidFillBrushElement(Color color)
		{
			this.Color = color;
		}

		public Color Color { get; set; }
	}
}

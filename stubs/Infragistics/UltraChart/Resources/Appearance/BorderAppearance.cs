// Stand-in for the vendor control library (not its code): the border of a chart element.
using System.Drawing;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class BorderAppearance
	{
		public Color Color { get; set; }
		public int CornerRadius { get; set; }
		public bool Raised { get; set; }
		public int Thickness { get; set; }
	}
}

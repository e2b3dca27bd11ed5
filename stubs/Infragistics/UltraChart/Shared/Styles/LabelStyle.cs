// Stand-in for the vendor control library (not its code): the font, color and alignment of chart text.
using System.Drawing;

namespace Infragistics.UltraChart.Shared.Styles
{
	public class LabelStyle
	{
		public Font Font { get; set; }
		public Color FontColor { get; set; }
		public StringAlignment HorizontalAlign { get; set; }
		public StringAlignment VerticalAlign { get; set; }
	}
}

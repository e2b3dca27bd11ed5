// Stand-in for the vendor control library (not its code): the tooltips of a chart.
using System.Drawing;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TooltipsAppearance
	{
		public Font Font { get; set; }
		public bool HighlightDataPoint { get; set; }
		public Color HighlightFillColor { get; set; }
		public Color HighlightOutlineColor { get; set; }
		public bool UseControl { get; set; }
		public Infragistics.UltraChart.Shared.Styles.TooltipDisplay Display { get; set; }
	}
}

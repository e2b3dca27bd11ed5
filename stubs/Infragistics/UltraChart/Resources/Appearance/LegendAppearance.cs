// Stand-in for the vendor control library (not its code): the legend of a chart.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LegendAppearance
	{
		public Font Font { get; set; }
		public LegendLocation Location { get; set; }
		public bool Visible { get; set; }
	}
}

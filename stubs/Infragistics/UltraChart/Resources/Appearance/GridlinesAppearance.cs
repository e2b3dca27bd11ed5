// Stand-in for the vendor control library (not its code): the grid lines of a chart axis.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class GridlinesAppearance
	{
		public byte AlphaLevel { get; set; }
		public Color Color { get; set; }
		public LineDrawStyle DrawStyle { get; set; }
		public bool Visible { get; set; }
	}
}

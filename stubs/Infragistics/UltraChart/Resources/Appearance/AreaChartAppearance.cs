// Stand-in for the vendor control library (not its code): the settings of an area chart.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AreaChartAppearance
	{
		public LineDrawStyle LineDrawStyle { get; set; }
		public LineCapStyle LineEndCapStyle { get; set; }
		public LineCapStyle LineStartCapStyle { get; set; }
	}
}

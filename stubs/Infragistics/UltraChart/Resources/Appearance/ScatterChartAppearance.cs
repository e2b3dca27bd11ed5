// Stand-in for the vendor control library (not its code): the settings of a scatter chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ScatterChartAppearance
	{
		public int ColumnX { get; set; }
		public int ColumnY { get; set; } = 1;
	}
}

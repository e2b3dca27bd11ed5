// Stand-in for the vendor control library (not its code): the settings of a radar chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class RadarChartAppearance
	{
		public int LineThickness { get; set; }
		public float SplineTension { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): the settings of a tree map chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TreeMapChartAppearance
	{
		public int BorderWidth { get; set; } = 1;
		public int Margin { get; set; }
		public string[] IndexOrder { get; set; }
		public Infragistics.UltraChart.Shared.Styles.LabelStyle LabelStyle { get; } = new Infragistics.UltraChart.Shared.Styles.LabelStyle();
	}
}

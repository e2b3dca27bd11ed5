// Stand-in for the vendor control library (not its code): the settings of a line chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LineChartAppearance
	{
		private LineAppearanceCollection lineAppearances = new LineAppearanceCollection();

		public LineAppearanceCollection LineAppearances
		{
			get { return this.lineAppearances; }
			set { this.lineAppearances = value; }
		}
	}
}

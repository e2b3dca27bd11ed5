// Stand-in for the vendor control library (not its code): the settings of a column chart; keeps what is set.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ColumnChartAppearance
	{
		/// <summary>The space between columns, in column widths.</summary>
		public int ColumnSpacing { get; set; }
	}
}

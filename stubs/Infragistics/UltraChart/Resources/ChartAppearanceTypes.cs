// Stand-in for the vendor control library (not its code): names the appearance objects a chart component hands out.
namespace Infragistics.UltraChart.Resources
{
	public enum ChartAppearanceTypes
	{
		Data
	}
}

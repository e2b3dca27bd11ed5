// Stand-in for the vendor control library (not its code): how a chart picks its colors.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum ColorModels
	{
		CustomLinear,
		CustomSkin,
		PyramidLinear,
		PaletteLinear3Start,
	}
}

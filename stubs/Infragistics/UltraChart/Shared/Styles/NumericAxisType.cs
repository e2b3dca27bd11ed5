// Stand-in for the vendor control library (not its code): the scale of a numeric axis.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum NumericAxisType
	{
		Linear,
		Logarithmic
	}
}

// Stand-in for the vendor control library (not its code): whether an axis finds its range itself.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum AxisRangeType
	{
		Automatic,
		Custom
	}
}

// Stand-in for the vendor control library (not its code): the kind of data an axis shows.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum AxisDataType
	{
		Numeric,
		String,
		Time
	}
}

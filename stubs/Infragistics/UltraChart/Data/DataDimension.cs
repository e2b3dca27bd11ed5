// Stand-in for the vendor control library (not its code): one dimension (X, Y or Z) of chart data.
namespace Infragistics.UltraChart.Data
{
	public enum DataDimension
	{
		XValues,
		YValues,
		ZValues
	}
}

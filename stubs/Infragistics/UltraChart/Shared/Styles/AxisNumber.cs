// Stand-in for the vendor control library (not its code): identifies one of the chart's axes.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum AxisNumber
	{
		X_Axis,
		Y_Axis,
		X2_Axis
	}
}

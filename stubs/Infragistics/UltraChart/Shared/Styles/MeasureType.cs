// Stand-in for the vendor control library (not its code): how bounds are measured.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum MeasureType
	{
		Percentage
	}
}

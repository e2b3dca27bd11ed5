// Stand-in for the vendor control library (not its code): an axis that maps data values onto the plot.
namespace Infragistics.UltraChart.Core
{
	public interface IAdvanceAxis
	{
		double MapMinimum { get; }
		double MapMaximum { get; }
		double Map(object value);
		bool ItemVisible(object value);
	}
}

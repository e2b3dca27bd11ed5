// Stand-in for the vendor control library (not its code): an axis that maps data values onto the plot.
namespace Infragistics.UltraChart.Core
{
	public interface IAdvanceAxis
	{
		double MapMinimum { get; }
		double MapMaximum { get; }
		object Minimum { get; set; }
		object Maximum { get; set; }
		double RangeMin { get; }
		double RangeMax { get; }
		double Map(object value);
		object MapInverse(double value);
		bool ItemVisible(object value);
	}
}

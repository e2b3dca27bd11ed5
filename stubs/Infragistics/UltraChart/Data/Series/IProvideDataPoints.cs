// Stand-in for the vendor control library (not its code): an indexed list of data points.
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public interface IProvideDataPoints
	{
		int Count { get; }
		IDataPoint this[int index] { get; }
	}
}

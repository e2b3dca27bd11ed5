// Stand-in for the vendor control library (not its code): item and series labels grouped by series.
namespace Infragistics.UltraChart.Data
{
	public interface IProvideGroupedLabels
	{
		int ItemCountTotal { get; }
		int SeriesCountTotal { get; }
		int GetItemCountSeries(int index);
		string GetItemLabel(int series, int item);
		string GetSeriesLabel(int index);
	}
}

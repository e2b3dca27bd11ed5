// Stand-in for the vendor control library (not its code): one value of a series.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public interface IDataPoint
	{
		string Label { get; set; }
		PaintElement PE { get; set; }
		bool Empty { get; }
	}
}

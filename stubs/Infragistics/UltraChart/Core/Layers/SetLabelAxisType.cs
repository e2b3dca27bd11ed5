// Stand-in for the vendor control library (not its code): how a composite axis places its labels.
namespace Infragistics.UltraChart.Core.Layers
{
	public enum SetLabelAxisType
	{
		GroupBySeries,
		ContinuousData
	}
}

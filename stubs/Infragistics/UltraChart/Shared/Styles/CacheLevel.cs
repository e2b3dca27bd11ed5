// Stand-in for the vendor control library (not its code): which cached chart elements an invalidation drops.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum CacheLevel
	{
		LayerLevelCache,
		ViewOnly
	}
}

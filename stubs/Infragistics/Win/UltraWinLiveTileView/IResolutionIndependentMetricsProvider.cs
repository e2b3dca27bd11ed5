// Stand-in for the vendor control library (not its code): supplies the resolution independent metrics.
namespace Infragistics.Win.UltraWinLiveTileView
{
	internal interface IResolutionIndependentMetricsProvider
	{
		ResolutionIndependentMetrics ResolutionIndependentMetrics { get; }
	}
}

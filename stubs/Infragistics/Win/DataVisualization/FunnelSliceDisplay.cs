// Stand-in for the vendor control library (not its code): how the funnel chart sizes its slices (all alike, or by their values).
namespace Infragistics.Win.DataVisualization
{
    public enum FunnelSliceDisplay
    {
        Uniform,
        Weighted
    }
}

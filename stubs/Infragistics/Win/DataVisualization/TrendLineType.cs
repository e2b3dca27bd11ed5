// Stand-in for the vendor control library (not its code): the kind of trend line drawn over a series (the sample combos list these).
namespace Infragistics.Win.DataVisualization
{
    public enum TrendLineType
    {
        None,
        LinearFit,
        QuadraticFit,
        CubicFit,
        QuarticFit,
        QuinticFit,
        LogarithmicFit,
        ExponentialFit,
        PowerLawFit,
        SimpleAverage,
        ExponentialAverage,
        ModifiedAverage,
        CumulativeAverage,
        WeightedAverage,
    }
}

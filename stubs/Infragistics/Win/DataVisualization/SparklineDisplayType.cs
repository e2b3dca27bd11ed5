// Stand-in for the vendor control library (not its code): how a sparkline draws its values (the sample combos list these).
namespace Infragistics.Win.DataVisualization
{
    public enum SparklineDisplayType
    {
        Line,
        Area,
        Column,
        WinLoss,
    }
}

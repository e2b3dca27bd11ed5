// Stand-in for the vendor control library (not its code): how a financial indicator is drawn.
namespace Infragistics.Win.DataVisualization
{
    public enum IndicatorDisplayType
    {
        Line,
        Area
    }
}

// Stand-in for the vendor control library (not its code): the kind of series a category chart draws.
namespace Infragistics.Win.DataVisualization
{
    public enum CategoryChartType
    {
        Line,
        Area,
        Column,
        Point,
        StepLine,
        StepArea,
        Spline,
        SplineArea,
        Waterfall,
        Auto
    }
}

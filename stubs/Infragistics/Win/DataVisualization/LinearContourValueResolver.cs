// Stand-in for the vendor control library (not its code): contour values spaced evenly over the data's range.
namespace Infragistics.Win.DataVisualization
{
    public class LinearContourValueResolver : ContourValueResolver
    {
        public int ValueCount { get; set; } = 10;
    }
}

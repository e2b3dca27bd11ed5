// Stand-in for the vendor control library (not its code): a series drawing each data item's shape (lists of X/Y points) as a filled polygon.
namespace Infragistics.Win.DataVisualization
{
    public class ScatterPolygonSeries : Series
    {
        public string ShapeMemberPath { get; set; }
        public NumericXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public DataTemplate MarkerTemplate { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a series drawn as a marker at each value.
namespace Infragistics.Win.DataVisualization
{
    public class PointSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
    }
}

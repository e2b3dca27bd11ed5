// Stand-in for the vendor control library (not its code): a series drawn as columns from each value to the next.
namespace Infragistics.Win.DataVisualization
{
    public class WaterfallSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
    }
}

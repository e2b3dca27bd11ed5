// Stand-in for the vendor control library (not its code): a series drawn as a filled band between a low and a high value.
namespace Infragistics.Win.DataVisualization
{
    public class RangeAreaSeries : Series
    {
        public string LowMemberPath { get; set; }
        public string HighMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a series drawn as a column for each category.
namespace Infragistics.Win.DataVisualization
{
    public class ColumnSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
    }
}

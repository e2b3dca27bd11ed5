// Stand-in for the vendor control library (not its code): a series drawn as steps at its values.
namespace Infragistics.Win.DataVisualization
{
    public class StepLineSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
    }
}

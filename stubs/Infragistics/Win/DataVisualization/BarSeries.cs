// Stand-in for the vendor control library (not its code): a series drawn as a horizontal bar for each category.
namespace Infragistics.Win.DataVisualization
{
    public class BarSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public NumericXAxis XAxis { get; set; }
        public CategoryYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
        public CategoryTransitionInMode TransitionInMode { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a series drawn as a straight line through its values.
namespace Infragistics.Win.DataVisualization
{
    public class LineSeries : Series
    {
        public string ValueMemberPath { get; set; }
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
        public CategoryTransitionInMode TransitionInMode { get; set; }
        public UnknownValuePlotting UnknownValuePlotting { get; set; }
        public TrendLineType TrendLineType { get; set; }

        public override bool IsCategory
        {
            get { return true; }
        }
    }
}

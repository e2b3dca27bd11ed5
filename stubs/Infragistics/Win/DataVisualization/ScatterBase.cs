// Stand-in for the vendor control library (not its code): the base of the series that plot X/Y value pairs.
namespace Infragistics.Win.DataVisualization
{
    public abstract class ScatterBase : Series
    {
        public string XMemberPath { get; set; }
        public string YMemberPath { get; set; }
        public NumericXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public MarkerType MarkerType { get; set; }
        public TrendLineType TrendLineType { get; set; }
        public int TrendLinePeriod { get; set; }
        public double TrendLineThickness { get; set; }
        public Brush TrendLineBrush { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): the base of the chart's numeric axes: their range and interval.
namespace Infragistics.Win.DataVisualization
{
    public abstract class NumericAxisBase : Axis
    {
        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
        public double Interval { get; set; }
        public bool IsLogarithmic { get; set; }
    }
}

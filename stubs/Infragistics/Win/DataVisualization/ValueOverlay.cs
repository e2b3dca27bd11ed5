// Stand-in for the vendor control library (not its code): a chart series drawing a line at one value of an axis.
namespace Infragistics.Win.DataVisualization
{
    public class ValueOverlay : Series
    {
        public double Value { get; set; }
        public Axis Axis { get; set; }
        public bool IsAxisAnnotationEnabled { get; set; }
    }
}

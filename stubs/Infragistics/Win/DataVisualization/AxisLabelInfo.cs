// Stand-in for the vendor control library (not its code): what a chart axis label stands for.
namespace Infragistics.Win.DataVisualization
{
    public class AxisLabelInfo
    {
        /// <summary>The data item behind a category label.</summary>
        public object Item { get; set; }

        /// <summary>The value of a numeric label.</summary>
        public double Value { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): the base of the stacked series that lay categories along X and values along Y.
namespace Infragistics.Win.DataVisualization
{
    public abstract class HorizontalStackedSeriesBase : StackedSeriesBase
    {
        public CategoryXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
    }
}

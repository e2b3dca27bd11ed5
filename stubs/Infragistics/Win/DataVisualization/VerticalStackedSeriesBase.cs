// Stand-in for the vendor control library (not its code): the base of the stacked series that lay values along X and categories along Y (bars).
namespace Infragistics.Win.DataVisualization
{
    public abstract class VerticalStackedSeriesBase : StackedSeriesBase
    {
        public NumericXAxis XAxis { get; set; }
        public CategoryYAxis YAxis { get; set; }
    }
}

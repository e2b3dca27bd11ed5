// Stand-in for the vendor control library (not its code): the base of the stacked series, holding their layers.
namespace Infragistics.Win.DataVisualization
{
    public abstract class StackedSeriesBase : Series
    {
        public StackedSeriesCollection Series { get; } = new StackedSeriesCollection();
    }
}

// Stand-in for the vendor control library (not its code): the base of the chart series.
namespace Infragistics.Win.DataVisualization
{
    public abstract class Series
    {
        public object DataSource { get; set; }
        public Brush Brush { get; set; }
        public double Thickness { get; set; }
        public bool IsHighlightingEnabled { get; set; }
    }
}

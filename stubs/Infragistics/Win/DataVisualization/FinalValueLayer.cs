// Stand-in for the vendor control library (not its code): a chart layer marking the last value of each series on its axis.
namespace Infragistics.Win.DataVisualization
{
    public class FinalValueLayer : Series
    {
        public FinalValueSelectionMode FinalValueSelectionMode { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): the data item a chart element stands for.
namespace Infragistics.Win.DataVisualization
{
    public class DataContext
    {
        public object Item { get; set; }
    }
}

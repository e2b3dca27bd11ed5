// Stand-in for the vendor control library (not its code): the data item a chart element stands for, with the series showing it.
namespace Infragistics.Win.DataVisualization
{
    public class ChartDataContext : DataContext
    {
        public Series Series { get; set; }
    }
}

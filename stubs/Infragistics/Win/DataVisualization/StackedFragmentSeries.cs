// Stand-in for the vendor control library (not its code): one layer of a stacked series, read from the member named by ValueMemberPath.
namespace Infragistics.Win.DataVisualization
{
    public class StackedFragmentSeries
    {
        public string ValueMemberPath { get; set; }
        public string Title { get; set; }
    }
}

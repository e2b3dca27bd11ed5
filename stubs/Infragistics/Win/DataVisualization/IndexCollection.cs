// Stand-in for the vendor control library (not its code): a list of item indexes (e.g. the exploded slices of a pie chart).
namespace Infragistics.Win.DataVisualization
{
    public class IndexCollection : System.Collections.ObjectModel.Collection<int>
    {
    }
}

// Stand-in for the vendor control library (not its code): a map series drawing its items' shapes as lines.
namespace Infragistics.Win.DataVisualization
{
    public class GeographicPolylineSeries : Series
    {
        public string ShapeMemberPath { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a point of a triangulation with its value.
namespace Infragistics.Win.DataVisualization
{
    public class TriangulationSourcePointRecord
    {
        public System.Drawing.PointF Point { get; set; }
        public double Value { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a triangle of a triangulation: the indexes of its three points.
namespace Infragistics.Win.DataVisualization
{
    public class TriangulationSourceTriangle
    {
        public int V1 { get; set; }
        public int V2 { get; set; }
        public int V3 { get; set; }
    }
}

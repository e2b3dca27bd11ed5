// Stand-in for the vendor control library (not its code): a map series of coloured areas over a triangulation of its items (points with latitude and longitude).
namespace Infragistics.Win.DataVisualization
{
    public class GeographicScatterAreaSeries : Series
    {
        public string LatitudeMemberPath { get; set; }
        public string LongitudeMemberPath { get; set; }
        public string TriangleVertexMemberPath1 { get; set; }
        public string TriangleVertexMemberPath2 { get; set; }
        public string TriangleVertexMemberPath3 { get; set; }
        public object TrianglesSource { get; set; }
        public ColorScale ColorScale { get; set; }
    }
}

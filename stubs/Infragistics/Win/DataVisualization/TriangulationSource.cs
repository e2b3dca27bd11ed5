// Stand-in for the vendor control library (not its code): the points and triangles of a triangulation.
using System.Collections.Generic;

namespace Infragistics.Win.DataVisualization
{
    public class TriangulationSource
    {
        public List<TriangulationSourcePointRecord> Points { get; } = new List<TriangulationSourcePointRecord>();
        public List<TriangulationSourceTriangle> Triangles { get; } = new List<TriangulationSourceTriangle>();
    }
}

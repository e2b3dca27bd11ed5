// Stand-in for the vendor control library (not its code): one shape of a shapefile with its points and its database fields.
using System.Collections.Generic;

namespace Infragistics.Win.DataVisualization
{
    public class ShapefileRecord
    {
        public Dictionary<string, object> Fields { get; } = new Dictionary<string, object>();
        public List<List<System.Drawing.PointF>> Points { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): a map series drawing the shapes of its data items.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class GeographicShapeSeries : Series
    {
        public string ShapeMemberPath { get; set; }
    }
}

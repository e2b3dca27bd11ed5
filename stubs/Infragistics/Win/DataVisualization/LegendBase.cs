// Stand-in for the vendor control library (not its code): the base of the chart legend controls.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class LegendBase : Control
    {
    }
}

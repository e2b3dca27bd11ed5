// Stand-in for the vendor control library (not its code): a map series drawing the shapes of its data items.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class GeographicShapeSeries : Series
    {
        public string ShapeMemberPath { get; set; }

        /// <summary>Asked for the control to show as the tooltip of the item under the pointer.</summary>
        public event ChartTooltipContentEventHandler TooltipContentUpdating;

        /// <summary>The tooltip control for the item (what the handler gives, or null), as the map asks when the pointer rests on a shape.</summary>
        public Control GetTooltipContent(object item)
        {
            ChartTooltipContentEventHandler handler = this.TooltipContentUpdating;
            return handler == null ? null : handler(this, new ChartTooltipContentEventArgs(new DataContext { Item = item }));
        }
    }
}

// Stand-in for the vendor control library (not its code): the arguments of a series' tooltip content request: the data item under the pointer.
using System;

namespace Infragistics.Win.DataVisualization
{
    public class ChartTooltipContentEventArgs : EventArgs
    {
        public ChartTooltipContentEventArgs(DataContext dataContext)
        {
            this.DataContext = dataContext as ChartDataContext ?? new ChartDataContext { Item = dataContext == null ? null : dataContext.Item };
        }

        public ChartDataContext DataContext { get; private set; }
    }
}

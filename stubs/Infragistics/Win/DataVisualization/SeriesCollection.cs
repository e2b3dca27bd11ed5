// Stand-in for the vendor control library (not its code): a chart's series; a series already in it is not added a second time.
using System.Collections.ObjectModel;

namespace Infragistics.Win.DataVisualization
{
    public class SeriesCollection : Collection<Series>
    {
        protected override void InsertItem(int index, Series item)
        {
            if (this.Contains(item))
                return;
            base.InsertItem(index, item);
        }
    }
}

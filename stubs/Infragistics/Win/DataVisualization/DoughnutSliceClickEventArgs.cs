// Stand-in for the vendor control library (not its code): the data of a doughnut chart's slice click.
using System;

namespace Infragistics.Win.DataVisualization
{
    public class DoughnutSliceClickEventArgs : EventArgs
    {
        public DoughnutSliceClickEventArgs(RingSeries series, int index, object dataContext, bool isExploded)
        {
            this.Series = series;
            this.Index = index;
            this.DataContext = dataContext;
            this.IsExploded = isExploded;
        }

        public RingSeries Series { get; private set; }
        public int Index { get; private set; }
        /// <summary>The data item behind the slice.</summary>
        public object DataContext { get; private set; }
        public bool IsExploded { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): the data of a pie chart's slice click.
using System;

namespace Infragistics.Win.DataVisualization
{
    public class SliceClickEventArgs : EventArgs
    {
        public SliceClickEventArgs(int index, bool isExploded)
        {
            this.Index = index;
            this.IsExploded = isExploded;
        }

        public int Index { get; private set; }
        public bool IsExploded { get; set; }
    }
}

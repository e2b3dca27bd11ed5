// Stand-in for the vendor control library (not its code): the public wrapper of the sparkline's tooltip context.
using System;
namespace Infragistics.Win.DataVisualization
{
    public class SparklineToolTipContext : EventArgs
    {
        internal SparklineToolTipContext(Infragistics.Controls.Charts.SparklineToolTipContext inner)
        {
            this.Inner = inner;
        }

        internal Infragistics.Controls.Charts.SparklineToolTipContext Inner { get; private set; }
    }
}

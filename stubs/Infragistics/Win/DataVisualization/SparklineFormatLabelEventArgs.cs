// Stand-in for the vendor control library (not its code): the public wrapper of the sparkline's format-label event data.
using System;
namespace Infragistics.Win.DataVisualization
{
    public class SparklineFormatLabelEventArgs : EventArgs
    {
        internal SparklineFormatLabelEventArgs(Infragistics.Controls.Charts.SparklineFormatLabelEventArgs inner)
        {
            this.Inner = inner;
        }

        internal Infragistics.Controls.Charts.SparklineFormatLabelEventArgs Inner { get; private set; }
    }
}

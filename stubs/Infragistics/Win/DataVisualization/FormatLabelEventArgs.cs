// Stand-in for the vendor control library (not its code): the arguments of a pie chart's FormatLabel event: the slice's item, its share and the label to show.
using System;

namespace Infragistics.Win.DataVisualization
{
    public class FormatLabelEventArgs : EventArgs
    {
        public object Item { get; set; }
        public double PercentValue { get; set; }
        public string Label { get; set; }
    }
}

// Stand-in for the vendor control library (not its code): the data of a linear graph's format-label event (the value and the text shown for it).
using System;

namespace Infragistics.Win.DataVisualization
{
    public class FormatLinearGraphLabelEventArgs : EventArgs
    {
        public FormatLinearGraphLabelEventArgs(double value, string label)
        {
            this.Value = value;
            this.Label = label;
        }

        public double Value { get; private set; }
        public string Label { get; set; }
    }
}

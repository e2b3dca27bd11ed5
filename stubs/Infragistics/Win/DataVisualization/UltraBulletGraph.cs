// Stand-in for the vendor control library (not its code): the bullet graph control, keeping its value, target, scale and bands.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraBulletGraph : Control, ISupportInitialize
    {
        public double Value { get; set; }
        public double TargetValue { get; set; }
        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
        public double Interval { get; set; }
        public double LabelInterval { get; set; }
        public double LabelExtent { get; set; }
        public double LabelsPostInitial { get; set; }
        public double LabelsPreTerminal { get; set; }
        public double TicksPostInitial { get; set; }
        public double TicksPreTerminal { get; set; }
        public double FontSize { get; set; }
        public Brush FontBrush { get; set; }

        public Collection<LinearGraphRange> Ranges { get; } = new Collection<LinearGraphRange>();

        /// <summary>Raised for each scale label, so the handler can change the text shown for the value.</summary>
        public event EventHandler<FormatLinearGraphLabelEventArgs> FormatLabel;

        protected virtual void OnFormatLabel(FormatLinearGraphLabelEventArgs e)
        {
            EventHandler<FormatLinearGraphLabelEventArgs> handler = this.FormatLabel;
            if (handler != null)
                handler(this, e);
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

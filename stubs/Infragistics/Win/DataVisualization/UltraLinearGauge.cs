// Stand-in for the vendor control library (not its code): the linear gauge control, keeping its value, scale, brushes and bands.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraLinearGauge : Control, ISupportInitialize
    {
        public double Value { get; set; }
        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
        public double Interval { get; set; }
        public double MinorTickCount { get; set; }

        /// <summary>Milliseconds the needle takes to move to a new value.</summary>
        public int TransitionDuration { get; set; }

        /// <summary>Whether the user may drag the needle to a new value.</summary>
        public bool IsNeedleDraggingEnabled { get; set; }

        public Brush NeedleBrush { get; set; }
        public Brush NeedleOutline { get; set; }
        public Brush FontBrush { get; set; }
        public Brush TickBrush { get; set; }
        public Brush MinorTickBrush { get; set; }
        public Brush BackingBrush { get; set; }

        public double RangeInnerExtent { get; set; }
        public double RangeOuterExtent { get; set; }
        public double BackingInnerExtent { get; set; }
        public double BackingOuterExtent { get; set; }
        public double TickStartExtent { get; set; }
        public double TickEndExtent { get; set; }
        public double MinorTickEndExtent { get; set; }
        public Brush ScaleBrush { get; set; }
        public double LabelExtent { get; set; }

        public Collection<LinearGraphRange> Ranges { get; } = new Collection<LinearGraphRange>();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

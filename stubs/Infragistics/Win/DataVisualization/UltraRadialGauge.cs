// Stand-in for the vendor control library (not its code): the radial gauge control, keeping its value and settings (drawn and dragged in UltraRadialGauge.Needle.cs).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public partial class UltraRadialGauge : Control
    {
        private double value;

        /// <summary>The value the needle points at (a new value shows at once).</summary>
        public double Value
        {
            get { return this.value; }
            set { this.value = value; this.Invalidate(); }
        }

        /// <summary>Milliseconds the needle takes to move to a new value.</summary>
        public int TransitionDuration { get; set; }

        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
        public Brush ScaleBrush { get; set; }
        public double FontSize { get; set; }
        public double LabelExtent { get; set; }
        public double LabelInterval { get; set; }
        public double TickStrokeThickness { get; set; }
        public int MinorTickCount { get; set; }
        public double MinorTickStrokeThickness { get; set; }
        public Brush TickBrush { get; set; }
        public Brush MinorTickBrush { get; set; }

        /// <summary>The Reset methods put a tick setting back to its unset value.</summary>
        public void ResetTickStartExtent() { this.TickStartExtent = 0; }
        public void ResetTickEndExtent() { this.TickEndExtent = 0; }
        public void ResetTickStrokeThickness() { this.TickStrokeThickness = 0; }
        public void ResetMinorTickStartExtent() { this.MinorTickStartExtent = 0; }
        public void ResetMinorTickEndExtent() { this.MinorTickEndExtent = 0; }
        public void ResetMinorTickCount() { this.MinorTickCount = 0; }
        public void ResetMinorTickStrokeThickness() { this.MinorTickStrokeThickness = 0; }
        public void ResetTickBrush() { this.TickBrush = null; }
        public void ResetMinorTickBrush() { this.MinorTickBrush = null; }
        public RadialGaugeNeedleShape NeedleShape { get; set; }
        public RadialGaugePivotShape NeedlePivotShape { get; set; }
        public double NeedleStartExtent { get; set; }
        public double NeedleEndExtent { get; set; }
        public double NeedleStartWidthRatio { get; set; }
        public double NeedleEndWidthRatio { get; set; }
        public void ResetNeedleStartExtent() { this.NeedleStartExtent = 0; }
        public void ResetNeedleEndExtent() { this.NeedleEndExtent = 0; }
        public void ResetNeedleStartWidthRatio() { this.NeedleStartWidthRatio = 0; }
        public void ResetNeedleEndWidthRatio() { this.NeedleEndWidthRatio = 0; }
        public void ResetNeedleBrush() { this.NeedleBrush = null; }
        public void ResetNeedleOutline() { this.NeedleOutline = null; }
        public void ResetNeedlePivotBrush() { this.NeedlePivotBrush = null; }
        public void ResetNeedlePivotOutline() { this.NeedlePivotOutline = null; }
        /// <summary>The angles (degrees, clockwise from the right) the scale starts and ends at: by default from bottom left round over the top to bottom right.</summary>
        public double ScaleStartAngle { get; set; } = 135;
        public double ScaleEndAngle { get; set; } = 45;
        public double ScaleStartExtent { get; set; }
        public double ScaleEndExtent { get; set; }
        public double ScaleOversweep { get; set; }
        public Infragistics.Portable.Graphics.Media.SweepDirection ScaleSweepDirection { get; set; } = Infragistics.Portable.Graphics.Media.SweepDirection.Clockwise;
        public double TickStartExtent { get; set; }
        public double TickEndExtent { get; set; }
        public double MinorTickStartExtent { get; set; }
        public double MinorTickEndExtent { get; set; }
        public double BackingStrokeThickness { get; set; }
        public Brush BackingOutline { get; set; }
        public Brush NeedleBrush { get; set; }
        public Brush NeedleOutline { get; set; }
        public Brush NeedlePivotBrush { get; set; }
        public Brush NeedlePivotOutline { get; set; }

        /// <summary>Whether the user may drag the needle to a new value.</summary>
        public bool IsNeedleDraggingEnabled { get; set; }

        /// <summary>Whether a dragged needle stays within the scale.</summary>
        public bool IsNeedleDraggingConstrained { get; set; }

        public System.Collections.ObjectModel.ObservableCollection<RadialGaugeRange> Ranges { get; } = new System.Collections.ObjectModel.ObservableCollection<RadialGaugeRange>();

        /// <summary>The gauge redraws when a range is added or removed, or a range it holds changes.</summary>
        public UltraRadialGauge()
        {
            this.Ranges.CollectionChanged += (sender, e) =>
            {
                foreach (RadialGaugeRange range in e.OldItems ?? new RadialGaugeRange[0])
                    range.Changed -= this.OnRangeChanged;
                foreach (RadialGaugeRange range in e.NewItems ?? new RadialGaugeRange[0])
                    range.Changed += this.OnRangeChanged;
                this.Invalidate();
            };
        }

        private void OnRangeChanged(object sender, System.EventArgs e)
        {
            this.Invalidate();
        }

        protected override Size DefaultSize
        {
            get { return new Size(300, 300); }
        }
    }
}

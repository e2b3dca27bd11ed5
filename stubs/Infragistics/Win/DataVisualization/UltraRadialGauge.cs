// Stand-in for the vendor control library (not its code): the radial gauge control, keeping its value and settings, a change to any it draws showing at once (drawn and dragged in UltraRadialGauge.Needle.cs).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public partial class UltraRadialGauge : Control
    {
        private double value;
        private double minimumValue, maximumValue = 100, labelExtent, labelInterval, tickStrokeThickness, minorTickStrokeThickness, needleStartExtent, needleEndExtent;
        private double scaleStartAngle = 135, scaleEndAngle = 45, scaleStartExtent, scaleEndExtent, tickStartExtent, tickEndExtent, minorTickStartExtent, minorTickEndExtent, backingStrokeThickness;
        private int minorTickCount;
        private Brush scaleBrush, tickBrush, minorTickBrush, backingOutline, needleBrush, needlePivotBrush;
        private Infragistics.Portable.Graphics.Media.SweepDirection scaleSweepDirection = Infragistics.Portable.Graphics.Media.SweepDirection.Clockwise;

        /// <summary>A new setting that the gauge draws shows at once.</summary>
        private void Set<T>(ref T field, T value)
        {
            field = value;
            this.Invalidate();
        }

        /// <summary>The value the needle points at (a new value shows at once).</summary>
        public double Value
        {
            get { return this.value; }
            // A new value shows at once: TransitionDuration is kept but never read in this stub,
            // whereas the library's gauge moves the needle to a new value over that many
            // milliseconds.
            set { this.value = value; this.Invalidate(); }
        }

        /// <summary>Milliseconds the needle takes to move to a new value.</summary>
        public int TransitionDuration { get; set; }

        /// <summary>The scale runs from 0 to 100 unless set.</summary>
        public double MinimumValue { get { return this.minimumValue; } set { this.Set(ref this.minimumValue, value); } }
        public double MaximumValue { get { return this.maximumValue; } set { this.Set(ref this.maximumValue, value); } }
        public Brush ScaleBrush { get { return this.scaleBrush; } set { this.Set(ref this.scaleBrush, value); } }
        public double FontSize { get; set; }
        public double LabelExtent { get { return this.labelExtent; } set { this.Set(ref this.labelExtent, value); } }
        public double LabelInterval { get { return this.labelInterval; } set { this.Set(ref this.labelInterval, value); } }
        public double TickStrokeThickness { get { return this.tickStrokeThickness; } set { this.Set(ref this.tickStrokeThickness, value); } }
        public int MinorTickCount { get { return this.minorTickCount; } set { this.Set(ref this.minorTickCount, value); } }
        public double MinorTickStrokeThickness { get { return this.minorTickStrokeThickness; } set { this.Set(ref this.minorTickStrokeThickness, value); } }
        public Brush TickBrush { get { return this.tickBrush; } set { this.Set(ref this.tickBrush, value); } }
        public Brush MinorTickBrush { get { return this.minorTickBrush; } set { this.Set(ref this.minorTickBrush, value); } }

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
        /// <summary>
        /// NeedleShape, NeedlePivotShape, the width ratios and the needle and pivot outlines are
        /// only stored in this stub, which always draws the needle as a 4-pixel line and the pivot
        /// as a 14-pixel circle, unlike the library, which draws the needle and pivot by these
        /// settings.
        /// </summary>
        public RadialGaugeNeedleShape NeedleShape { get; set; }
        public RadialGaugePivotShape NeedlePivotShape { get; set; }
        public double NeedleStartExtent { get { return this.needleStartExtent; } set { this.Set(ref this.needleStartExtent, value); } }
        public double NeedleEndExtent { get { return this.needleEndExtent; } set { this.Set(ref this.needleEndExtent, value); } }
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
        public double ScaleStartAngle { get { return this.scaleStartAngle; } set { this.Set(ref this.scaleStartAngle, value); } }
        public double ScaleEndAngle { get { return this.scaleEndAngle; } set { this.Set(ref this.scaleEndAngle, value); } }
        public double ScaleStartExtent { get { return this.scaleStartExtent; } set { this.Set(ref this.scaleStartExtent, value); } }
        public double ScaleEndExtent { get { return this.scaleEndExtent; } set { this.Set(ref this.scaleEndExtent, value); } }
        public double ScaleOversweep { get; set; }
        public Infragistics.Portable.Graphics.Media.SweepDirection ScaleSweepDirection { get { return this.scaleSweepDirection; } set { this.Set(ref this.scaleSweepDirection, value); } }
        public double TickStartExtent { get { return this.tickStartExtent; } set { this.Set(ref this.tickStartExtent, value); } }
        public double TickEndExtent { get { return this.tickEndExtent; } set { this.Set(ref this.tickEndExtent, value); } }
        public double MinorTickStartExtent { get { return this.minorTickStartExtent; } set { this.Set(ref this.minorTickStartExtent, value); } }
        public double MinorTickEndExtent { get { return this.minorTickEndExtent; } set { this.Set(ref this.minorTickEndExtent, value); } }
        public double BackingStrokeThickness { get { return this.backingStrokeThickness; } set { this.Set(ref this.backingStrokeThickness, value); } }
        public Brush BackingOutline { get { return this.backingOutline; } set { this.Set(ref this.backingOutline, value); } }
        public Brush NeedleBrush { get { return this.needleBrush; } set { this.Set(ref this.needleBrush, value); } }
        public Brush NeedleOutline { get; set; }
        public Brush NeedlePivotBrush { get { return this.needlePivotBrush; } set { this.Set(ref this.needlePivotBrush, value); } }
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

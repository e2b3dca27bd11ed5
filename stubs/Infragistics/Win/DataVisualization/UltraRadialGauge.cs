// Stand-in for the vendor control library (not its code): the radial gauge control, keeping its value and settings.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraRadialGauge : Control
    {
        /// <summary>The value the needle points at.</summary>
        public double Value { get; set; }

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
        public double ScaleStartAngle { get; set; }
        public double ScaleEndAngle { get; set; }
        public double ScaleStartExtent { get; set; }
        public double ScaleEndExtent { get; set; }
        public double ScaleOversweep { get; set; }
        public Infragistics.Portable.Graphics.Media.SweepDirection ScaleSweepDirection { get; set; }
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

        public System.Collections.ObjectModel.Collection<RadialGaugeRange> Ranges { get; } = new System.Collections.ObjectModel.Collection<RadialGaugeRange>();

        protected override Size DefaultSize
        {
            get { return new Size(300, 300); }
        }
    }
}

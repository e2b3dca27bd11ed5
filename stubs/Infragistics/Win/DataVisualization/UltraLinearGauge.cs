// Stand-in for the vendor control library (not its code): the linear gauge control, keeping its value, scale, brushes and bands (its needle dragged in UltraLinearGauge.Needle.cs).
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public partial class UltraLinearGauge : Control, ISupportInitialize
    {
        private double value;
        private double minimumValue;
        private double maximumValue = 100;
        private double interval;

        // A new value or scale shows at once (the plain drawing below is made again).
        public double Value { get { return this.value; } set { this.value = value; this.Invalidate(); } }
        public double MinimumValue { get { return this.minimumValue; } set { this.minimumValue = value; this.Invalidate(); } }
        public double MaximumValue { get { return this.maximumValue; } set { this.maximumValue = value; this.Invalidate(); } }
        public double Interval { get { return this.interval; } set { this.interval = value; this.Invalidate(); } }
        public double MinorTickCount { get; set; }
        public LinearScaleOrientation Orientation { get; set; }
        public bool IsScaleInverted { get; set; }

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
        public double MinorTickStartExtent { get; set; }
        public double TicksPreTerminal { get; set; }
        public double TicksPostInitial { get; set; }
        public double LabelsPostInitial { get; set; }
        public double LabelsPreTerminal { get; set; }
        public Brush ScaleBrush { get; set; }
        public double LabelExtent { get; set; }

        public Collection<LinearGraphRange> Ranges { get; } = new Collection<LinearGraphRange>();

        public LinearGraphNeedleShape NeedleShape { get; set; }
        public double NeedleStrokeThickness { get; set; }
        public double NeedleBreadth { get; set; }
        public double NeedleInnerExtent { get; set; }
        public double NeedleOuterExtent { get; set; }
        public double NeedleInnerPointExtent { get; set; }
        public double NeedleOuterPointExtent { get; set; }
        public double NeedleInnerPointWidth { get; set; }
        public double NeedleOuterPointWidth { get; set; }
        public double NeedleInnerBaseWidth { get; set; }
        public double NeedleOuterBaseWidth { get; set; }

        /// <summary>Raised for each scale label drawn; a handler may change its text.</summary>
        public event System.EventHandler<FormatLinearGraphLabelEventArgs> FormatLabel;

        protected virtual void OnFormatLabel(FormatLinearGraphLabelEventArgs e)
        {
            System.EventHandler<FormatLinearGraphLabelEventArgs> handler = this.FormatLabel;
            if (handler != null)
                handler(this, e);
        }

        /// <summary>Drawn plainly: the ranges as grey bands, the needle as a line at the value, and a label at each interval of the scale (a tenth of it when none is set) whose text FormatLabel may change.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            double span = this.MaximumValue - this.MinimumValue;
            if (span <= 0)
                return;
            System.Drawing.Rectangle scale = this.ScaleBounds;
            System.Func<double, int> x = v => scale.Left + (int)((v - this.MinimumValue) / span * scale.Width);
            int shade = 0;
            foreach (LinearGraphRange range in this.Ranges)
            {
                int grey = System.Math.Max(96, 200 - 40 * shade++);
                using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(grey, grey, grey)))
                    e.Graphics.FillRectangle(brush, x(range.StartValue), scale.Top, x(range.EndValue) - x(range.StartValue), scale.Height);
            }
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, x(this.Value) - 1, scale.Top, 3, scale.Height);
            double interval = this.Interval > 0 ? this.Interval : span / 10;
            for (double value = this.MinimumValue; value <= this.MaximumValue; value += interval)
            {
                FormatLinearGraphLabelEventArgs args = new FormatLinearGraphLabelEventArgs(value, value.ToString());
                this.OnFormatLabel(args);
                TextRenderer.DrawText(e.Graphics, args.Label, this.Font, new System.Drawing.Point(x(value) - 8, scale.Bottom + 2), this.ForeColor);
            }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

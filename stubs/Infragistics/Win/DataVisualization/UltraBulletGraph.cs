// Stand-in for the vendor control library (not its code): the bullet graph control, keeping its value, target, scale and bands.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    /// <summary>
    /// Keeps the graph's settings in plain properties and draws only the scale, Value, TargetValue
    /// and Ranges in black and grey, raising FormatLabel for each label; unlike the library
    /// control, it ignores ValueBrush, TargetValueBrush, the tick and font settings and each
    /// range's own brush.
    /// </summary>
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

        public double MinorTickCount { get; set; }
        public Brush ValueBrush { get; set; }
        public Brush TargetValueBrush { get; set; }
        public Brush TickBrush { get; set; }
        public double TickStrokeThickness { get; set; }
        public double TickStartExtent { get; set; }
        public double TickEndExtent { get; set; }
        public Brush MinorTickBrush { get; set; }
        public double MinorTickStrokeThickness { get; set; }
        public double MinorTickStartExtent { get; set; }

        /// <summary>Drawn plainly: the ranges as grey bands, the value as a bar, the target as a line, and a label at each interval of the scale whose text FormatLabel may change.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            double span = this.MaximumValue - this.MinimumValue;
            if (span <= 0)
                return;
            System.Drawing.Rectangle scale = new System.Drawing.Rectangle(10, 10, Math.Max(1, this.Width - 20), Math.Max(1, this.Height / 2));
            Func<double, int> x = v => scale.Left + (int)((v - this.MinimumValue) / span * scale.Width);
            int shade = 0;
            foreach (LinearGraphRange range in this.Ranges)
            {
                int grey = Math.Max(96, 200 - 40 * shade++);
                using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(grey, grey, grey)))
                    e.Graphics.FillRectangle(brush, x(range.StartValue), scale.Top, x(range.EndValue) - x(range.StartValue), scale.Height);
            }
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, scale.Left, scale.Top + scale.Height / 3, x(this.Value) - scale.Left, scale.Height / 3);
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, x(this.TargetValue) - 1, scale.Top + scale.Height / 6, 3, scale.Height * 2 / 3);
            // The label step is LabelInterval, else Interval, else the whole span, so with neither
            // set a 0 to 100 scale is labelled only at 0 and 100.
            double interval = this.LabelInterval > 0 ? this.LabelInterval : this.Interval > 0 ? this.Interval : span;
            for (double value = this.MinimumValue; value <= this.MaximumValue; value += interval)
            {
                FormatLinearGraphLabelEventArgs args = new FormatLinearGraphLabelEventArgs(value, value.ToString());
                this.OnFormatLabel(args);
                TextRenderer.DrawText(e.Graphics, args.Label, this.Font, new System.Drawing.Point(x(value) - 8, scale.Bottom + 4), this.ForeColor);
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

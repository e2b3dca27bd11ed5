// Stand-in for the vendor control library (not its code): the radial gauge's plain drawing and needle dragging.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Portable.Graphics.Media;

namespace Infragistics.Win.DataVisualization
{
    public partial class UltraRadialGauge
    {
        private bool draggingNeedle;

        /// <summary>The degrees the scale sweeps from its start to its end angle (negative counterclockwise).</summary>
        private double Sweep
        {
            get
            {
                double sweep = ((this.ScaleEndAngle - this.ScaleStartAngle) % 360 + 360) % 360;
                if (sweep == 0)
                    sweep = 360;
                return this.ScaleSweepDirection == SweepDirection.Counterclockwise ? sweep - 360 : sweep;
            }
        }

        private PointF Center
        {
            get { return new PointF(this.Width / 2f, this.Height / 2f); }
        }

        /// <summary>The gauge's radius, which the extents are fractions of.</summary>
        private float Radius
        {
            get { return Math.Max(1, Math.Min(this.Width, this.Height) / 2f - 4); }
        }

        private double AngleOf(double value)
        {
            double span = this.MaximumValue - this.MinimumValue;
            return this.ScaleStartAngle + (span == 0 ? 0 : (value - this.MinimumValue) / span * this.Sweep);
        }

        private PointF PointAt(double angle, double extent)
        {
            double radians = angle * Math.PI / 180;
            return new PointF(this.Center.X + (float)(Math.Cos(radians) * extent * this.Radius), this.Center.Y + (float)(Math.Sin(radians) * extent * this.Radius));
        }

        /// <summary>The needle's tip: at the value's angle, out to its end extent (0.6 where none is set).</summary>
        private PointF NeedleTip
        {
            get { return this.PointAt(this.AngleOf(this.Value), this.NeedleEndExtent > 0 ? this.NeedleEndExtent : 0.6); }
        }

        /// <summary>The colour a brush paints (a gradient's first stop), or the fallback.</summary>
        private static Color ColorOf(Brush brush, Color fallback)
        {
            SolidColorBrush solid = brush as SolidColorBrush;
            LinearGradientBrush gradient = brush as LinearGradientBrush;
            if (solid != null)
                return solid.Color;
            return gradient != null && gradient.GradientStops.Count > 0 ? gradient.GradientStops[0].Color : fallback;
        }

        /// <summary>Drawn plainly: the backing circle, the scale and the ranges as bands from their inner to their outer extents, a tick and label at each interval of the scale (a tenth of it where none is set) with MinorTickCount minor ticks between, and the needle at the value.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            float r = this.Radius;
            PointF c = this.Center;
            using (Pen pen = new Pen(ColorOf(this.BackingOutline, SystemColors.ControlDark), (float)Math.Max(1, this.BackingStrokeThickness)))
                g.DrawEllipse(pen, c.X - r, c.Y - r, 2 * r, 2 * r);
            float scaleMiddle = (float)((this.ScaleStartExtent + this.ScaleEndExtent) / 2 * r);
            if (this.ScaleEndExtent > this.ScaleStartExtent)
                using (Pen pen = new Pen(ColorOf(this.ScaleBrush, SystemColors.ControlLight), (float)((this.ScaleEndExtent - this.ScaleStartExtent) * r)))
                    g.DrawArc(pen, c.X - scaleMiddle, c.Y - scaleMiddle, 2 * scaleMiddle, 2 * scaleMiddle, (float)this.ScaleStartAngle, (float)this.Sweep);
            foreach (RadialGaugeRange range in this.Ranges)
            {
                float outer = (float)((range.OuterStartExtent + range.OuterEndExtent) / 2 * r), inner = (float)((range.InnerStartExtent + range.InnerEndExtent) / 2 * r);
                float extent = (outer + inner) / 2;
                if (outer <= inner)
                    continue;
                using (Pen pen = new Pen(ColorOf(range.Brush, SystemColors.ControlLight), outer - inner))
                    g.DrawArc(pen, c.X - extent, c.Y - extent, 2 * extent, 2 * extent, (float)this.AngleOf(range.StartValue), (float)(this.AngleOf(range.EndValue) - this.AngleOf(range.StartValue)));
            }
            double span = this.MaximumValue - this.MinimumValue;
            double interval = this.LabelInterval > 0 ? this.LabelInterval : Math.Abs(span) / 10;
            double minor = interval / (this.MinorTickCount + 1) * Math.Sign(span);
            Pen tickPen = new Pen(ColorOf(this.TickBrush, SystemColors.ControlText), (float)Math.Max(1, this.TickStrokeThickness));
            Pen minorTickPen = new Pen(ColorOf(this.MinorTickBrush, SystemColors.ControlText), (float)Math.Max(1, this.MinorTickStrokeThickness));
            for (int i = 0; interval > 0 && i <= Math.Floor(Math.Abs(span) / interval + 1e-9); i++)
            {
                double value = this.MinimumValue + i * interval * Math.Sign(span);
                double angle = this.AngleOf(value);
                g.DrawLine(tickPen, this.PointAt(angle, this.TickStartExtent > 0 ? this.TickStartExtent : 0.5), this.PointAt(angle, this.TickEndExtent > 0 ? this.TickEndExtent : 0.57));
                for (int j = 1; j <= this.MinorTickCount && Math.Abs(value + j * minor - this.MinimumValue) < Math.Abs(span); j++)
                    g.DrawLine(minorTickPen, this.PointAt(this.AngleOf(value + j * minor), this.MinorTickStartExtent > 0 ? this.MinorTickStartExtent : 0.54), this.PointAt(this.AngleOf(value + j * minor), this.MinorTickEndExtent > 0 ? this.MinorTickEndExtent : 0.57));
                string label = value.ToString();
                Size size = TextRenderer.MeasureText(label, this.Font);
                PointF at = this.PointAt(angle, this.LabelExtent > 0 ? this.LabelExtent : 0.65);
                TextRenderer.DrawText(g, label, this.Font, new System.Drawing.Point((int)(at.X - size.Width / 2f), (int)(at.Y - size.Height / 2f)), this.ForeColor);
            }
            tickPen.Dispose();
            minorTickPen.Dispose();
            using (Pen pen = new Pen(ColorOf(this.NeedleBrush, SystemColors.ControlText), 4))
                g.DrawLine(pen, this.PointAt(this.AngleOf(this.Value), this.NeedleStartExtent), this.NeedleTip);
            using (SolidBrush brush = new SolidBrush(ColorOf(this.NeedlePivotBrush, SystemColors.ControlText)))
                g.FillEllipse(brush, c.X - 7, c.Y - 7, 14, 14);
        }

        /// <summary>With needle dragging enabled, a left press on the needle starts dragging it.</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left || !this.IsNeedleDraggingEnabled)
                return;
            PointF c = this.Center;
            PointF tip = this.NeedleTip;
            // The distance from the press to the needle's line from the pivot to its tip.
            double dx = tip.X - c.X, dy = tip.Y - c.Y;
            double t = Math.Max(0, Math.Min(1, ((e.X - c.X) * dx + (e.Y - c.Y) * dy) / Math.Max(1, dx * dx + dy * dy)));
            double distance = Math.Sqrt(Math.Pow(e.X - (c.X + t * dx), 2) + Math.Pow(e.Y - (c.Y + t * dy), 2));
            this.draggingNeedle = distance <= 8;
        }

        /// <summary>A dragged needle follows the pointer and takes the value at its angle: past the scale's ends the value goes on beyond its range, or, with IsNeedleDraggingConstrained, stays at the nearer end.</summary>
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!this.draggingNeedle || !this.IsNeedleDraggingEnabled || (e.Button & MouseButtons.Left) == 0)
                return;
            double sweep = this.Sweep;
            double pointer = Math.Atan2(e.Y - this.Center.Y, e.X - this.Center.X) * 180 / Math.PI;
            // The degrees from the scale's start to the pointer, going the scale's way round.
            double offset = ((Math.Sign(sweep) * (pointer - this.ScaleStartAngle)) % 360 + 360) % 360;
            if (offset > Math.Abs(sweep))
            {
                bool nearerStart = offset > (Math.Abs(sweep) + 360) / 2;
                if (this.IsNeedleDraggingConstrained)
                    offset = nearerStart ? 0 : Math.Abs(sweep);
                else if (nearerStart)
                    offset -= 360;
            }
            this.Value = this.MinimumValue + offset / Math.Abs(sweep) * (this.MaximumValue - this.MinimumValue);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            this.draggingNeedle = false;
        }
    }
}

// Stand-in for the vendor control library (not its code): the linear gauge's needle dragging.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public partial class UltraLinearGauge
    {
        private bool draggingNeedle;

        /// <summary>Where the scale is drawn, from its minimum at the left to its maximum at the right.</summary>
        private System.Drawing.Rectangle ScaleBounds
        {
            get { return new System.Drawing.Rectangle(10, 5, Math.Max(1, this.Width - 20), Math.Max(1, this.Height / 2)); }
        }

        /// <summary>With needle dragging enabled, a left press on the needle starts dragging it.</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left || !this.IsNeedleDraggingEnabled || this.MaximumValue <= this.MinimumValue)
                return;
            System.Drawing.Rectangle scale = this.ScaleBounds;
            double needle = scale.Left + (this.Value - this.MinimumValue) / (this.MaximumValue - this.MinimumValue) * scale.Width;
            this.draggingNeedle = Math.Abs(e.X - needle) <= 5 && e.Y >= scale.Top && e.Y <= scale.Bottom;
        }

        /// <summary>A dragged needle follows the pointer along the scale and takes the value there, staying within the scale's ends.</summary>
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!this.draggingNeedle || !this.IsNeedleDraggingEnabled || (e.Button & MouseButtons.Left) == 0)
                return;
            System.Drawing.Rectangle scale = this.ScaleBounds;
            double fraction = Math.Max(0, Math.Min(1, (e.X - scale.Left) / (double)scale.Width));
            this.Value = this.MinimumValue + fraction * (this.MaximumValue - this.MinimumValue);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            this.draggingNeedle = false;
        }
    }
}

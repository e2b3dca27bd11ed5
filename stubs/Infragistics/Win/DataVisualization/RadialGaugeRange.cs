// Stand-in for the vendor control library (not its code): a coloured band of a radial gauge's scale.
using System;

namespace Infragistics.Win.DataVisualization
{
    public class RadialGaugeRange
    {
        private Brush brush, outline;
        private double startValue, endValue, outerStartExtent, outerEndExtent, innerStartExtent, innerEndExtent;

        /// <summary>Raised when a setting changes, so that the gauge holding the range redraws it at once.</summary>
        internal event EventHandler Changed;

        private void Set<T>(ref T field, T value)
        {
            field = value;
            this.Changed?.Invoke(this, EventArgs.Empty);
        }

        public string Name { get; set; }
        public Brush Brush { get { return this.brush; } set { this.Set(ref this.brush, value); } }
        public Brush Outline { get { return this.outline; } set { this.Set(ref this.outline, value); } }
        public double StartValue { get { return this.startValue; } set { this.Set(ref this.startValue, value); } }
        public double EndValue { get { return this.endValue; } set { this.Set(ref this.endValue, value); } }
        public double OuterStartExtent { get { return this.outerStartExtent; } set { this.Set(ref this.outerStartExtent, value); } }
        public double OuterEndExtent { get { return this.outerEndExtent; } set { this.Set(ref this.outerEndExtent, value); } }
        public double InnerStartExtent { get { return this.innerStartExtent; } set { this.Set(ref this.innerStartExtent, value); } }
        public double InnerEndExtent { get { return this.innerEndExtent; } set { this.Set(ref this.innerEndExtent, value); } }
    }
}

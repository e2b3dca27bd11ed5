/*
 * Lets the user drag a chart data point up or down to change its value. CanStart hit-tests the
 * last pointer position and keeps the DataPoint primitive under it, and Start then reads the chart
 * layer's "Y" axis. Each MouseMove turns the pointer's Y pixel back into an axis value, writes it
 * into the numeric data behind the primitive and redraws. Stop ends the drag, so calls must run
 * CanStart, Start, any MouseMove, then Stop.
 */
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Layout.Core;
using Infragistics.UltraChart.Core.Layers;
using Infragistics.UltraChart.Shared.Serialization;
using Infragistics.Win.UltraWinChart;

namespace ChartSamplesExplorerCS.ChartInteraction
{
    public class DraggingDataPointTool : InteractionTool
    {
        #region Private attributes

        /// <summary>
        /// Primitive chosen by CanStart; null outside a drag, and MouseMove then does nothing.
        /// </summary>
        private DataPoint draggingPrimitive;
        /// <summary>
        /// Filled only in Start, so MouseMove relies on Start having run first.
        /// </summary>
        private IAdvanceAxis axisY;

        #endregion // Private attributes

        #region Constructor

        public DraggingDataPointTool(Infragistics.Win.UltraWinChart.UltraChart ultraChart)
            : base(ultraChart)
        { }

        #endregion // Constructor

        #region Override methods

        public override bool CanStart()
        {
            Primitive hit = this.HitTest(this.LastInput.ViewPoint);

            if (hit == null)
                return false;

            DataPoint dp = hit as DataPoint;

            if (dp == null)
                return false;

            // Kept so MouseMove can reach the data behind the hit shape.
            this.draggingPrimitive = dp;


            return true;
        }

        public override void Start()
        {
            base.Start();
            ChartLayer layer = this.ChartCore.GetChartLayer();
            this.axisY = layer.Grid["Y"] as IAdvanceAxis;

        }

        public override void MouseMove()
        {
            base.MouseMove();
            if (this.draggingPrimitive == null)
                return;

            NumericDataPoint ndp = this.draggingPrimitive.DataPoint as NumericDataPoint;

            if (ndp == null)
                return;

            // MapInverse maps the pixel row back to an axis value, so the point lands on the
            // pointer's height.
            ndp.Value = (double)this.axisY.MapInverse(this.LastInput.ViewPoint.Y);
            // Redraws the layers so the moved point shows at once.
            this.UltraChart.InvalidateLayers();

        }

        public override void Stop()
        {
            // Cleared before the base stop so later moves do not change data.
            this.draggingPrimitive = null;
            base.Stop();
        }
        #endregion
    }
}

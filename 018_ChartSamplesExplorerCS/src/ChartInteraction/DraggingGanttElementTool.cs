/*
 * Lets the user drag a Gantt bar sideways in time. CanStart keeps the Box under the pointer, reads
 * the chart layer's "X" axis and records the pointer's time. Each MouseMove finds how far that
 * time moved since the last call, shifts every time entry of the bar's GanttItem by that amount,
 * and pushes entries back inside a shared window, then redraws. The window is set once per type
 * from the clock (two days back to twenty days ahead) and is exposed through the static
 * properties.
 */
using System;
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
using Infragistics.UltraChart.Data;

namespace ChartSamplesExplorerCS.ChartInteraction
{
    public class DraggingGanttElementTool : InteractionTool
    {
        #region Private attributes

        private Box draggingPrimitive;
        /// <summary>
        /// Pointer time at the last move; deltas are taken from it, so each move adds only its own
        /// step.
        /// </summary>
        private DateTime prevDateTime;
        private IAdvanceAxis axisX;
        /// <summary>
        /// Static, so every instance clamps to the same window, fixed when the type is first used.
        /// </summary>
        private static DateTime minDataTime;
        private static DateTime maxDataTime; 


		#endregion // Private attributes

        static DraggingGanttElementTool()
        {
            DraggingGanttElementTool.minDataTime = DateTime.Now.AddDays(-2);
            DraggingGanttElementTool.maxDataTime = DateTime.Now.AddDays(20);
        }

		#region Constructor

		public DraggingGanttElementTool(Infragistics.Win.UltraWinChart.UltraChart ultraChart)
            : base(ultraChart)
        { }
        
        #endregion // Constructor

        #region Properties
        public static DateTime MinDataTime
        {
            get { return DraggingGanttElementTool.minDataTime; }
        }

        public static DateTime MaxDataTime
        {
            get { return DraggingGanttElementTool.maxDataTime; } 
        }



        #endregion // Properties

		#region Override methods

		public override bool CanStart()
        {
            Primitive hit = this.HitTest(this.LastInput.ViewPoint);

            if (hit == null)
                return false;


            Box box = hit as Box;

            if (box == null)
                return false;

            this.draggingPrimitive = box;

            ChartLayer layer = this.ChartCore.GetChartLayer();
            this.axisX = layer.Grid["X"] as IAdvanceAxis;
            // Seeds prevDateTime so the first MouseMove delta counts from where the press was.
            this.prevDateTime = (DateTime)this.axisX.MapInverse(this.LastInput.ViewPoint.X);
            
            return true;


        }

        public override void MouseMove()
        {
            base.MouseMove();
            if (this.draggingPrimitive == null)
                return;

            GanttItem gi = this.draggingPrimitive.DataPoint as GanttItem;

            if (gi == null)
                return;

            DateTime d = (DateTime)this.axisX.MapInverse(this.LastInput.ViewPoint.X);
            // Example: the pointer moves from 10:00 to 13:00, so delta is 3 hours and each entry
            // shifts by 3 hours.
            TimeSpan delta = d - this.prevDateTime;

            for (int i = 0; i < gi.Times.Count; i++)
            {
                GanttTimeEntry gte = gi.Times[i];

                // Start and End move together, so each entry keeps its length.
                gte.Start += delta;
                gte.End += delta;

                if (gte.Start < DraggingGanttElementTool.minDataTime)
                {
                    // The clamp correction is kept apart from delta, so entries after a clamped one
                    // still move by the pointer's amount.
                    TimeSpan correction = DraggingGanttElementTool.minDataTime - gte.Start;

                    gte.Start += correction;
                    gte.End += correction;
                }

                // Example: if End passes maxDataTime by 1 hour, both ends move back 1 hour so the
                // entry ends exactly at the limit.
                if (gte.End > DraggingGanttElementTool.maxDataTime)
                {
                    TimeSpan overshoot = gte.End - DraggingGanttElementTool.maxDataTime;

                    gte.Start -= overshoot;
                    gte.End -= overshoot;
                }
            }

            // Updated after all entries shift, so the next move adds only the new step.
            this.prevDateTime = d;
            this.UltraChart.InvalidateLayers();

        }

        public override void Stop()
        {
            // Cleared so moves after the drag leave the Gantt data alone.
            this.draggingPrimitive = null;
            base.Stop();
        }



        #endregion
    }
}

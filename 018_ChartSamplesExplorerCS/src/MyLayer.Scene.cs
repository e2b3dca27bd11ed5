using System.Drawing;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace ChartSamplesExplorerCS
{
    public partial class MyLayer
    {
        /// <summary>
        /// Colours each line with the line colour of the Y axis it is plotted on. A line whose first
        /// point's row is labelled "Y2" belongs to the second Y axis: its points are mapped again with
        /// that axis.
        /// </summary>
        public void FillSceneGraphLine(SceneGraph scene)
        {
            IAdvanceAxis y2Axis = (IAdvanceAxis)this.Grid["Y2"];
            AxisAppearance yAxAp = (AxisAppearance)((Infragistics.UltraChart.Core.Axis.Axis)this.Grid["Y"]).GetAppearance();
            AxisAppearance y2AxAp = (AxisAppearance)((Infragistics.UltraChart.Core.Axis.Axis)this.Grid["Y2"]).GetAppearance();

            // With a custom Y2 range, the range limits are copied to Minimum and Maximum so that Map
            // below uses them.
            if (y2AxAp.RangeType == AxisRangeType.Custom)
            {
                y2Axis.Minimum = y2Axis.RangeMin;
                y2Axis.Maximum = y2Axis.RangeMax;
            }

            foreach (Primitive primitive in scene)
            {
                Polyline line = primitive as Polyline;
                if (line == null)
                    continue;
                if (object.Equals(this.ChartData.GetRowLabel(line.points[0].Row), "Y2"))
                {
                    line.PE.Fill = y2AxAp.LineColor;
                    line.PE.Stroke = y2AxAp.LineColor;
                    line.lineStyle.DrawStyle = y2AxAp.LineDrawStyle;
                    // Only Y is remapped. X keeps the position laid out for the primary axis.
                    foreach (DataPoint dp in line.points)
                        dp.point.Y = (int)y2Axis.Map(dp.Value);
                }
                else
                {
                    line.PE.Fill = yAxAp.LineColor;
                    line.PE.Stroke = yAxAp.LineColor;
                    line.lineStyle.DrawStyle = yAxAp.LineDrawStyle;
                }
            }
        }

        /// <summary>
        /// Colours each scatter series with the line colour of the Y axis it is plotted on. The
        /// points of a series whose row is labelled "Y2" are placed again from their data row, with
        /// the second Y axis.
        /// </summary>
        public void FillSceneGraphScatter(SceneGraph scene)
        {
            ScatterChartAppearance csApp = (ScatterChartAppearance)this.ChartCore.GetChartLayer().GetAppearance();

            // By default, the first data column is assigned to the x axis and the second to the y axis.
            int columnX = csApp.ColumnX;
            int columnY = csApp.ColumnY;
            IAdvanceAxis y2Axis = (IAdvanceAxis)this.Grid["Y2"];
            AxisAppearance yAxAp = (AxisAppearance)((Infragistics.UltraChart.Core.Axis.Axis)this.Grid["Y"]).GetAppearance();
            AxisAppearance y2AxAp = (AxisAppearance)((Infragistics.UltraChart.Core.Axis.Axis)this.Grid["Y2"]).GetAppearance();
            IAdvanceAxis xAxis = (IAdvanceAxis)this.Grid["X"];

            foreach (Primitive primitive in scene)
            {
                PointSet ptSet = primitive as PointSet;
                if (ptSet == null)
                    continue;
                // Point sets with no first point or no parent polyline are skipped, because the
                // series colour is set through that parent.
                if (ptSet.points[0] == null || ptSet.points[0].PolylineParent == null)
                    continue;

                Polyline parent = ptSet.points[0].PolylineParent;
                if (object.Equals(this.ChartData.GetRowLabel(ptSet.points[0].Row), "Y2"))
                {
                    parent.PE.Fill = y2AxAp.LineColor;
                    parent.PE.Stroke = y2AxAp.LineColor;
                    parent.lineStyle.DrawStyle = y2AxAp.LineDrawStyle;
                    foreach (DataPoint dp in ptSet.points)
                    {
                        if (dp == null)
                            continue;
                        // Both coordinates are rebuilt from the data row using the configured X
                        // and Y columns.
                        double x = this.ChartData.GetValue(dp.Row, columnX);
                        double y = this.ChartData.GetValue(dp.Row, columnY);
                        dp.point = new Point((int)xAxis.Map(x), (int)y2Axis.Map(y));
                    }
                }
                else
                {
                    parent.PE.Fill = yAxAp.LineColor;
                    parent.PE.Stroke = yAxAp.LineColor;
                }
            }
        }
    }
}

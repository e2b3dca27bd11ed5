/*
 * Tests the floor-plan sample: a chart titled from resources with one ScatterPolygonSeries bound
 * to a six-item RoomList, text markers taken from each room's Label, and two axes that label their
 * values in meters with one decimal. FormatLabel fetches an axis's label delegate through
 * reflection and calls it directly, without drawing. Area uses the shoelace formula to check the
 * size of the room outlines.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.DataVisualization;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class SampleFormTests
    {
        private static UltraDataChart FindChart(Control parent)
        {
            foreach (Control c in parent.Controls)
            {
                UltraDataChart chart = c as UltraDataChart ?? FindChart(c);
                if (chart != null)
                    return chart;
            }
            return null;
        }

        private static void Run(Action<SampleForm, UltraDataChart> test)
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                test(form, FindChart(form));
            }
            finally
            {
                form.Close();
            }
        }

        /// <summary>Raises the axis's FormatLabel event as the chart does when it draws a label.</summary>
        private static string FormatLabel(Axis axis, double value)
        {
            // Reads the delegate stored in the non-public FormatLabel field of Axis; if no handler
            // is stored, the call below throws.
            AxisFormatLabelHandler handler = (AxisFormatLabelHandler)typeof(Axis).GetField("FormatLabel", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(axis);
            // Only Value is set on the label info handed to the handler.
            return handler(new AxisLabelInfo { Value = value });
        }

        private static double Area(List<Point> ring)
        {
            double sum = 0;
            for (int i = 0; i < ring.Count; i++)
            {
                // The modulo wraps the last vertex back to the first, closing the ring.
                Point a = ring[i], b = ring[(i + 1) % ring.Count];
                sum += a.X * b.Y - b.X * a.Y;
            }
            // The absolute value removes the sign that depends on winding; the square (0,0),
            // (2,0), (2,2), (0,2) gives terms 0, 4, 4 and 0, so 8 / 2 = 4.
            return Math.Abs(sum) / 2;
        }

        [Fact]
        public void Load_BuildsTheFloorPlanChart_FromTheRoomList()
        {
            Run((form, chart) =>
            {
                Assert.Equal(Properties.Resources.HomeFloorPlan, chart.Title);
                Assert.Equal(Properties.Resources.UnitsAreInMeters, chart.Subtitle);
                Assert.Equal(DockStyle.Fill, chart.Dock);
                ScatterPolygonSeries series = Assert.IsType<ScatterPolygonSeries>(chart.Series.Single());
                Assert.Equal("Points", series.ShapeMemberPath);
                Assert.Equal("Label", Assert.IsType<TextMarkerTemplate>(series.MarkerTemplate).TextMemberPath);
                Assert.Equal(6, Assert.IsType<RoomList>(series.DataSource).Count);
                // The series must use the chart's own first and second axes, not copies.
                Assert.Same(chart.Axes[0], series.XAxis);
                Assert.Same(chart.Axes[1], series.YAxis);
                Assert.Equal("Scatter Polygon Series", form.Text);
            });
        }

        [Fact]
        public void BothAxes_LabelTheirValuesInMeters_WithOneDecimal()
        {
            Run((form, chart) =>
            {
                Assert.Equal(string.Format("{0:0.0}m", 7.0), FormatLabel(chart.Axes[0], 7));
                // 3.14 is rounded by "0.0" to 3.1, with the current culture's decimal separator.
                Assert.Equal(string.Format("{0:0.0}m", 3.1), FormatLabel(chart.Axes[1], 3.14));
            });
        }

        [Fact]
        public void RoomList_HasTheUnlabelledOutline_AndFiveNamedRooms()
        {
            RoomList rooms = new RoomList();
            // The first room is the unlabelled outline.
            Assert.Null(rooms[0].Label);
            Assert.Equal(new[] { Properties.Resources.MasterBedroom, Properties.Resources.GuestBedroom, Properties.Resources.Bath, Properties.Resources.Kitchen, Properties.Resources.LivingRoom }, rooms.Skip(1).Select(r => r.Label));
            // Every room has exactly one ring of points.
            Assert.All(rooms, r => Assert.Single(r.Points));
            // The outline is the 10 x 10 plan less the 3 x 3 corner; the master bedroom is 4 x 5.
            Assert.Equal(91.0, Area(rooms[0].Points[0]));
            Assert.Equal(20.0, Area(rooms[1].Points[0]));
        }
    }
}

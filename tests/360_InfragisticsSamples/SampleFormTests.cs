/*
 * Tests the sample form that draws a scatter contour series over CosXPlusCosY data, checking at
 * load its data source, value path, thickness, contour count and fill scale, and checking that the
 * minimum, maximum, thickness and contour sliders each write straight to the series. Run shows the
 * form, finds the chart by a depth-first search of the control tree, passes its single series cast
 * to ScatterContourSeries and closes the form in a finally block. The last test checks the data
 * set alone, with no form.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Models;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class SampleFormTests
    {
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        private static void Run(Action<SampleForm, ScatterContourSeries> test)
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraDataChart chart = FindChart(form);
                // Single and the cast throw when the chart holds other than exactly one contour
                // series.
                test(form, (ScatterContourSeries)chart.Series.Single());
            }
            finally
            {
                form.Close();
            }
        }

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

        [Fact]
        public void Load_BuildsTheContourSeries_MatchingTheSliders()
        {
            Run((form, series) =>
            {
                Assert.IsType<CosXPlusCosY>(series.DataSource);
                Assert.Equal("Z", series.ValueMemberPath);
                Assert.Equal(3.0, series.Thickness);
                // The contour count lives on the value resolver, which must be a
                // LinearContourValueResolver for the cast to succeed.
                Assert.Equal(10, ((LinearContourValueResolver)series.ValueResolver).ValueCount);
                Assert.Equal(-2.0, series.FillScale.MinimumValue);
                Assert.Equal(2.0, series.FillScale.MaximumValue);
                Assert.Equal(10, series.FillScale.Brushes.Count);
                Assert.Equal("Scatter Contour Series", form.Text);
            });
        }

        [Fact]
        public void MinimumAndMaximumSliders_MoveTheScaleLimits()
        {
            Run((form, series) =>
            {
                // Unlike the palette sample, these sliders map one to one: -5 gives -5.0 and 7
                // gives 7.0.
                Find<UltraTrackBar>(form, "utbMinimumValue").Value = -5;
                Assert.Equal(-5.0, series.FillScale.MinimumValue);
                Find<UltraTrackBar>(form, "utbMaximumValue").Value = 7;
                Assert.Equal(7.0, series.FillScale.MaximumValue);
            });
        }

        [Fact]
        public void ThicknessSlider_SetsTheLineThickness()
        {
            Run((form, series) =>
            {
                Find<UltraTrackBar>(form, "utbThickness").Value = 6;
                Assert.Equal(6.0, series.Thickness);
            });
        }

        [Fact]
        public void ContoursSlider_SetsTheNumberOfContourValues()
        {
            Run((form, series) =>
            {
                Find<UltraTrackBar>(form, "utbContours").Value = 4;
                Assert.Equal(4, ((LinearContourValueResolver)series.ValueResolver).ValueCount);
            });
        }

        [Fact]
        public void Data_IsCosXPlusCosY_OnASquareGrid_WithinMinusTwoAndTwo()
        {
            CosXPlusCosY data = new CosXPlusCosY();
            // 41 * 41 = 1681 points, 41 samples along each axis.
            Assert.Equal(41 * 41, data.Count);
            // Each point's Z must match cos X + cos Y to 12 decimal places.
            Assert.All(data, p => Assert.Equal(Math.Cos(p.X) + Math.Cos(p.Y), p.Z, 12));
            // Each cosine lies in [-1, 1], so the sum lies in [-2, 2].
            Assert.InRange(data.Min(p => p.Z), -2.0, 2.0);
            // Exactly 2.0 requires a point where cos X and cos Y are both 1, such as X = Y = 0.
            Assert.Equal(2.0, data.Max(p => p.Z));
        }
    }
}

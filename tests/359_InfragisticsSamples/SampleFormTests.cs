/*
 * Tests the sample form that draws a scatter area series over CosXPlusCosY data, colored through a
 * custom palette scale, together with the controls that drive that scale: a combo that picks the
 * interpolation mode and two sliders whose whole-number values set the scale limits in tenths. Run
 * creates and shows the form, finds the chart by a depth-first search of the control tree, takes
 * its single series and that series' color scale, hands all three to the test body and closes the
 * form in a finally block even when an assertion throws.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Models;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class SampleFormTests
    {
        private static T Find<T>(Form form, string name) where T : Control
        {
            // With searchAllChildren true, nested containers are searched too; Single throws when
            // the name is missing or appears more than once.
            return (T)form.Controls.Find(name, true).Single();
        }

        private static UltraDataChart FindChart(Control parent)
        {
            foreach (Control c in parent.Controls)
            {
                // A control that is itself a chart is returned; otherwise its children are
                // searched, and the first match in Controls order wins.
                UltraDataChart chart = c as UltraDataChart ?? FindChart(c);
                if (chart != null)
                    return chart;
            }
            // Null when no chart exists under parent, which makes Run's .Series access throw.
            return null;
        }

        private static void Run(Action<SampleForm, ScatterAreaSeries, CustomPaletteColorScale> test)
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                // Single throws unless the chart has exactly one series, and the casts throw if
                // the series or its scale is of another type.
                ScatterAreaSeries series = (ScatterAreaSeries)FindChart(form).Series.Single();
                test(form, series, (CustomPaletteColorScale)series.ColorScale);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_BuildsTheScatterAreaSeries_WithItsPaletteScale()
        {
            Run((form, series, scale) =>
            {
                Assert.IsType<CosXPlusCosY>(series.DataSource);
                Assert.Equal("Z", series.ColorMemberPath);
                Assert.Equal(10, scale.Palette.Count);
                Assert.Equal(ColorScaleInterpolationMode.InterpolateRGB, scale.InterpolationMode);
                Assert.Equal(-2.0, scale.MinimumValue);
                Assert.Equal(2.0, scale.MaximumValue);
                Assert.Equal(ColorScaleInterpolationMode.InterpolateRGB, Find<UltraCombo>(form, "ultraCombo1").Value);
                Assert.Equal("Scatter Area Series", form.Text);
            });
        }

        [Fact]
        public void InterpolationModeCombo_SetsTheScalesInterpolation()
        {
            Run((form, series, scale) =>
            {
                Find<UltraCombo>(form, "ultraCombo1").Value = ColorScaleInterpolationMode.InterpolateHSV;
                Assert.Equal(ColorScaleInterpolationMode.InterpolateHSV, scale.InterpolationMode);
            });
        }

        [Fact]
        public void MinimumAndMaximumSliders_SetTheScaleLimitsInTenths()
        {
            Run((form, series, scale) =>
            {
                // The slider works in tenths: -35 gives -3.5 and, below, 15 gives 1.5.
                Find<UltraTrackBar>(form, "utbMinValue").Value = -35;
                Assert.Equal(-3.5, scale.MinimumValue);
                Find<UltraTrackBar>(form, "utbMaxValue").Value = 15;
                Assert.Equal(1.5, scale.MaximumValue);
            });
        }

        [Fact]
        public void Sliders_ShowNoTickMarks_AsDesigned()
        {
            Run((form, series, scale) =>
            {
                UltraTrackBar slider = Find<UltraTrackBar>(form, "utbMinValue");
                // Zero dark pixels means no tick marks are drawn; switching the major ticks on
                // must then give some, which shows the measure can detect ticks at all.
                Assert.Equal(0, DarkPixelsInBottomRows(slider));
                slider.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.True;
                Assert.NotEqual(0, DarkPixelsInBottomRows(slider));
            });
        }

        // The dark pixels in the lowest quarter of the slider, where tick marks would be drawn.
        private static int DarkPixelsInBottomRows(Control slider)
        {
            using (System.Drawing.Bitmap face = new System.Drawing.Bitmap(slider.Width, slider.Height))
            {
                // Renders the control into the off-screen bitmap without needing it on top of the
                // screen.
                slider.DrawToBitmap(face, slider.ClientRectangle);
                int dark = 0;
                // Integer division picks the first row: for a slider 40 pixels high, rows 30 to 39
                // are scanned.
                for (int y = face.Height * 3 / 4; y < face.Height; y++)
                    for (int x = 0; x < face.Width; x++)
                        if (face.GetPixel(x, y).GetBrightness() < 0.3f)
                            dark++;
                return dark;
            }
        }
    }
}

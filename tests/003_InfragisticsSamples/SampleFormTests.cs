/*
 * Tests the gauge sample's preset buttons and its transition-duration trackbar. Each test gets a
 * new shown form, and the constructor finds the gauge. Clicking a preset is followed by checks on
 * the gauge's value, scale, interval, brushes and ranges. Bands turns the ranges into "start-end"
 * strings for comparison.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace InfragisticsSamples003.Tests
{
    public class SampleFormTests : IDisposable
    {
        /// <summary>
        /// The field initializer creates the form before the constructor body shows it and looks up
        /// the gauge.
        /// </summary>
        private readonly SampleForm form = new SampleForm();
        private readonly UltraLinearGauge gauge;

        public SampleFormTests()
        {
            // The form is shown before the lookup, so its load has run and the presets have been
            // applied.
            this.form.Show();
            // The presets clear the gauge's name, so it is found by its type.
            this.gauge = (UltraLinearGauge)this.Find<Control>("ultraLinearGauge1");
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private string[] Bands()
        {
            // Each range becomes "start-end" in collection order; the first preset gives "0-50",
            // "50-150" and "150-200".
            return this.gauge.Ranges.Select(r => r.StartValue + "-" + r.EndValue).ToArray();
        }

        [Fact]
        public void Setting2_ShowsTheFiftyToHundredScaleWithTwoBands()
        {
            this.Find<Button>("btnSettings2").PerformClick();

            Assert.Equal(80, this.gauge.Value);
            Assert.Equal(50, this.gauge.MinimumValue);
            Assert.Equal(100, this.gauge.MaximumValue);
            // The first band starts at 0, below the 50 minimum, so the ranges are not clipped to
            // the scale.
            Assert.Equal(new[] { "0-60", "60-100" }, this.Bands());
            Assert.Null(this.gauge.FontBrush);
            Assert.Equal(ColorTranslator.FromHtml("#527211"), ((SolidColorBrush)this.gauge.NeedleOutline).Color);
        }

        [Fact]
        public void Setting3_ShowsTheZeroToTenScaleWithoutAFixedInterval()
        {
            this.Find<Button>("btnSettings3").PerformClick();

            Assert.Equal(4.5, this.gauge.Value);
            // NaN for the interval means no fixed tick interval is set.
            Assert.True(double.IsNaN(this.gauge.Interval));
            Assert.Equal(10, this.gauge.MaximumValue);
            Assert.Equal(new[] { "0-4", "4-7", "7-10" }, this.Bands());
            Assert.Equal(Color.Black, ((SolidColorBrush)this.gauge.BackingBrush).Color);
        }

        [Fact]
        public void Setting1_RestoresTheStartScaleAfterAnotherPreset()
        {
            // Another preset is applied first, so Setting1 has to reset the values that preset
            // left rather than pass on the form's start state.
            this.Find<Button>("btnSettings3").PerformClick();

            this.Find<Button>("btnSettings1").PerformClick();

            Assert.Equal(180, this.gauge.Value);
            Assert.Equal(40, this.gauge.Interval);
            Assert.Equal(0, this.gauge.MinimumValue);
            Assert.Equal(200, this.gauge.MaximumValue);
            Assert.Equal(new[] { "0-50", "50-150", "150-200" }, this.Bands());
            Assert.Equal(2000, this.gauge.TransitionDuration);
        }

        [Fact]
        public void TransitionTrackBar_SetsSecondsAsMilliseconds_AndShowsZeroAsZero()
        {
            UltraTrackBar trackBar = this.Find<UltraTrackBar>("uTBTransitionDuration");
            Control label = this.Find<Control>("lblTranDurationVal");

            // Setting Value triggers the form's handler. The trackbar counts seconds, so 5 becomes
            // 5000 ms on the gauge and "5" on the label.
            trackBar.Value = 5;
            Assert.Equal(5000, this.gauge.TransitionDuration);
            Assert.Equal("5", label.Text);

            // Zero is the edge case: 0 ms on the gauge and "0" on the label.
            trackBar.Value = 0;
            Assert.Equal(0, this.gauge.TransitionDuration);
            Assert.Equal("0", label.Text);
        }
    }
}

/*
 * Each test builds and shows its own sample form, looks controls up by name and checks the linear
 * gauge and transition settings the form applies on load and through its controls. Find is
 * internal so other test classes, such as the needle drag tests, can reuse it.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class SampleFormTests
    {
        /// <summary>
        /// Controls.Find with true searches every nested container, and Single throws when no
        /// control or more than one has the name, so a renamed or duplicated control fails the test
        /// at once; the cast throws if the control is of another type.
        /// </summary>
        internal static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_GivesTheGaugeItsLowMediumAndHighRanges_AndLetsTheNeedleBeDragged()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                UltraLinearGauge gauge = Find<UltraLinearGauge>(form, "ultraLinearGauge1");
                Assert.True(gauge.IsNeedleDraggingEnabled);
                Assert.Equal(1, gauge.Value);
                Assert.Equal(new[] { "Low", "Medium", "High" }, gauge.Ranges.Select(r => r.Name));
                // The three ranges join end to end: Low 0-3, Medium 3-7, High 7-10, so each start
                // equals the previous end.
                Assert.Equal(new[] { 0.0, 3, 7 }, gauge.Ranges.Select(r => r.StartValue));
                Assert.Equal(new[] { 3.0, 7, 10 }, gauge.Ranges.Select(r => r.EndValue));
                Assert.Equal("0", Find<UltraLabel>(form, "lblTranDurationVal").Text);
            }
        }

        [Fact]
        public void TransitionTrackBar_SetsTheNeedlesTransitionInSeconds()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                UltraTrackBar trackBar = Find<UltraTrackBar>(form, "uTBTransitionDuration");
                trackBar.Value = 3;
                // The track bar counts seconds and the gauge takes milliseconds: a value of 3
                // gives 3000, while the label keeps showing the seconds.
                Assert.Equal(3000, Find<UltraLinearGauge>(form, "ultraLinearGauge1").TransitionDuration);
                Assert.Equal("3", Find<UltraLabel>(form, "lblTranDurationVal").Text);
            }
        }
    }
}

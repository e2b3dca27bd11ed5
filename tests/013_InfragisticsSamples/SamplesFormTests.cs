/*
 * Shows the gauge sample form and checks how its track bars drive the radial gauge and a form
 * timer. FindGauge walks the control tree depth-first and returns the first UltraRadialGauge it
 * meets, or null. The interval test reads the private timer field by reflection, then pumps
 * messages until a tick moves the gauge off zero or about three seconds pass.
 */
using System;
using System.Diagnostics;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace InfragisticsSamples013.Tests
{
    public class SamplesFormTests : IDisposable
    {
        private readonly SamplesForm form = new SamplesForm();

        public SamplesFormTests()
        {
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private static UltraRadialGauge FindGauge(Control parent)
        {
            foreach (Control child in parent.Controls)
            {
                // The ?? recurses into the child only when the child itself is not a gauge.
                UltraRadialGauge gauge = child as UltraRadialGauge ?? FindGauge(child);
                if (gauge != null)
                    return gauge;
            }
            return null;
        }

        [Fact]
        public void TransitionTrackBar_SetsTheGaugeTransitionInSteps_Of100ms()
        {
            UltraRadialGauge gauge = FindGauge(this.form);
            Assert.Equal(1500, gauge.TransitionDuration);

            // A track bar value of 7 in 100 ms steps gives 700, and the starting 1500 matches a
            // value of 15.
            this.Find<UltraTrackBar>("utbTransitionDuration").Value = 7;

            Assert.Equal(700, gauge.TransitionDuration);
        }

        [Fact]
        public void IntervalTrackBarAndLabel_ShowInTheOptionsPanel_BelowTheTransitionRow()
        {
            // Pumps pending layout messages so the bounds read below are final.
            Application.DoEvents();
            Control bar = this.Find<UltraTrackBar>("utbValueChangeInterval"), label = this.Find<Control>("lblValueChangeInterval");
            Control panel = bar.Parent;
            // Both controls must end inside the panel's client area, and the bar must sit below
            // the transition bar with a non-zero size.
            Assert.True(bar.Bottom <= panel.ClientSize.Height && label.Bottom <= panel.ClientSize.Height);
            Assert.True(bar.Top >= this.Find<UltraTrackBar>("utbTransitionDuration").Bottom && bar.Width > 0 && bar.Height > 0);
        }

        [Fact]
        public void IntervalTrackBar_SetsTheTimer_WhoseTicksMoveTheGaugeTo20To69()
        {
            UltraRadialGauge gauge = FindGauge(this.form);
            Assert.Equal(0, gauge.Value);

            this.Find<UltraTrackBar>("utbValueChangeInterval").Value = 5;

            // GetField returns null unless SamplesForm has a non-public instance field named
            // timer, and the next line then throws.
            var timer = (Timer)typeof(SamplesForm).GetField("timer", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            // A value of 5 gives 500 ms, the same 100 ms step as the transition bar.
            Assert.Equal(500, timer.Interval);
            Stopwatch watch = Stopwatch.StartNew();
            // Loops until the first tick changes the value or 3000 ms pass. DoEvents lets the
            // WinForms timer fire on this thread, and the 10 ms sleep avoids a busy spin.
            while (gauge.Value == 0 && watch.ElapsedMilliseconds < 3000)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(10);
            }
            // The tick must set a value from 20 to 69 inclusive.
            Assert.InRange(gauge.Value, 20, 69);
        }
    }
}

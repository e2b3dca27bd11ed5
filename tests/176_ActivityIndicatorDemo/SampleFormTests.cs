/*
 * Checks the activity-indicator sample by working its button, combos, track bars and text boxes,
 * then reading the indicator back. Run builds a new form for each test and shows it, so its load
 * code runs. It then passes the form and the indicator to the test body and closes the form in
 * finally, so a failing assert still tears it down. No state carries from one test to the next.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using ActivityIndicatorDemo;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraActivityIndicator;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace ActivityIndicatorDemo.Tests
{
    public class SampleFormTests
    {
        /// <summary>
        /// The indicator is looked up once, after Show, and the same instance is handed to the
        /// body, so the body reads the live control it changes.
        /// </summary>
        private static void Run(Action<SampleForm, UltraActivityIndicator> check)
        {
            var form = new SampleForm();
            try
            {
                form.Show();
                check(form, Find<UltraActivityIndicator>(form, "ultraActivityIndicator1"));
            }
            finally
            {
                form.Close();
            }
        }

        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_PassesTheStartingValuesToTheIndicator()
        {
            Run((form, indicator) =>
            {
                // After load, marker width and speed both start at 70. The indicator shows
                // AnimationEnabledText while it animates and its plain Text while it is idle.
                Assert.Equal(70, indicator.MarqueeMarkerWidth);
                Assert.Equal(70, indicator.AnimationSpeed);
                Assert.True(indicator.AnimationEnabled);
                Assert.Equal("Working...", indicator.AnimationEnabledText);
                Assert.Equal("Idle", indicator.Text);
                Assert.Equal(MarqueeAnimationStyle.Across, indicator.MarqueeAnimationStyle);
            });
        }

        [Fact]
        public void StartStop_TogglesTheAnimationAndNamesTheNextAction()
        {
            Run((form, indicator) =>
            {
                var button = Find<UltraButton>(form, "btnStartStop");
                // Animation is on after load, so the first click stops it and the button then
                // names the next action, Start. The second click starts it again and the text goes
                // back to Stop.
                button.PerformClick();
                Assert.False(indicator.AnimationEnabled);
                Assert.Equal("Start", button.Text);
                button.PerformClick();
                Assert.Equal("Stop", button.Text);
            });
        }

        [Fact]
        public void MarqueeStyleAndViewStyle_SetTheIndicator()
        {
            Run((form, indicator) =>
            {
                // Selecting by index ties the test to each combo's item order: index 1 must be
                // Bounce in the marquee list and index 3 Progress_50 in the view-style list.
                Find<UltraComboEditor>(form, "cmbMarqueeStyle").SelectedIndex = 1;
                Assert.Equal(MarqueeAnimationStyle.Bounce, indicator.MarqueeAnimationStyle);
                Find<UltraComboEditor>(form, "cmbViewStyle").SelectedIndex = 3;
                Assert.Equal(ActivityIndicatorViewStyle.Progress_50, indicator.ViewStyle);
            });
        }

        [Fact]
        public void TrackBars_SetWidthAndSpeedAndTheirLabels()
        {
            Run((form, indicator) =>
            {
                // Both bars are set before any assert, so each value has to reach its own
                // indicator property. The width label is the fixed prefix followed by the value,
                // e.g. 200.
                Find<UltraTrackBar>(form, "utbMarqueeWidth").Value = 200;
                Find<UltraTrackBar>(form, "utbAnimationSpeed").Value = 5;
                Assert.Equal(200, indicator.MarqueeMarkerWidth);
                Assert.Equal(5, indicator.AnimationSpeed);
                Assert.Equal("Marquee Marker Width = 200", Find<UltraLabel>(form, "lblMarqueeWidth").Text);
            });
        }

        [Fact]
        public void Texts_AreCopiedToTheIndicator()
        {
            Run((form, indicator) =>
            {
                // Each text box feeds one property: the in-progress text goes to
                // AnimationEnabledText and the not-in-progress text to the indicator's Text.
                Find<UltraTextEditor>(form, "txtInProgress").Text = "Busy";
                Find<UltraTextEditor>(form, "txtNotInProgress").Text = "Done";
                Assert.Equal("Busy", indicator.AnimationEnabledText);
                Assert.Equal("Done", indicator.Text);
            });
        }
    }
}

/*
 * Tests the faceOut part's tile, sales gauge and style pop-up controls directly, reaching their
 * private fields and protected handlers through reflection. Field reads an instance field by name,
 * and Call invokes an instance method by name with the given arguments. Each test builds its
 * control on its own, shows it in a host form where it needs a handle, and checks the visible
 * results of clicks, property changes and menu events.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGauge;
using Xunit;

namespace faceOut.Tests
{
    /// <summary>
    /// CustomerForm keeps an ElementHost and a WPF map in its fields, so Mono cannot load it (see the
    /// README); these tests drive the part's other classes, which run without WPF.
    /// </summary>
    public class PartTests
    {
        /// <summary>
        /// Covers both public and non-public instance members, so the helpers work on private
        /// fields and on protected On* methods alike.
        /// </summary>
        private const BindingFlags Any = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        private static T Field<T>(object target, string name)
        {
            return (T)target.GetType().GetField(name, Any).GetValue(target);
        }

        private static void Call(object target, string name, params object[] args)
        {
            target.GetType().GetMethod(name, Any).Invoke(target, args);
        }

        [Fact]
        public void AClickOnATileLabelIsAClickOnTheTile()
        {
            using (Form host = new Form())
            {
                foTilePane pane = new foTilePane { CustomerName = "Maria Anders", CustomerId = "ALFKI" };
                host.Controls.Add(pane);
                host.Show();
                object sender = null;
                int doubleClicks = 0;
                pane.Click += (s, e) => sender = s;
                pane.DoubleClick += (s, e) => doubleClicks++;

                Control label = pane.Controls["CustomerNameLabel"];
                Assert.Equal("Maria Anders", label.Text);
                // Raising the label's own protected click handlers stands in for a user clicking
                // the label. The pane should then raise its Click with itself as the sender, and
                // its DoubleClick once.
                Call(label, "OnClick", EventArgs.Empty);
                Call(label, "OnDoubleClick", EventArgs.Empty);

                Assert.Same(pane, sender);
                Assert.Equal(1, doubleClicks);
            }
        }

        [Fact]
        public void AnActiveTileTakesTheActiveStyleSetAndLosesItAgain()
        {
            foTilePane pane = new foTilePane();
            UltraPictureBox background = Field<UltraPictureBox>(pane, "foTilePanel");
            pane.IsActiveTile = true;
            // IsActiveTile switches the style set name on the tile's background picture box.
            // Setting it back to false restores the normal tile style set.
            Assert.Equal("ActiveTileStyleSet", background.StyleSetName);
            pane.IsActiveTile = false;
            Assert.Equal("CustomerDataUltraTile", background.StyleSetName);
            pane.Dispose();
        }

                [Fact]
        public void TheSalesGaugeShowsItsGaugesAndFooter()
        {
            using (Form host = new Form())
            {
                GaugeCustomerSales gauge = new GaugeCustomerSales();
                host.Controls.Add(gauge);
                host.Show();
                UltraGauge ultraGauge = Field<UltraGauge>(gauge, "ultraGauge1");
                Assert.Equal(5, ultraGauge.Gauges.Count);
                // The fifth gauge is a linear gauge whose first scale carries a needle as its
                // first marker.
                Assert.IsType<LinearGaugeNeedle>(((LinearGauge)ultraGauge.Gauges[4]).Scales[0].Markers[0]);
                Assert.Equal("Target", Field<Control>(gauge, "salesGaugeFooter").Text);
            }
        }

        [Fact]
        public void ThePopUpMenuRemovesTheLoadedStyleAndStaysClosedWithoutOne()
        {
            using (StylePopUp pop = new StylePopUp())
            {
                pop.Show();
                Assert.Equal("Styles", pop.Text);
                Assert.Same(pop.styleMenuStrip, pop.ContextMenuStrip);

                // CurrentStyleName is static state. Setting it first makes the menu's opening
                // check independent of what earlier tests left there.
                CurrentStyle.CurrentStyleName = "Metro";
                CancelEventArgs opening = new CancelEventArgs();
                Call(pop, "styleMenuStrip_Opening", pop.styleMenuStrip, opening);
                // The menu is allowed to open while a style name is set.
                Assert.False(opening.Cancel);

                // This item sets the current style name to "No style loaded"; after that the
                // Opening handler cancels, so the menu stays closed.
                pop.toolStripMenuItem3.PerformClick();
                Assert.Equal("No style loaded", CurrentStyle.CurrentStyleName);

                opening = new CancelEventArgs();
                Call(pop, "styleMenuStrip_Opening", pop.styleMenuStrip, opening);
                Assert.True(opening.Cancel);
            }
        }
    }
}

/*
 * Each test shows a TabButtons form and drives its tab control by reflection on protected mouse
 * handlers and a hidden button rectangle, or through the option controls, then checks the tab
 * control's properties and the shared pane's text. Find and ClickNewTabButton are internal so the
 * other tab test classes reuse them.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Xunit;

namespace TabButtons.Tests
{
    public class TabButtonsTests
    {
        /// <summary>
        /// Searches all nested containers; Single throws when the name matches no control or
        /// several.
        /// </summary>
        internal static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        // A click on the tab control's new tab button.
        internal static void ClickNewTabButton(UltraTabControl tabs)
        {
            // NewTabButtonRectangle is a non-public property giving the button's bounds in the
            // control's client coordinates.
            Rectangle button = (Rectangle)typeof(UltraTabControlBase).GetProperty("NewTabButtonRectangle", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(tabs);
            // The button's centre: a button at x 200 that is 16 wide is pressed at x 208.
            Point middle = new Point(button.X + button.Width / 2, button.Y + button.Height / 2);
            // A mouse down alone is enough for the tab control to add a tab; no mouse up is sent.
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tabs, new object[] { new MouseEventArgs(MouseButtons.Left, 1, middle.X, middle.Y, 0) });
        }

        [Fact]
        public void AllowTabClosing_PutsCloseButtonsOnTheTabs_ThatCloseThem()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                Find<UltraCheckEditor>(form, "chkAllowTabClosing").Checked = true;
                // The first tab's close button ends it: its caption, padding and the button.
                int right = TextRenderer.MeasureText(tabs.Tabs[0].Text, tabs.Font).Width + 34;
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tabs, new object[] { new MouseEventArgs(MouseButtons.Left, 1, right - 11, 11, 0) });
                // Closing hides the tab instead of removing it, moves selection to the next tab
                // and shows that tab's name in the shared pane.
                Assert.False(tabs.Tabs[0].Visible);
                Assert.Same(tabs.Tabs[1], tabs.SelectedTab);
                Assert.Equal("Tab 2", Find<Control>(form, "tbSharedPane").Text);
            }
        }

        [Fact]
        public void Load_AddsTenTabsAndFillsTheCombos()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                Assert.Equal(10, tabs.Tabs.Count);
                // Tabs made on load are named with a space, "Tab 1" to "Tab 10".
                Assert.Equal("Tab 10", tabs.Tabs[9].Text);
                Assert.Equal(NewTabButtonLocation.AfterLastTab, tabs.NewTabButtonLocation);
                Assert.Equal(4, Find<UltraComboEditor>(form, "cmbNewTabBtnLocation").Items.Count);
                Assert.Equal(TabScrollButtons.Default, tabs.ScrollButtons);
                // The selective scroll options start disabled.
                Assert.False(Find<Control>(form, "gbxSelectiveOptions").Enabled);
                Assert.Equal("Tab 1", Find<Control>(form, "tbSharedPane").Text);
            }
        }

        [Fact]
        public void NewTabButton_AddsANumberedTabAndShowsItsName()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                ClickNewTabButton(tabs);
                Assert.Equal(11, tabs.Tabs.Count);
                // Tabs from the button are named without a space and numbered by position: the
                // eleventh is "Tab11".
                Assert.Equal("Tab11", tabs.Tabs[10].Text);
                Assert.Same(tabs.Tabs[10], tabs.SelectedTab);
                Assert.Equal("Tab11", Find<Control>(form, "tbSharedPane").Text);
            }
        }

        [Fact]
        public void SelectingATab_ShowsItsNameInTheSharedPane()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                tabs.SelectedTab = tabs.Tabs[4];
                Assert.Equal("Tab 5", Find<Control>(form, "tbSharedPane").Text);
            }
        }

        [Fact]
        public void LocationCombosAndClosingCheckBox_SetTheTabControl()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                Find<UltraComboEditor>(form, "cmbNewTabBtnLocation").SelectedIndex = 1;
                // Location combo index 1 hides the new tab button; close button combo index 3 puts
                // close buttons on each tab.
                Assert.Equal(NewTabButtonLocation.Hidden, tabs.NewTabButtonLocation);
                Find<UltraComboEditor>(form, "cmbCloseBtnLocation").SelectedIndex = 3;
                Assert.Equal(TabCloseButtonLocation.Tab, tabs.CloseButtonLocation);
                Find<UltraCheckEditor>(form, "chkAllowTabClosing").Checked = true;
                Assert.True(tabs.AllowTabClosing);
            }
        }

        [Fact]
        public void SelectiveScrollOptions_AreOpenOnlyWithScrollingOnAndSelectiveChosen()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                var selective = Find<Control>(form, "gbxSelectiveOptions");
                // Scroll button combo index 3 sets Always, yet the selective group stays disabled
                // until a selective type is chosen.
                Find<UltraComboEditor>(form, "cmbScrollButtons").SelectedIndex = 3;
                Assert.Equal(TabScrollButtons.Always, tabs.ScrollButtons);
                Assert.False(selective.Enabled);
                // Option 0 clears the Default bits and opens the selective group; option 1 sets
                // them again and closes it. Masking with Default checks only those bits.
                Find<UltraOptionSet>(form, "optionScrollBtnTypes").CheckedIndex = 0;
                Assert.True(selective.Enabled);
                Assert.Equal(ScrollButtonTypes.None, tabs.ScrollButtonTypes & ScrollButtonTypes.Default);
                Find<UltraOptionSet>(form, "optionScrollBtnTypes").CheckedIndex = 1;
                Assert.False(selective.Enabled);
                Assert.Equal(ScrollButtonTypes.Default, tabs.ScrollButtonTypes & ScrollButtonTypes.Default);
            }
        }

        [Fact]
        public void ScrollButtonCheckBoxes_EachTurnOneButtonTypeOnAndOff()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = Find<UltraTabControl>(form, "ultraTabControl1");
                Find<UltraComboEditor>(form, "cmbScrollButtons").SelectedIndex = 3;
                Find<UltraOptionSet>(form, "optionScrollBtnTypes").CheckedIndex = 0;
                Find<UltraCheckEditor>(form, "chkFirstLastTab").Checked = true;
                Find<UltraCheckEditor>(form, "chkNextPrevPage").Checked = true;
                // The mask keeps just the three navigation flags, so other bits such as ThumbBar
                // don't affect the comparison.
                Assert.Equal(ScrollButtonTypes.FirstLastTab | ScrollButtonTypes.NextPrevPages, tabs.ScrollButtonTypes & (ScrollButtonTypes.FirstLastTab | ScrollButtonTypes.NextPrevPages | ScrollButtonTypes.NextPrevTabs));
                Find<UltraCheckEditor>(form, "chkNextPrevTab").Checked = true;
                // Each box changes only its own flag: NextPrevPages stays set while FirstLastTab
                // goes and NextPrevTabs comes.
                Find<UltraCheckEditor>(form, "chkFirstLastTab").Checked = false;
                Assert.Equal(ScrollButtonTypes.NextPrevTabs | ScrollButtonTypes.NextPrevPages, tabs.ScrollButtonTypes & (ScrollButtonTypes.FirstLastTab | ScrollButtonTypes.NextPrevPages | ScrollButtonTypes.NextPrevTabs));
                // The thumb flag also enables the scroll track group, and clearing it disables the
                // group again.
                Find<UltraCheckEditor>(form, "chkThumb").Checked = true;
                Assert.Equal(ScrollButtonTypes.ThumbBar, tabs.ScrollButtonTypes & ScrollButtonTypes.ThumbBar);
                Assert.True(Find<Control>(form, "gbxScrollTrack").Enabled);
                Find<UltraCheckEditor>(form, "chkThumb").Checked = false;
                Assert.False(Find<Control>(form, "gbxScrollTrack").Enabled);
            }
        }

        [Fact]
        public void ScrollTrackSlider_SetsTheTrackExtent()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                // The slider sets the scroll track extent and the label shows the same number.
                Find<UltraTrackBar>(form, "scrollTrackBar").Value = 120;
                Assert.Equal(120, Find<UltraTabControl>(form, "ultraTabControl1").ScrollTrackExtent);
                Assert.Equal("120", Find<Control>(form, "lblScrollTrack").Text);
            }
        }
    }
}

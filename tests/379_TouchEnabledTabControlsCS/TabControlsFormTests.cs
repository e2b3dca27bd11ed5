/*
 * Tests a second tab sample form. Its main tab control holds an UltraTabControl and an
 * UltraTabStripControl, each with its own combos and check box whose names follow the pattern
 * ultraComboEditor_Tab_… or ultraComboEditor_TabStrip_…. Theories run each check once per control,
 * using Target to pick the control and building editor names from the same key. The form is
 * created, shown and pumped for each test, then closed by Dispose.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledTabControls.CS.Tests
{
    public class TabControlsFormTests : IDisposable
    {
        private readonly TabControlsForm form = new TabControlsForm();

        public TabControlsFormTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            return (T)typeof(TabControlsForm).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        // "Tab" drives ultraTabControl1, "TabStrip" drives ultraTabStripControl1: each has its own handlers.
        private UltraTabControlBase Target(string which)
        {
            // Any key other than "Tab" gives the strip control.
            return which == "Tab" ? (UltraTabControlBase)this.Member<UltraTabControl>("ultraTabControl1") : this.Member<UltraTabStripControl>("ultraTabStripControl1");
        }

        [Theory]
        [InlineData("Tab")]
        [InlineData("TabStrip")]
        public void Load_PushesTheFirstComboChoicesToTheControl(string which)
        {
            // After load, each control holds the first choice of each combo: NextPrevious scroll
            // buttons, no close button and the default style.
            Assert.Equal(ScrollButtonTypes.NextPrevious, this.Target(which).ScrollButtonTypes);
            Assert.Equal(TabCloseButtonLocation.None, this.Target(which).CloseButtonLocation);
            Assert.Equal(UltraTabControlStyle.Default, this.Target(which).Style);
        }

        [Fact]
        public void Captions_NameTheControlsOnTheMainTabs_AndNumberTheStripsTabs()
        {
            UltraTabControl main = this.Member<UltraTabControl>("ultraTabControl_Main");
            // The captions of the main control's tabs are read in order.
            Assert.Equal(new[] { "UltraTabControl", "UltraTabStripControl" }, System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Select(main.Tabs, t => t.Text)));
            UltraTabStripControl strip = this.Member<UltraTabStripControl>("ultraTabStripControl1");
            Assert.Equal("Tab 1", strip.Tabs[0].Text);
            // The last strip tab reads "Tab 12", so the strip's tabs run from Tab 1 to Tab 12.
            Assert.Equal("Tab 12", strip.Tabs[strip.Tabs.Count - 1].Text);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.True(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Disable Touch", button.Text);
        }

        [Theory]
        [InlineData("Tab")]
        [InlineData("TabStrip")]
        public void ScrollButtonsCombo_SetsTheScrollButtonTypesByDisplayText(string which)
        {
            // Per the test name, scroll button types are chosen by each item's display text: index
            // 5 must give Thumb and index 4 FirstLast.
            UltraComboEditor combo = this.Member<UltraComboEditor>("ultraComboEditor_" + which + "_ScrollButtons");
            combo.SelectedIndex = 5;
            Assert.Equal(ScrollButtonTypes.Thumb, this.Target(which).ScrollButtonTypes);
            combo.SelectedIndex = 4;
            Assert.Equal(ScrollButtonTypes.FirstLast, this.Target(which).ScrollButtonTypes);
        }

        [Theory]
        [InlineData("Tab")]
        [InlineData("TabStrip")]
        public void CloseButtonsCombo_MapsThePositionToTheLocation(string which)
        {
            // Index 3 must map to the Tab location on either control.
            this.Member<UltraComboEditor>("ultraComboEditor_" + which + "_CloseButtons").SelectedIndex = 3;
            Assert.Equal(TabCloseButtonLocation.Tab, this.Target(which).CloseButtonLocation);
        }

        [Theory]
        [InlineData("Tab")]
        [InlineData("TabStrip")]
        public void StyleCombo_SetsTheStyle(string which)
        {
            // Index 2 must give NotePageFlat on either control.
            this.Member<UltraComboEditor>("ultraComboEditor_" + which + "_Style").SelectedIndex = 2;
            Assert.Equal(UltraTabControlStyle.NotePageFlat, this.Target(which).Style);
        }

        [Theory]
        [InlineData("Tab")]
        [InlineData("TabStrip")]
        public void ShowListButtonCheck_FlipsTheTabListButton(string which)
        {
            UltraCheckEditor check = this.Member<UltraCheckEditor>("ultraCheckEditor_" + which + "_ShowListButton");
            // Checking the box sets True, but unchecking returns Default rather than False.
            check.Checked = true;
            Assert.Equal(DefaultableBoolean.True, this.Target(which).ShowTabListButton);
            check.Checked = false;
            Assert.Equal(DefaultableBoolean.Default, this.Target(which).ShowTabListButton);
        }

        [Fact]
        public void SelectingAStripTab_ShowsItsNumberInTheSharedEditor()
        {
            UltraTabStripControl strip = this.Member<UltraTabStripControl>("ultraTabStripControl1");
            // The shared editor shows the one-based tab number: Tabs[3] is the fourth tab, so it
            // reads "4".
            strip.SelectedTab = strip.Tabs[3];
            Assert.Equal("4", this.Member<UltraTextEditor>("ultraTextEditor_TabStrip").Text);
        }
    }
}

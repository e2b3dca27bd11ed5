/*
 * Tests the tab sample form: fourteen tabs loaded into both an UltraTabControl and an
 * UltraTabStripControl, the touch toggle, and the TabOptions strip that shows one control and
 * hides the other. It also covers the option set, check boxes and combos that set scroll buttons,
 * list button, style and close button on both controls at once. Controls are read from the form's
 * private fields, and input is simulated by setting their properties or by invoking protected
 * methods via reflection. A fresh form is shown and pumped in the constructor and closed by
 * Dispose.
 */
using System;
using System.Linq;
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

namespace TouchEnabledTabControls.Tests
{
    public class TouchEnabledTabControlsTests : IDisposable
    {
        private readonly TouchEnabledTabControls form = new TouchEnabledTabControls();

        public TouchEnabledTabControlsTests()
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
            return (T)typeof(TouchEnabledTabControls).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private UltraTabControl Tabs
        {
            get { return this.Member<UltraTabControl>("ultraTabControl1"); }
        }

        private UltraTabStripControl Strip
        {
            get { return this.Member<UltraTabStripControl>("ultraTabStripControl1"); }
        }

        /// <summary>
        /// The tests rely on setting Checked running the form's handler for that box, so one call
        /// both checks the box and applies its effect.
        /// </summary>
        private void Check(string name, bool value)
        {
            this.Member<UltraCheckEditor>(name).Checked = value;
        }

        [Fact]
        public void Load_FillsBothControlsWithFourteenTabs()
        {
            Assert.Equal(14, this.Tabs.Tabs.Count);
            Assert.Equal("Tab 1", this.Tabs.SelectedTab.Text);
            Assert.Equal(14, this.Strip.Tabs.Count);
            // Index 13 is the last of the fourteen tabs, which are numbered from 1.
            Assert.Equal("Tab 14", this.Strip.Tabs[13].Text);
            Assert.Equal(UltraTabControlStyle.Office12Mode, this.Tabs.Style);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }

        [Fact]
        public void OptionsTabs_ShowOneControlAndHideTheOther()
        {
            UltraTabStripControl options = this.Member<UltraTabStripControl>("TabOptions");
            // Setting SelectedTab in code stands in for the user's choice. Showing the strip must
            // both hide and disable the tab control.
            options.SelectedTab = options.Tabs["TabStrip"];
            Assert.True(this.Strip.Visible);
            Assert.False(this.Tabs.Visible);
            Assert.False(this.Tabs.Enabled);
            options.SelectedTab = options.Tabs["Tab"];
            Assert.True(this.Tabs.Visible);
            Assert.False(this.Strip.Visible);
        }

        [Fact]
        public void TabStripOption_ShowsTheStripWithItsLabel_AndBothControlsFitTheirPanel()
        {
            // The strip starts hidden because the Tab option is selected at load.
            Assert.False(this.Strip.Visible);
            UltraTabStripControl options = this.Member<UltraTabStripControl>("TabOptions");
            options.SelectedTab = options.Tabs["TabStrip"];
            // The strip's selected page must hold exactly one label, whose text names tab 1.
            // Single fails if there are none or several.
            Label label = this.Strip.SelectedTab.TabPage.Controls.OfType<Label>().Single();
            Assert.Equal("Content of Tab 1", label.Text);
            Assert.True(label.Visible && this.Strip.SelectedTab.TabPage.Visible);
            // Both controls' bounds must lie inside the client rectangle of the center panel's
            // client area, so neither spills past it.
            System.Drawing.Rectangle panel = this.Member<UltraPanel>("PanelCenter").ClientArea.ClientRectangle;
            Assert.True(panel.Contains(this.Strip.Bounds) && panel.Contains(this.Tabs.Bounds));
        }

        [Fact]
        public void OptionsStrip_ShowsItsTabsDownTheLeftBesideTheOptions()
        {
            UltraTabStripControl options = this.Member<UltraTabStripControl>("TabOptions");
            Control page = options.SharedControlsPage;
            // The shared page must start more than 50 pixels from the left, leaving room for the
            // tabs down that side, and within 5 pixels of the top. The scroll-button group must
            // fit within the page's width.
            Assert.True(page.Left > 50 && page.Top < 5);
            Assert.True(this.Member<Control>("gbxScrollButtons").Right <= page.ClientSize.Width);
        }

        [Fact]
        public void SelectingATab_MovesTheLabelToItsPage()
        {
            // Tabs[2] is the third tab, so the label moved onto its page must read "Tab 3".
            this.Tabs.SelectedTab = this.Tabs.Tabs[2];
            Label label = this.Tabs.Tabs[2].TabPage.Controls.OfType<Label>().Single();
            Assert.Equal("Tab 3", label.Text);
        }

        [Fact]
        public void DefaultNoneOption_SetsBothControlsAndClearsTheBoxes()
        {
            UltraOptionSet option = this.Member<UltraOptionSet>("optDefaultNone");
            this.Check("chkThumb", true);
            // Index 1 gives None and index 0 gives Default, as the asserts show. Picking an option
            // clears the check boxes, so the thumb box checked just before ends unchecked.
            option.CheckedIndex = 1;
            Assert.Equal(ScrollButtonTypes.None, this.Tabs.ScrollButtonTypes);
            Assert.Equal(ScrollButtonTypes.None, this.Strip.ScrollButtonTypes);
            Assert.False(this.Member<UltraCheckEditor>("chkThumb").Checked);
            option.CheckedIndex = 0;
            Assert.Equal(ScrollButtonTypes.Default, this.Tabs.ScrollButtonTypes);
        }

        [Fact]
        public void ScrollButtonBoxes_CombineTheirFlagsAndClearTheOption()
        {
            this.Check("chkFirstLast", true);
            this.Check("chkNextPrevious", true);
            this.Check("chkNextPagePreviousPage", true);
            this.Check("chkThumb", true);
            // Checking any box leaves the option set with no choice, shown by CheckedIndex -1. The
            // boxes' flags are ORed together, and unchecking one removes only its own flag.
            Assert.Equal(-1, this.Member<UltraOptionSet>("optDefaultNone").CheckedIndex);
            ScrollButtonTypes all = ScrollButtonTypes.FirstLast | ScrollButtonTypes.NextPrevious | ScrollButtonTypes.NextPagePreviousPage | ScrollButtonTypes.Thumb;
            Assert.Equal(all, this.Tabs.ScrollButtonTypes);
            Assert.Equal(all, this.Strip.ScrollButtonTypes);
            this.Check("chkNextPrevious", false);
            Assert.Equal(all & ~ScrollButtonTypes.NextPrevious, this.Tabs.ScrollButtonTypes);
        }

        [Fact]
        public void ListButtonBox_ShowsTheListButtonAndDropsTheDefaultButtons()
        {
            // Turning the list button on also sets the scroll buttons to None. Turning it off sets
            // False rather than Default.
            this.Check("chkListButton", true);
            Assert.Equal(DefaultableBoolean.True, this.Tabs.ShowTabListButton);
            Assert.Equal(DefaultableBoolean.True, this.Strip.ShowTabListButton);
            Assert.Equal(ScrollButtonTypes.None, this.Tabs.ScrollButtonTypes);
            this.Check("chkListButton", false);
            Assert.Equal(DefaultableBoolean.False, this.Strip.ShowTabListButton);
        }

        [Fact]
        public void StyleCombo_SetsTheStyleOfTheIndex()
        {
            // Index 2 is cast straight to UltraTabControlStyle, so this holds only while the combo
            // follows the enum's order.
            this.Member<UltraComboEditor>("cmbNotePageStyle").SelectedIndex = 2;
            Assert.Equal((UltraTabControlStyle)2, this.Tabs.Style);
            Assert.Equal((UltraTabControlStyle)2, this.Strip.Style);
        }

        [Fact]
        public void CloseButtonCombo_SetsTheLocationOfTheIndex()
        {
            // Index 3 maps to the Tab location here; the next test shows index 4 mapping to Tabs.
            this.Member<UltraComboEditor>("cmbCloseButtonStyle").SelectedIndex = 3;
            Assert.Equal(TabCloseButtonLocation.Tab, this.Tabs.CloseButtonLocation);
            Assert.Equal(TabCloseButtonLocation.Tab, this.Strip.CloseButtonLocation);
        }

        [Fact]
        public void TabsCloseButtonLocation_PutsACloseButtonOnTheTabs_ThatClosesNothingWithoutAllowTabClosing()
        {
            this.Member<UltraComboEditor>("cmbCloseButtonStyle").SelectedIndex = 4;
            Assert.Equal(TabCloseButtonLocation.Tabs, this.Tabs.CloseButtonLocation);
            // The first tab ends in its close button: the caption, its padding and the button; the tab row is above the page.
            int right = TextRenderer.MeasureText(this.Tabs.Tabs[0].Text, this.Tabs.Font).Width + 34;
            int middle = (this.Tabs.SelectedTab.TabPage.Top - 1) / 2;
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Tabs, new object[] { new MouseEventArgs(MouseButtons.Left, 1, right - 11, middle, 0) });
            Assert.True(this.Tabs.Tabs[0].Visible);
            Assert.Same(this.Tabs.Tabs[0], this.Tabs.SelectedTab);
        }
    }
}

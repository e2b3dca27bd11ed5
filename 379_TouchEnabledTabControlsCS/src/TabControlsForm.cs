/*
 * Lets the user restyle a tab control and a tab strip while the form runs, and turn touch support
 * on and off with a button. The constructor builds the controls and wires every handler through
 * InitializeComponent. On Load, preset combo indices feed starting values through those same
 * handlers. Each tab-control handler has a twin for the tab strip; the twin reads its own combo
 * and writes only to its own target. Selecting a strip tab writes that tab's one-based position
 * into a shared text editor.
 */
namespace TouchEnabledTabControls.CS
{
    using System;
    using System.Windows.Forms;
    using Infragistics.Win;
    using Infragistics.Win.UltraWinEditors;
    using Infragistics.Win.UltraWinTabControl;

    public partial class TabControlsForm : Form
    {
        public TabControlsForm()
        {
            // Must run before anything touches a control field, since it creates every control and
            // attaches each ValueChanged, CheckedChanged and Click handler in the class.
            InitializeComponent();
        }

        /// <summary>
        /// Changing SelectedIndex here changes each combo's value, so the ValueChanged handlers
        /// apply these starting settings to both targets.
        /// </summary>
        private void TabControlsFormLoad(object sender, EventArgs e)
        {
            // Initialize scrolling and closing buttons for tab controls
            ultraComboEditor_Tab_ScrollButtons.SelectedIndex = 2;
            // Indices follow the designer's item order. Scroll index 2 is the item whose DataValue
            // is "NextPrevious". Close-button index 1 is the item whose DataValue is "None". Style
            // index 0 is "Default".
            ultraComboEditor_Tab_CloseButtons.SelectedIndex = 1;
            // Initialize tab style
            ultraComboEditor_Tab_Style.SelectedIndex = 0;

            // Initialize scrolling and closing buttons for tab strips
            ultraComboEditor_TabStrip_ScrollButtons.SelectedIndex = 2;
            ultraComboEditor_TabStrip_CloseButtons.SelectedIndex = 1;
            // Initialize tab style
            ultraComboEditor_TabStrip_Style.SelectedIndex = 0;
        }

        #region Event Code

        /// <summary>
        /// Flips the provider's current state rather than setting a fixed value, so each click
        /// reverses the last one. The caption is then read back from the new state so it names the
        /// next action.
        /// </summary>
        private void BtnEnableTouchClick(object sender, EventArgs e)
        {
            // Update the state of the UltraTouchProvider
            this.ultraTouchProvider1.Enabled = !this.ultraTouchProvider1.Enabled;

            // Update the Button's caption
            this.btnEnableTouch.Text = this.ultraTouchProvider1.Enabled
                ? Properties.Resources.Button_Disable_Touch
                : Properties.Resources.Button_Enable_Touch;
        }

        /// <summary>
        /// A null SelectedItem is skipped. This can happen when no item is selected or typed text
        /// matches no item, since this combo uses SuggestAppend auto-complete.
        /// </summary>
        private void UltraComboEditorTabScrollButtonValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_Tab_ScrollButtons;
            if (combo == null || combo.SelectedItem == null)
                return;

            // Matches on the item's shown text, not its DataValue. Text that matches no case
            // leaves ScrollButtonTypes unchanged.
            switch (combo.SelectedItem.DisplayText)
            {
                case "Default": 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default;
                    break;
                case "FirstLast" : 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.FirstLast;
                    break;
                case "NextPrevious": 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious;
                    break;
                case "NextPagePreviousPage": 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPagePreviousPage;
                    break;
                case "None": 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.None;
                    break;
                case "Thumb" : 
                    ultraTabControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Thumb;
                    break;
            }
            
        }

        private void UltraComboEditorTabCloseButtonValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_Tab_CloseButtons;
            if (combo == null || combo.SelectedItem == null)
                return;
            // Casts the item's position straight to the enum, so the designer order Default, None,
            // HeaderArea, Tab fixes the mapping. Reordering or inserting items changes which
            // location each entry picks.
            ultraTabControl1.CloseButtonLocation = (Infragistics.Win.UltraWinTabs.TabCloseButtonLocation)combo.SelectedIndex;
        }

        private void UltraComboEditorTabStyleValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_Tab_Style;
            if (combo == null || combo.SelectedItem == null)
                return;

            // As with scroll buttons, only the three listed texts change Style; any other text is
            // ignored.
            switch (combo.SelectedItem.DisplayText)
            {
                case "Default":
                    ultraTabControl1.Style = UltraTabControlStyle.Default;
                    break;
                case "NotePage":
                    ultraTabControl1.Style = UltraTabControlStyle.NotePage;
                    break;
                case "NotePageFlat":
                    ultraTabControl1.Style = UltraTabControlStyle.NotePageFlat;
                    break;
            }

        }

        private void UltraCheckEditorTabShowListButtonCheckedChanged(object sender, EventArgs e)
        {
            // Ignores the check box's own state and just toggles the property between True and
            // Default. The designer starts this control at False, so the first change gives True,
            // then Default, then True again.
            ultraTabControl1.ShowTabListButton = (ultraTabControl1.ShowTabListButton != Infragistics.Win.DefaultableBoolean.True) ? Infragistics.Win.DefaultableBoolean.True : Infragistics.Win.DefaultableBoolean.Default; 
        }

        private void UltraComboEditorTabStripScrollButtonValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_TabStrip_ScrollButtons;
            if (combo == null || combo.SelectedItem == null)
                return;

            switch (combo.SelectedItem.DisplayText)
            {
                case "Default":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default;
                    break;
                case "FirstLast":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.FirstLast;
                    break;
                case "NextPrevious":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious;
                    break;
                case "NextPagePreviousPage":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPagePreviousPage;
                    break;
                case "None":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.None;
                    break;
                case "Thumb":
                    ultraTabStripControl1.ScrollButtonTypes = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Thumb;
                    break;
            }

        }

        private void UltraComboEditorTabStripCloseButtonValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_TabStrip_CloseButtons;
            if (combo == null || combo.SelectedItem == null)
                return;
            // Same index-to-enum cast as the tab-control handler. It relies on this combo's items
            // sitting in the same order.
            ultraTabStripControl1.CloseButtonLocation = (Infragistics.Win.UltraWinTabs.TabCloseButtonLocation)combo.SelectedIndex;
        }

        private void UltraComboEditorTabStripStyleValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = ultraComboEditor_TabStrip_Style;
            if (combo == null || combo.SelectedItem == null)
                return;

            switch (combo.SelectedItem.DisplayText)
            {
                case "Default":
                    ultraTabStripControl1.Style = UltraTabControlStyle.Default;
                    break;
                case "NotePage":
                    ultraTabStripControl1.Style = UltraTabControlStyle.NotePage;
                    break;
                case "NotePageFlat":
                    ultraTabStripControl1.Style = UltraTabControlStyle.NotePageFlat;
                    break;
            }

        }

        private void UltraCheckEditorTabStripShowListButtonCheckedChanged(object sender, EventArgs e)
        {
            // Toggles between True and Default regardless of the check state. The strip's starting
            // value comes from the designer's resources, so the first change gives True unless
            // that value is already True.
            ultraTabStripControl1.ShowTabListButton = (ultraTabStripControl1.ShowTabListButton != Infragistics.Win.DefaultableBoolean.True) ? Infragistics.Win.DefaultableBoolean.True : Infragistics.Win.DefaultableBoolean.Default;
        }

        /// <summary>
        /// Tab.Index is zero-based, so the first strip tab displays "1". The invariant culture
        /// keeps the digits independent of the user's locale.
        /// </summary>
        private void UltraTabStripControl1TabStripSelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
        {
            // Display the position of the selected tab
            var selectedTabPos = e.Tab.Index + 1;
            this.ultraTextEditor_TabStrip.Text = selectedTabPos.ToString(System.Globalization.CultureInfo.InvariantCulture);
        }

        #endregion
    }
}

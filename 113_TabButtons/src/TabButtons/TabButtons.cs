/*
 * Lets the user configure a tab control's new-tab, close and scroll buttons while the form runs.
 * The constructor attaches every handler after InitializeComponent, so designer-time values raise
 * no events. At load the form is styled, ten tabs are added and each enum combo is filled and set
 * to its first item, which fires its handler and writes that value to the tab control. Afterwards
 * each combo, check box, option set and track bar writes one property or flag of the tab control,
 * and EnableScrollButtons re-derives which option groups are enabled. Both tab events copy the
 * tab's text into the shared text box.
 */
#region Using directives

using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Win.UltraWinTabControl;
using TabButtons.Properties;
using Infragistics.Win;

#endregion

namespace TabButtons
{
    /// <summary>
    /// Sample for demonstrating Scroll Buttons and adding Tabs to the TabControl
    /// using new Tab button. A tab can be closed using a close button on the tabControl.		
    /// </summary>
    public partial class TabButtons : System.Windows.Forms.Form
    {
        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="TabButtons"/> class.
        /// </summary>
        public TabButtons()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();

            // These handlers are attached before Load runs, so the SelectedIndex assignments made
            // during Form1Load already reach the tab control.
            this.Load += new System.EventHandler(this.Form1Load);
            this.cmbNewTabBtnLocation.ValueChanged += new System.EventHandler(this.cmbNewTabBtnLocation_ValueChanged);
            this.ultraTabControl1.AfterNewTabButtonClicked += new Infragistics.Win.UltraWinTabControl.AfterNewTabButtonClickedEventHandler(this.ultraTabControl1_AfterNewTabButtonClicked);
            this.cmbCloseBtnLocation.ValueChanged += new System.EventHandler(this.cmbCloseBtnLocation_ValueChanged);
            this.cmbScrollButtons.ValueChanged += new System.EventHandler(this.cmbScrollButtons_ValueChanged);
            this.chkAllowTabClosing.CheckedChanged += new System.EventHandler(this.chkAllowTabClosing_CheckedChanged);
            this.optionScrollBtnTypes.ValueChanged += new System.EventHandler(this.optionScrollBtnTypes_ValueChanged);
            this.chkFirstLastTab.CheckedChanged += new System.EventHandler(this.chkFirstLastTab_CheckedChanged);
            this.chkNextPrevTab.CheckedChanged += new System.EventHandler(this.chkNextPrevTab_CheckedChanged);
            this.chkNextPrevPage.CheckedChanged += new System.EventHandler(this.chkNextPrevPage_CheckedChanged);
            this.chkThumb.CheckedChanged += new System.EventHandler(this.chkThumb_CheckedChanged);
            this.ultraTabControl1.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.ultraTabControl1_SelectedTabChanged);
            this.scrollTrackBar.ValueChanged += new System.EventHandler(this.scrollTrackBar_ValueChanged);
        }

        #endregion //Constructor

        #region Methods
        #region Private methods

        #region Form1Load
        private void Form1Load(object sender, System.EventArgs e)
        {
            // Runs before the combos are filled, so its EnableScrollButtons call sees
            // SelectedIndex -1 and leaves the selective options disabled.
            this.InitializeForm();
            // Adds 10 tabs; see CreateTabs.
            this.CreateTabs(10);

            // Filling the combo sets index 0, and the next line moves it to index 3, so its
            // handler runs twice and the fourth enum member is left in effect.
            LoadEnumsIntoCombo(this.cmbNewTabBtnLocation, typeof(NewTabButtonLocation));
            this.cmbNewTabBtnLocation.SelectedIndex = 3;

            LoadEnumsIntoCombo(this.cmbCloseBtnLocation, typeof(TabCloseButtonLocation));
            LoadEnumsIntoCombo(this.cmbScrollButtons, typeof(Infragistics.Win.UltraWinTabs.TabScrollButtons));

            // List-only style keeps SelectedIndex tied to an entry from LoadEnumsIntoCombo, which
            // the handlers' enum casts depend on.
            this.cmbNewTabBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbCloseBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbScrollButtons.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            // The scroll combo now sits on index 0, so the first argument is false and the
            // selective group starts disabled.
            this.EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, this.optionScrollBtnTypes.CheckedIndex == 1);
        }
        #endregion // Form1Load

        #region ultraTabControl1_AfterNewTabButtonClicked
        void ultraTabControl1_AfterNewTabButtonClicked(Object sender, TabEventArgs e)
        {
            // Count is read in the after-event, so with the ten tabs made at load the first tab
            // added here gets the number 11. No space is inserted, unlike the text built in
            // CreateTabs.
            e.Tab.Text = Properties.Resources.Tab + ultraTabControl1.Tabs.Count.ToString(CultureInfo.InvariantCulture);
            this.tbSharedPane.Text = e.Tab.Text;
        }
        #endregion // ultraTabControl1_AfterNewTabButtonClicked

        #region cmbNewTabBtnLocation_ValueChanged
        private void cmbNewTabBtnLocation_ValueChanged(object sender, System.EventArgs e)
        {
            // Index -1 means nothing is selected; otherwise the index is cast directly to the
            // enum, which is correct only when member i has underlying value i.
            if (this.cmbNewTabBtnLocation.SelectedIndex > -1)
                this.ultraTabControl1.NewTabButtonLocation = (NewTabButtonLocation)this.cmbNewTabBtnLocation.SelectedIndex;
        }
        #endregion // cmbNewTabBtnLocation_ValueChanged

        #region cmbCloseBtnLocation_ValueChanged
        private void cmbCloseBtnLocation_ValueChanged(object sender, System.EventArgs e)
        {
            if (this.cmbCloseBtnLocation.SelectedIndex > -1)
                this.ultraTabControl1.CloseButtonLocation = (TabCloseButtonLocation)this.cmbCloseBtnLocation.SelectedIndex;
        }
        #endregion // cmbCloseBtnLocation_ValueChanged

        #region cmbScrollButtons_ValueChanged
        private void cmbScrollButtons_ValueChanged(object sender, System.EventArgs e)
        {
            // The same cast rule as the other combos applies. Choosing a new value also
            // re-evaluates which option groups are enabled.
            if (this.cmbScrollButtons.SelectedIndex > -1)
                this.ultraTabControl1.ScrollButtons = (TabScrollButtons)this.cmbScrollButtons.SelectedIndex;

            // Index 0 counts as scrolling off; any higher index allows the selective checkboxes
            // unless the Default option is checked.
            this.EnableScrollButtons(this.cmbScrollButtons.SelectedIndex > 0, this.optionScrollBtnTypes.CheckedIndex == 1);

        }
        #endregion // cmbScrollButtons_ValueChanged

        #region chkAllowTabClosing_CheckedChanged
        private void chkAllowTabClosing_CheckedChanged(object sender, System.EventArgs e)
        {
            this.ultraTabControl1.AllowTabClosing = this.chkAllowTabClosing.Checked;
        }
        #endregion // chkAllowTabClosing_CheckedChanged

        #region optionScrollBtnTypes_ValueChanged
        private void optionScrollBtnTypes_ValueChanged(object sender, System.EventArgs e)
        {
            // Index 1 is the second item added to the option set, the one with data value
            // "Default". Index 0 is "Selective Options".
            if (this.optionScrollBtnTypes.CheckedIndex == 1)
            {
                // The OR sets all the bits of Default and leaves the other flags alone. The AND
                // with the complement below clears only those bits.
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.Default;
            }
            else
            {
                this.ultraTabControl1.ScrollButtonTypes &= ~ScrollButtonTypes.Default;
            }

            // Switching to Default disables the selective checkboxes; switching away enables them
            // if the scroll combo is above 0.
            this.EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, this.optionScrollBtnTypes.CheckedIndex == 1);
        }
        #endregion // optionScrollBtnTypes_ValueChanged

        #region chkFirstLastTab_CheckedChanged
        private void chkFirstLastTab_CheckedChanged(object sender, System.EventArgs e)
        {
            // Each of these check handlers toggles a single ScrollButtonTypes flag and leaves the
            // other flags as they are.
            if (this.chkFirstLastTab.Checked == true)
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.FirstLastTab;
            else
                this.ultraTabControl1.ScrollButtonTypes &= ~ScrollButtonTypes.FirstLastTab;
        }
        #endregion // chkFirstLastTab_CheckedChanged

        #region chkNextPrevTab_CheckedChanged
        private void chkNextPrevTab_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chkNextPrevTab.Checked == true)
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPrevTabs;
            else
                this.ultraTabControl1.ScrollButtonTypes &= ~ScrollButtonTypes.NextPrevTabs;
        }
        #endregion // chkNextPrevTab_CheckedChanged

        #region chkNextPrevPage_CheckedChanged
        private void chkNextPrevPage_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chkNextPrevPage.Checked == true)
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPrevPages;
            else
                this.ultraTabControl1.ScrollButtonTypes &= ~ScrollButtonTypes.NextPrevPages;
        }
        #endregion // chkNextPrevPage_CheckedChanged

        #region chkThumb_CheckedChanged
        private void chkThumb_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chkThumb.Checked == true)
            {
                // The thumb bar flag also controls whether its track-extent group can be edited.
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.ThumbBar;
                gbxScrollTrack.Enabled = true;
            }
            else
            {
                this.ultraTabControl1.ScrollButtonTypes &= ~ScrollButtonTypes.ThumbBar;
                gbxScrollTrack.Enabled = false;
            }
        }
        #endregion // chkThumb_CheckedChanged

        #region ultraTabControl1_SelectedTabChanged
        private void ultraTabControl1_SelectedTabChanged(object sender, Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs e)
        {
            // A null tab, for example when no tab is selected, blanks the shared text box instead
            // of throwing.
            if (e.Tab != null)
                this.tbSharedPane.Text = e.Tab.Text;
            else
                this.tbSharedPane.Text = string.Empty;
        }
        #endregion // ultraTabControl1_SelectedTabChanged

        #region scrollTrackBar_ValueChanged
        private void scrollTrackBar_ValueChanged(object sender, System.EventArgs e)
        {
            // The designer value of 25 is assigned before this handler is attached, so
            // ScrollTrackExtent follows the bar only from the first change. The bar's range runs
            // up to 200.
            this.ultraTabControl1.ScrollTrackExtent = this.scrollTrackBar.Value;
            this.lblScrollTrack.Text = this.scrollTrackBar.Value.ToString(CultureInfo.InvariantCulture);
        }
        #endregion // scrollTrackBar_ValueChanged

        #endregion //Private methods

        #region Public methods

        #region InitializeForm
        /// <summary>
        /// Sets the form properties.
        /// </summary>
        public void InitializeForm()
        {
            // This caption is replaced again before the method ends.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

            // Set sample info
            this.sampleInfo.SampleDescription = global::TabButtons.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            // Paths and title are for the sample info control's C# and VB code viewer.
            this.sampleInfo.CodeViewerFilePathCS = global::TabButtons.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = global::TabButtons.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

        #region Feature Lockdown

            // Each control gets its own new 10-point Font set in code, after InitializeComponent
            // has run.
            this.lblNewTabBtnLocation.Font = new Font("Microsoft Sans Serif", 10f);
            this.chkAllowTabClosing.Font = new Font("Microsoft Sans Serif", 10f);
            this.lblCloseBtnLocation.Font = new Font("Microsoft Sans Serif", 10f);
            this.lblScrollBtn.Font = new Font("Microsoft Sans Serif", 10f);
            this.gbxTabLayoutStyles.Font = new Font("Microsoft Sans Serif", 10f);
			
		#endregion // Feature Lockdown	

            // Assigned last, so this caption is the one shown.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.TabControlButtons;

            // At Load the scroll combo is still empty, so its index is -1 and the selective group
            // is disabled. The thumb group simply follows chkThumb.
            this.EnableScrollButtons(this.cmbScrollButtons.SelectedIndex > 0, this.optionScrollBtnTypes.CheckedIndex == 1);
            // Tabs that do not fit completely are not drawn partly cut off.
            this.ultraTabControl1.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.False;
        }
        #endregion // InitializeForm

		#region CreateTabs
		/// <summary>
		/// Creates the tabs and initializes tab text.
		/// </summary>
		/// <param name="tabCount">Number of tabs to add in addition 
		/// to the predfined tabs in the design.</param>
		public void CreateTabs(int tabCount)
		{
			// Starts at 1 and runs through tabCount, so it adds tabCount tabs. For 10, keys
			// run "Tab1" to "Tab10".
			for (int tabIndex = 1; tabIndex <= tabCount; tabIndex++)
			{
				// The key has no space ("Tab3") and the text puts a space between the resource
				// string and the number. Keys differ by number within one call.
				this.ultraTabControl1.Tabs.Add("Tab" + tabIndex,
                    Properties.Resources.Tab + " " + tabIndex);
			}
		}
		#endregion //CreateTabs

        #region LoadEnumsIntoCombo
        /// <summary>
        /// Loads the enums into combo.
        /// </summary>
        /// <param name="combo">The combo.</param>
        /// <param name="type">Type indicating the enum type.</param>
		private void LoadEnumsIntoCombo(Infragistics.Win.UltraWinEditors.UltraComboEditor combo, System.Type type)
		{
			// Enum.GetValues returns members sorted by underlying value, so the item index matches
			// the value only for enums numbered 0, 1, 2 and so on.
			foreach (object tab in Enum.GetValues(type))
			{
                // Items are appended, never cleared, so a second call for the same combo would
                // list every member twice.
                combo.Items.Add(tab);
			}

            // Selecting index 0 raises ValueChanged for combos whose handler is already attached.
            // This pushes the enum's first member to the tab control.
            combo.SelectedIndex = 0;
        }
        #endregion // LoadEnumsIntoCombo

        #region EnableScrollButtons
        /// <summary>
        /// Method to enable the check boxes if scrolling is enabled.
        /// </summary>
        /// <param name="isScrollEnabled">boolean value indicating if the scrolling is enabled/disabled.</param>
        public void EnableScrollButtons(bool isScrollEnabled, bool isDefault)
        {
            // The selective group is enabled only when both hold: scrolling is on and Default is
            // off. For example (true, false) enables it, while (true, true) or (false, any)
            // disables it.
            if (isScrollEnabled == false)
            {
                this.gbxSelectiveOptions.Enabled = false;
            }
            else
            {
                if (isDefault )
                    this.gbxSelectiveOptions.Enabled = false;
                else
                    this.gbxSelectiveOptions.Enabled = true;
            }

            // The track-extent group depends only on the thumb checkbox, not on the arguments, so
            // it can stay enabled inside a disabled selective group.
            this.gbxScrollTrack.Enabled = this.chkThumb.Checked;
        }
        #endregion EnableScrollButtons

        #endregion //Public methods

        #endregion //Methods
    }
}
